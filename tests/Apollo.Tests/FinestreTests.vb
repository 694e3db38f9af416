Imports System.Reflection

''' <summary>Windows: list, type chooser, tree navigation, geometry, U_w and results.</summary>
Public Class FinestreTests

    Private Shared Function Nuova(tipo As Byte, bOpa As Byte) As ClsFinestraApollo
        ' An empty ClsClima is enough for geometry and U_w. Tipo and BOpa set how many sashes
        ' there are and where the panel goes, as the tests below trace case by case.
        Return New ClsFinestraApollo(New ClsClima) With {.Tipo = tipo, .BOpa = bOpa}
    End Function

    ''' <summary>The program's main window as its forms reach it (the My.Forms default instance).</summary>
    Private Shared Function Principale() As FrmMainApollo
        Ambiente.Apri()
        Dim forms As Object = GetType(FrmMainApollo).Assembly.GetType("Apollo.My.MyProject").
            GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim frm As FrmMainApollo = Ambiente.Principale()
        ' Child forms left by other tests may belong to an earlier main window: new ones are made.
        For Each f In {"FrmFinestre", "FrmGeom", "FrmRisFin"}
            ' A My.Forms property accepts only Nothing, which disposes the default instance; the
            ' next access then builds a fresh form under the current main window.
            forms.GetType().GetProperty(f).SetValue(forms, Nothing)
        Next
        frm.Show()
        Return frm
    End Function

    ''' <summary>A designer member (control, menu item) of a form.</summary>
    Private Shared Function Ctl(Of T)(frm As Object, nome As String) As T
        ' Designer controls and menu items declared WithEvents are exposed as properties in VB,
        ' hence GetProperty rather than GetField.
        Return CType(frm.GetType().GetProperty(nome, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm), T)
    End Function

    Private Shared Sub Chiama(obj As Object, metodo As String, ParamArray args() As Object)
        ' Only non-public instance methods are looked up, which covers the forms' private event
        ' handlers.
        obj.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(obj, args)
    End Sub

    Private Shared Function Figlio(Of T As Form)(main As FrmMainApollo) As T
        Return main.MdiChildren.OfType(Of T).Single()
    End Function

    <Fact>
    Public Sub FinestraADueAnte_AreeGiuntiEUw()
        Dim f = Nuova(2, 0)
        f.Lw = 1.2 : f.Hw = 1.5 : f.Lg = 0.45 : f.Hg = 1.25
        ' Worked: area 1.2 · 1.5 = 1.80; glass 2 · 0.45 · 1.25 = 1.125; frame 1.80 − 1.125 =
        ' 0.675; glass joint 2 sashes · 2 · (0.45 + 1.25) = 6.8.
        Assert.Equal(2, f.NrAnte)
        Assert.Equal("1.80", f.Area.ToString("0.00"))
        Assert.Equal("1.13", f.Trasp.Area.ToString("0.00"))
        Assert.Equal("0.68", f.Telaio.Area.ToString("0.00"))
        Assert.Equal("6.80", f.GiuntoTrasp.LunghTot.ToString("0.00"))
        ' BcalcU False makes the glass use the typed U instead of a computed one.
        f.Trasp.BcalcU = False : f.Trasp.U = 1.1 : f.Telaio.U = 1.4 : f.GiuntoTrasp.Psi = 0.06
        ' (1.125·1.1 + 0.675·1.4 + 6.8·0.06) / 1.8
        Assert.Equal("1.439", f.U.ToString("0.000"))
    End Sub

    <Fact>
    Public Sub PortaFinestraConPannello_AreeEGiunti()
        ' Type 6 (2 sashes), BOpa 1: glass Lg × Hg and panel Lg × Hg2 on each sash.
        Dim f = Nuova(6, 1)
        f.Lw = 1.4 : f.Hw = 2.3 : f.Lg = 0.5 : f.Hg = 1.5 : f.Hg2 = 0.5
        ' Worked: 1.4 · 2.3 = 3.22; glass 2 · 0.5 · 1.5 = 1.5; panel 2 · 0.5 · 0.5 = 0.5; frame
        ' 3.22 − 1.5 − 0.5 = 1.22; joints 2 · 2 · (0.5 + 1.5) = 8 and 2 · 2 · (0.5 + 0.5) = 4.
        Assert.Equal(3.22, f.Area, 6)
        Assert.Equal(1.5, f.Trasp.Area, 6)
        Assert.Equal(0.5, f.Pann.Area, 6)
        Assert.Equal(1.22, f.Telaio.Area, 6)
        Assert.Equal(8.0, f.GiuntoTrasp.LunghTot, 6)
        Assert.Equal(4.0, f.GiuntoPann.LunghTot, 6)
    End Sub

    <Fact>
    Public Sub ChiusuraOpaca_SoloPannello()
        Dim f = Nuova(1, 2)
        f.Lw = 1.0 : f.Hw = 2.0 : f.Lg = 0.8 : f.Hg = 1.8
        ' With BOpa 2, Lg × Hg is panel, not glass: 0.8 · 1.8 = 1.44, frame 2 − 1.44 = 0.56, joint
        ' 2 · (0.8 + 1.8) = 5.2, and no solar factor.
        Assert.Equal(1.44, f.Pann.Area, 6)
        Assert.Equal(0.56, f.Telaio.Area, 6)
        Assert.Equal(5.2, f.GiuntoPann.LunghTot, 6)
        Assert.Equal(0, f.Ggln)
        ' Glass U and Psi are set to 9 so any glass term leaking into U would show.
        f.Telaio.U = 2.0 : f.GiuntoPann.Psi = 0.1 : f.Trasp.U = 9 : f.GiuntoTrasp.Psi = 9
        ' The glass terms do not count: (0.56·2 + 1.44·U_p + 5.2·0.1) / 2
        Assert.Equal((0.56 * 2 + 1.44 * f.Pann.U + 0.52) / 2, f.U, 6)
    End Sub

    <Fact>
    Public Sub Tipo9_AreeDigitate()
        Dim f = Nuova(9, 1)
        f.Lw = 3 : f.Hw = 3 : f.Lg = 1 : f.Hg = 1
        Assert.Equal(0, f.Area)
        f.Area = 2.5
        f.Trasp.Area = 1.2
        f.Pann.Area = 0.7
        ' Type 9 computes no area from Lw and Hw; the frame is what the typed areas leave: 2.5 −
        ' 1.2 − 0.7 = 0.6.
        Assert.Equal(0.6, f.Telaio.Area, 6)
        ' A glazing taken from the archive (no area) keeps the typed glass area.
        f.Trasp = New ClsTrasp
        Assert.Equal(1.2, f.Trasp.Area, 6)
    End Sub

    <Fact>
    Public Sub ComeUnUtente_AggiungiGeometriaRisultatiDuplicaSpostaElimina()
        Dim main = Principale()
        AnitIO.Prog = New ClsProgApollo
        Dim l = CType(AnitIO.Prog, ClsProgApollo).Finestre
        Dim tree = Ctl(Of TreeView)(main, "TrvProg")
        Dim ndFin = tree.Nodes(0).Nodes("ndFinestre")
        ' The tree raises no AfterSelect for a node that is already selected, so the selection is
        ' cleared first to make selecting ndFin open the list.
        tree.SelectedNode = Nothing
        ndFin.Nodes.Clear()
        tree.SelectedNode = ndFin
        Dim lista = Figlio(Of FrmFinestre)(main)

        ' Add a 2-sash window through the type chooser.
        ConDialogo(Sub() Ctl(Of Button)(lista, "btnAgg").PerformClick(),
                   Sub(d) GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).
                              Invoke(d.Controls.Find("lblFin2a", True)(0), {EventArgs.Empty}))
        Dim fin = l.Single()
        Assert.Equal({2, 0}, {CInt(fin.Tipo), CInt(fin.BOpa)})
        Assert.Equal("Nuovo serramento", ndFin.Nodes(0).Text)

        ' Geometry, typed in FrmGeom.
        tree.SelectedNode = ndFin.Nodes(0)
        Dim geom = Figlio(Of FrmGeom)(main)
        Assert.Same(fin, geom.finestra)
        For Each c In {("txtLw", "1.20"), ("txtHw", "1.50"), ("txtLg", "0.45"), ("txtHg1", "1.25")}
            Dim txt = Ctl(Of TextBox)(geom, c.Item1)
            txt.Text = c.Item2
            ' The handler name is built from the box name: "txtHg1" gives "TxtHg1_KeyUp".
            Chiama(geom, "Txt" & c.Item1.Substring(3) & "_KeyUp", txt, New KeyEventArgs(Keys.D0))
        Next
        ' The form must show the same figures as the model test above: 1.80, 1.13, 0.68 and 6.80.
        Assert.Equal({"1.80", "1.13", "0.68", "6.80"}, {"txtAw", "txtAg", "lblAf", "txtLunghG"}.Select(Function(n) Ctl(Of Control)(geom, n).Text).ToArray())

        ' Results.
        fin.Trasp.BcalcU = False : fin.Trasp.U = 1.1 : fin.Telaio.U = 1.4 : fin.GiuntoTrasp.Psi = 0.06
        tree.SelectedNode = ndFin.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Risultati")
        Assert.Equal("1.439", Ctl(Of Label)(Figlio(Of FrmRisFin)(main), "lblU").Text)

        ' Duplicate (grid), move the copy up, make an empty description unique, delete one (tree menu).
        tree.SelectedNode = ndFin
        lista = Figlio(Of FrmFinestre)(main)
        Dim grd = Ctl(Of DataGridView)(lista, "grdFinestre")
        ' Clicking the duplicate cell of row 0 appends a copy with " (1)" added to its
        ' description. The copy has its own Trasp object but the same U_w.
        Chiama(lista, "GrdFinestre_CellClick", grd, New DataGridViewCellEventArgs(7, 0))
        Assert.Equal("Nuovo serramento (1)", l(1).Descr)
        Assert.NotSame(fin.Trasp, l(1).Trasp)
        Assert.Equal("1.439", l(1).U.ToString("0.000"))
        grd.CurrentCell = grd.Rows(1).Cells(0)
        ' With row 1 current, moving it up must reorder the list, the tree nodes and the grid
        ' together.
        Ctl(Of Button)(lista, "btnSu").PerformClick()
        Assert.Same(fin, l(1))
        Assert.Equal({"Nuovo serramento (1)", "Nuovo serramento"}, ndFin.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        Assert.Equal("Nuovo serramento (1)", grd.Rows(0).Cells(0).Value)
        ' A's Risultati, a form of B, then B's Risultati: B's own U_w.
        l(0).Telaio.U = 2.0
        Dim parte = Function(i As Integer, t As String) ndFin.Nodes(i).Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = t)
        ' FrmRisFin is one form reused for every window, so it must show the U_w of the node last
        ' selected, not of the one it showed before.
        For Each n In {parte(1, "Risultati"), parte(0, "Dati geometrici"), parte(0, "Risultati")}
            tree.SelectedNode = n
        Next
        Assert.Equal(l(0).U.ToString("0.000"), Ctl(Of Label)(Figlio(Of FrmRisFin)(main), "lblU").Text)
        Assert.NotEqual(l(1).U.ToString("0.000"), l(0).U.ToString("0.000"))
        ' Worked: blanking window 1 first leaves "". Blanking window 0 then clashes with that "",
        ' so it is made unique as "(1)".
        For i = 1 To 0 Step -1
            tree.SelectedNode = ndFin.Nodes(i)
            ' Selected again, the open form comes back with the window of the node.
            geom = Figlio(Of FrmGeom)(main)
            Assert.Same(l(i), geom.finestra)
            Ctl(Of TextBox)(geom, "txtDescr").Text = ""
            Chiama(geom, "TxtDescr_Validated", Nothing, EventArgs.Empty)
        Next
        Assert.Equal({"(1)", ""}, l.Select(Function(f) f.Descr).ToArray())
        Assert.Equal("(1)", ndFin.Nodes(0).Text)
        tree.SelectedNode = ndFin.Nodes(0)
        ConDialogo(Sub() Ctl(Of ToolStripMenuItem)(main, "EliminaToolStripMenuItem").PerformClick(),
                   Sub(d) d.DialogResult = DialogResult.Yes)
        Assert.Same(fin, l.Single())
        Assert.Equal(1, ndFin.Nodes.Count)
        ' The list of types: moving through it (as the arrow keys do) chooses nothing, closing it on an entry does.
        tree.SelectedNode = ndFin
        lista = Figlio(Of FrmFinestre)(main)
        Dim aperta As Boolean, voce As String = Nothing
        ConDialogo(Sub() Ctl(Of Button)(lista, "btnAgg").PerformClick(),
                   Sub(d)
                       Dim cbo = CType(d.Controls.Find("cboCat", True)(0), ComboBox)
                       cbo.SelectedIndex = 0
                       ' Changing SelectedIndex alone, as the arrow keys do, must leave the
                       ' chooser open; only the dropdown closing picks the entry.
                       cbo.SelectedIndex = 3
                       aperta = d.Visible
                       voce = cbo.Text
                       Chiama(cbo, "OnDropDownClosed", EventArgs.Empty)
                   End Sub)
        Assert.True(aperta)
        Assert.StartsWith(l(1).TipoDescr & " - ", voce)
    End Sub

    <Fact>
    Public Sub Risultati_VerificheDeiLimiti()
        Principale()
        AnitIO.Prog = New ClsProgApollo
        Dim f = Nuova(1, 0)
        f.Lw = 1 : f.Hw = 1 : f.Lg = 0.8 : f.Hg = 0.8
        ' A frame U of 20 puts U_w above any limit. BcalcG False makes the typed Ggln count.
        f.Telaio.U = 20 : f.Trasp.BcalcG = False : f.Trasp.Ggln = 0.8
        ' Item1 is matched against the first character of a verdict label, and Item2 against its
        ' colour.
        Dim si = AnitRif.SetComparisonResult(1), no = AnitRif.SetComparisonResult(0), nr = AnitRif.SetComparisonResult(2)
        Using frm As New FrmRisFin With {.finestra = f}
            Dim verdetti = Function(t As Integer) As Char()
                               AnitIO.Prog.TipoInterv = CType(t, ClsProg.TipoIntervento)
                               ' Each call sets the intervention type on the project and reruns
                               ' the Activated handler, which redraws the verdicts from it.
                               Chiama(frm, "FrmRisFin_Activated", Nothing, EventArgs.Empty)
                               Return {Ctl(Of Label)(frm, "lblConfrUlim").Text(0), Ctl(Of Label)(frm, "lblConfrGglsh").Text(0)}
                           End Function
            ' Minimum requirements (types 3, 4): U_w above any limit and g_tot = 0.9 · 0.8 > 0.35 both fail.
            Assert.Equal({no.Item1, no.Item1}, verdetti(4))
            f.Trasp.Ggln = 0.3
            ' Worked: 0.9 · 0.3 = 0.27 is no more than 0.35, so the solar check passes while U_w
            ' still fails.
            Assert.Equal({no.Item1, si.Item1}, verdetti(3))
            Assert.Equal(no.Item2, Ctl(Of Label)(frm, "lblConfrUlim").ForeColor)
            ' Reference building (types 0..2): the reference U is shown, nothing is judged.
            Assert.Equal({nr.Item1, nr.Item1}, verdetti(1))
            Assert.Equal(AnitIO.Prog.Urif(3).ToString("0.00"), Ctl(Of Label)(frm, "lblUlim").Text)
            ' The form is shown only now because Visible on the panel reads False while the form
            ' is hidden.
            frm.Show()
            verdetti(4)
            Assert.True(Ctl(Of Panel)(frm, "pnlUlim").Visible)
            verdetti(5)
            Assert.False(Ctl(Of Panel)(frm, "pnlUlim").Visible)
        End Using
    End Sub

End Class
