Imports System.Data.SQLite

''' <summary>Glazing: U_g by UNI EN 673, g_gl,n by UNI EN 410, the glass library and the glazing archive.</summary>
Public Class VetriTests

    ''' <summary>
    ''' Emissivity is 0.837 on both faces unless given; absorption is what tau and rho leave, 0.1
    ''' for the 0.83 and 0.07 used throughout.
    ''' </summary>
    Private Shared Function Lastra(tau As Double, rho As Double, Optional epsInt As Double = 0.837, Optional epsEst As Double = 0.837) As ClsVetro
        Return New ClsVetro With {.Descr = "Lastra", .Spess = 0.004, .tau = tau, .rho = rho, .epsInt = epsInt, .epsEst = epsEst}
    End Function

    ''' <summary>4 - 16 mm gas - 4; the inner pane's outer face (face 3) has emissivity eps3.</summary>
    Private Shared Function Doppio(idGas As Integer, eps3 As Double) As ClsTrasp
        Dim t As New ClsTrasp With {.NrVetri = 2}
        t.Vetro(1) = Lastra(0.83, 0.07)
        t.Vetro(2) = Lastra(0.83, 0.07, epsEst:=eps3)
        t.IntGas(1).Spess = 0.016
        ' IDgas sets the gap's gas and with it the description: 2 reads back as "Argon" in the
        ' first test.
        t.IntGas(1).IDgas = idGas
        Return t
    End Function

    <Fact>
    Public Sub ImpilaLastreECalcolaUeG()
        Dim t = Doppio(2, 0.04)
        Assert.Equal("Argon", t.IntGas(1).Descr)
        ' With face 3 at emissivity 0.04, this argon unit falls between 1.0 and 1.2.
        Assert.InRange(t.U, 1.0, 1.2)
        Assert.InRange(t.Ggln, 0.7, 0.8)
        ' Ggln is the direct transmittance plus the secondary inward heat factor Q, to nine
        ' decimals.
        Assert.Equal(t.Tau + t.Q, t.Ggln, 9)
        ' Ggl is 0.9 times the normal value; the window tests in PartiTests rely on this factor.
        Assert.Equal(0.9 * t.Ggln, t.Ggl, 9)
        ' The copy is deep: changing its pane leaves the original alone.
        Dim c = t.Clone()
        ' Giving the copy ordinary emissivity again removes the low-e face, so its U rises to
        ' 2.5–2.7.
        c.Vetro(2).epsEst = 0.837
        Assert.InRange(c.U, 2.5, 2.7)
        ' The original still reads 1.0–1.2, so the copy doesn't share its panes.
        Assert.InRange(t.U, 1.0, 1.2)
    End Sub

    <Fact>
    Public Sub UgDiLastraSingola()
        Dim s As New ClsTrasp
        s.Vetro(1) = Lastra(0.83, 0.07)
        ' Only pane 1 is set; rounding to one decimal is all the precision asserted.
        Assert.Equal(5.7, Math.Round(s.U, 1))
    End Sub

    <Fact>
    Public Sub LInclinazioneCambiaRDellIntercapedineERsi()
        Dim t = Doppio(1, 0.837)
        ' Read before any tilt is set, at the default inclination the name r90 records.
        Dim r90 = t.IntGas(1).R
        t.Incl = 45
        Dim r45 = t.IntGas(1).R
        ' Tilted below 60°, heat flows upward: Rsi 0.10 (UNI EN ISO 6946) and more convection in the gap.
        Assert.Equal(0.1, t.Rsi)
        t.Incl = 0
        ' Gap resistance falls as the glazing leans back: vertical > 45° > horizontal.
        Assert.True(r90 > r45 AndAlso r45 > t.IntGas(1).R)
        ' A thin gap conducts only (Nu = 1): R no longer depends on the tilt.
        t.IntGas(1).Spess = 0.006
        Dim r0 = t.IntGas(1).R
        t.Incl = 90
        ' At 6 mm the resistances at 0° and 90° agree to nine decimals.
        Assert.Equal(r0, t.IntGas(1).R, 9)
    End Sub

    <Fact>
    Public Sub GDiVetroChiaroSingoloEDoppio()
        Dim s As New ClsTrasp
        s.Vetro(1) = Lastra(0.83, 0.07)
        ' q_i = alpha_e h_i / (h_i + h_e) with h_e 23, h_i 8.
        Assert.Equal(0.83 + 0.1 * 8 / 31, s.Ggln, 6)
        ' Double glazing, EN 410 closed form: tau, alpha_e1, alpha_e2 and Lambda from the panes and the gap.
        Dim d = Doppio(1, 0.837)
        ' den = 0.9951 accounts for repeated reflection between the panes; tau = 0.6889/0.9951 ≈
        ' 0.6923.
        Dim den = 1 - 0.07 * 0.07, tau = 0.83 * 0.83 / den
        ' a1 is pane 1's absorption plus what it absorbs of light pane 2 reflects back; a2 is pane
        ' 2's share of what pane 1 lets through.
        Dim a1 = 0.1 + 0.1 * 0.83 * 0.07 / den, a2 = 0.83 * 0.1 / den
        ' 0.008 is the two 4 mm panes at the conductivity of 1.0 that the old-archive test reads
        ' back as Lambda.
        Dim rL = 0.008 + d.IntGas(1).R
        Assert.Equal(tau, d.Tau, 6)
        Assert.Equal(tau + ((a1 + a2) / 23 + a2 * rL) / (1 / 8 + 1 / 23 + rL), d.Ggln, 6)
        ' The closed form lands this clear double glazing between 0.74 and 0.78.
        Assert.InRange(d.Ggln, 0.74, 0.78)
    End Sub

    <Fact>
    Public Sub UeGDigitatiRestanoSenzaCalcolo()
        Dim t = Doppio(2, 0.04)
        t.BcalcU = False
        t.BcalcG = False
        t.U = 1.4
        t.Ggln = 0.5
        ' Changing the gas while both calculations are off must leave the typed values as they
        ' are.
        t.IntGas(1).IDgas = 1
        Assert.Equal(1.4, t.U)
        Assert.Equal(0.5, t.Ggln)
        t.BcalcU = True
        t.BcalcG = True
        ' Turning calculation back on recomputes from the panes, now with gas 1, and drops the
        ' typed g.
        Assert.InRange(t.U, 1.3, 1.5)
        Assert.NotEqual(0.5, t.Ggln)
    End Sub

    <Fact>
    Public Sub AggiungeUnVetroUtenteELeggeLaVecchiaColonnaEps()
        Ambiente.Apri()
        If AnitIO.Prog Is Nothing Then AnitIO.Prog = New ClsProgApollo
        ' A GUID in the name keeps the entry unique, so Single finds exactly one row even after
        ' earlier runs.
        Dim nome = "Vetro di prova " & Guid.NewGuid().ToString("N")
        Dim v As New ClsVetro With {.Descr = nome, .Spess = 0.006, .tau = 0.8, .rho = 0.1, .epsInt = 0.1}
        v.Salva(AnitIO.connUte)
        Using frm As New FrmArchVetri
            ' "ute" loads the user archive the glass was just saved to into the form's grid.
            CaricaVetri(frm.grdVetri, "ute")
            Dim riga = frm.grdVetri.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells("colDescr").Value) = nome)
            ' The grid shows thickness in millimetres: 0.006 m appears as 6.
            Assert.Equal(6.0, CDbl(riga.Cells("colSpess").Value), 9)
            ' colEpsi shows the inner-face emissivity given to the glass.
            Assert.Equal(0.1, CDbl(riga.Cells("colEpsi").Value), 9)
        End Using
        Using cmd As New SQLiteCommand("SELECT * FROM vetri WHERE descr=@d", AnitIO.connUte)
            cmd.Parameters.AddWithValue("@d", nome)
            Using dr = cmd.ExecuteReader()
                dr.Read()
                ' Glasses saved this way are marked UTE in the archive.
                Assert.Equal("UTE", dr("provDato").ToString)
                Dim letto As New ClsVetro
                letto.Apri(dr)
                Assert.Equal(0.1, letto.epsInt)
            End Using
            ' The test row is removed so the user archive is left as it was.
            cmd.CommandText = "DELETE FROM vetri WHERE descr=@d"
            cmd.ExecuteNonQuery()
        End Using
        ' Older tables have one eps column for both faces.
        Dim tab As New DataTable
        tab.Columns.Add("descr") : tab.Columns.Add("spess", GetType(Double)) : tab.Columns.Add("eps", GetType(Double))
        tab.Rows.Add("vecchio", 0.004, 0.2)
        ' A DataTable reader supplies a row in the old column layout, which Apri reads like a
        ' database row.
        Using dr = tab.CreateDataReader()
            dr.Read()
            Dim vecchio As New ClsVetro
            vecchio.Apri(dr)
            Assert.Equal(0.2, vecchio.epsInt)
            ' The single eps column fills both faces.
            Assert.Equal(0.2, vecchio.epsEst)
            ' With no conductivity column, Lambda comes out as 1.0.
            Assert.Equal(1.0, vecchio.Lambda)
        End Using
    End Sub

    <Fact>
    Public Sub ArchivioVetri_ListaVuota_UnaSpuntaElimina()
        Ambiente.Apri()
        If AnitIO.Prog Is Nothing Then AnitIO.Prog = New ClsProgApollo
        Dim nome = "Da eliminare " & Guid.NewGuid().ToString("N")
        Call New ClsVetro With {.Descr = nome, .Spess = 0.004, .tau = 0.8, .rho = 0.1}.Salva(AnitIO.connUte)
        Using frm As New FrmArchVetri
            ' The form is shown so the grid and the simulated clicks behave as on screen.
            frm.Show()
            ' No manufacturer's glass: an empty list.
            frm.rbtVetriAziende.Checked = True
            Assert.Equal(0, frm.grdVetri.Rows.Count)
            frm.rbtVetriUte.Checked = True
            Dim riga = frm.grdVetri.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells("colDescr").Value) = nome)
            ' Ticks the check column of that row only.
            Ambiente.Clicca(frm.grdVetri, frm.grdVetri.Columns("colChk").Index, riga.Index)
            ' ConDialogo answers Yes to the confirmation the delete button opens.
            Ambiente.ConDialogo(Sub() frm.btnElim.PerformClick(), Sub(d) d.DialogResult = DialogResult.Yes)
            Assert.DoesNotContain(nome, frm.grdVetri.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells("colDescr").Value)))
            ' More glasses than the grid shows: all ticked with the header box, all deleted.
            For i = 1 To 40
                Call New ClsVetro With {.Descr = $"{nome} {i}", .Spess = 0.004, .tau = 0.8, .rho = 0.1}.Salva(AnitIO.connUte)
            Next
            frm.rbtVetriAziende.Checked = True
            ' Switching away and back reloads the user list, so the 40 new entries appear.
            frm.rbtVetriUte.Checked = True
            ' The header box ticks every row, including those beyond the visible part of the grid;
            ' the grid ends empty, so every listed user glass is deleted, not only the test's.
            frm.chkSel.Checked = True
            Ambiente.ConDialogo(Sub() frm.btnElim.PerformClick(), Sub(d) d.DialogResult = DialogResult.Yes)
            Assert.Equal(0, frm.grdVetri.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SuperficieVetrata_IntercapedineDigitata_ECalcoloSpentoDiUnaNuova()
        Ambiente.Principale().Show()
        AnitIO.Prog = New ClsProgApollo
        Dim fin As New ClsFinestraApollo(AnitIO.Prog.Clima) With {.Tipo = 1}
        fin.Trasp.NrVetri = 2
        ' Sets the text and raises KeyUp through OnKeyUp with a digit key, the event the form's
        ' boxes respond to here.
        Dim tasto = Sub(txt As TextBox, testo As String)
                        txt.Text = testo
                        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(txt, {New KeyEventArgs(Keys.D1)})
                    End Sub
        Using frm As New FrmVetri With {.finestra = fin}
            frm.Show()
            ' The gap: its resistance typed, then its thickness.
            Ambiente.Clicca(frm.grdSerr, 0, 2)
            frm.rbtInsRes.Checked = True
            tasto(frm.txtResInterc, "0.17")
            tasto(frm.txtSpessInterc, "12")
            ' The add button is enabled once both resistance and thickness are typed.
            Assert.True(frm.btnAggInterc.Enabled)
            frm.btnAggInterc.PerformClick()
            ' The 12 mm typed becomes 0.012 m, and the typed 0.17 is kept as R rather than
            ' computed.
            Assert.Equal({0.012, 0.17}, {fin.Trasp.IntGas(1).Spess, fin.Trasp.IntGas(1).R})
            ' U_g computed, then a glazing typed by hand shows when the form comes back: its U_g can be typed.
            frm.chkCalcU.Checked = True
            Assert.True(frm.txtUg.ReadOnly)
            ' The glazing is replaced behind the form's back; only the Activated handler raised
            ' next rereads it.
            fin.Trasp = New ClsTrasp With {.BcalcU = False, .U = 1.4}
            GetType(FrmVetri).GetMethod("FrmVetri_Activated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm, EventArgs.Empty})
            ' Activated follows the new glazing's BcalcU, so the box is editable again.
            Assert.False(frm.txtUg.ReadOnly)
            ' The comma form "1,3" ends in the model as 1.3.
            tasto(frm.txtUg, "1,3")
            Assert.Equal(1.3, fin.Trasp.U)
        End Using
    End Sub

    <Fact>
    Public Sub SuperficieVetrata_IlVetroUtenteDopoArchivio_ELaVetrataRiapertaDaApri()
        Ambiente.Principale().Show()
        AnitIO.Prog = New ClsProgApollo
        Dim nome = "Vetro utente " & Guid.NewGuid().ToString("N")
        Call New ClsVetro With {.Descr = nome, .Spess = 0.005, .tau = 0.8, .rho = 0.1}.Salva(AnitIO.connUte)
        Dim salvata = Doppio(1, 0.837)
        salvata.Descr = "Vetrata " & Guid.NewGuid().ToString("N")
        salvata.Salva(AnitIO.connUte, AnitIO.Salva.Locale)
        Dim fin As New ClsFinestraApollo(AnitIO.Prog.Clima) With {.Tipo = 1}
        Using frm As New FrmVetri With {.finestra = fin}
            frm.Show()
            ' Pane 1, Archivio, then a user glass.
            Ambiente.Clicca(frm.grdSerr, 0, 1)
            ' The dialog is closed straight away; the form's own grid is then searched for the
            ' user glass.
            Ambiente.ConDialogo(Sub() frm.btnArch.PerformClick(), Sub(d) d.Close())
            ' Making a cell of that row current selects the glass for Aggiungi.
            frm.grdVetri.CurrentCell = frm.grdVetri.Rows.Cast(Of DataGridViewRow).Single(Function(x) CStr(x.Cells("colDescr").Value) = nome).Cells(0)
            frm.btnAggiungi.PerformClick()
            Assert.Equal(nome, fin.Trasp.Vetro(1).Descr)
            ' Apri lists the saved glazing and opens it.
            fin.Trasp = New ClsTrasp
            ' Filled inside the dialog callback so the list can be checked after the dialog
            ' closes.
            Dim elenco As String() = Nothing
            Ambiente.ConDialogo(Sub() frm.BtnApri.PerformClick(),
                                Sub(d)
                                    Dim g = CType(d, FrmApriVet).grdSupVet
                                    elenco = g.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells(0).Value)).ToArray()
                                    Dim i = Array.IndexOf(elenco, salvata.Descr)
                                    ' If the saved glazing isn't listed, the dialog is closed and
                                    ' the Contains assertion below fails.
                                    If i < 0 Then d.Close() : Return
                                    Ambiente.Clicca(g, 0, i)
                                    CType(d, FrmApriVet).btnApri.PerformClick()
                                End Sub)
            Assert.Contains(salvata.Descr, elenco)
            Assert.Equal(salvata.Descr, fin.Trasp.Descr)
        End Using
    End Sub

    <Fact>
    Public Sub SalvaERiapreUnaSuperficieVetrata()
        Ambiente.Apri()
        Dim t = Doppio(2, 0.04)
        t.Descr = "Vetrata di prova " & Guid.NewGuid().ToString("N")
        t.Incl = 60
        t.Area = 1.5
        Dim esito As AnitIO.Salva = AnitIO.Salva.Locale
        ' Salva updates esito; for a new name it comes back as Sovrascrivi.
        t.Salva(AnitIO.connUte, esito)
        Assert.Equal(AnitIO.Salva.Sovrascrivi, esito)
        ' Saving again under the same name asks first; "Sì" rewrites the same entry.
        Dim si As New Timer With {.Interval = 200}
        AddHandler si.Tick, Sub() Application.OpenForms.OfType(Of FrmSalvaProgToArch).ToList().ForEach(Sub(d) d.AcceptButton.PerformClick())
        si.Start()
        esito = AnitIO.Salva.Locale
        t.Salva(AnitIO.connUte, esito)
        ' Stopped only after Salva returns; a tick with no dialog open does nothing.
        si.Stop()
        Assert.Equal(AnitIO.Salva.Sovrascrivi, esito)
        Dim id As Integer
        Using cmd As New SQLiteCommand("SELECT ID FROM finTrasp WHERE descr=@d", AnitIO.connUte)
            cmd.Parameters.AddWithValue("@d", t.Descr)
            id = CInt(cmd.ExecuteScalar())
            cmd.CommandText = "SELECT COUNT(*) FROM finTraspVetri WHERE ID=" & id
            ' Two pane rows after two saves: the overwrite replaced the panes instead of adding to
            ' them; COUNT(*) comes back as a Long, hence 2L.
            Assert.Equal(2L, cmd.ExecuteScalar())
        End Using
        Dim a As New ClsTrasp
        a.Apri(AnitIO.connUte, id)
        Assert.Equal(t.Descr, a.Descr)
        Assert.Equal(CByte(2), a.NrVetri)
        Assert.Equal(0.04, a.Vetro(2).epsEst)
        Assert.Equal(2, a.IntGas(1).IDgas)
        Assert.Equal(60.0, a.Incl)
        ' The area doesn't come back from the archive, while the project file below keeps it.
        Assert.Equal(0.0, a.Area)
        Assert.Equal(t.U, a.U, 9)
        Using cmd As New SQLiteCommand("", AnitIO.connUte)
            ' The glazing spans these four tables under one ID; all are cleared so the archive is
            ' left as it was.
            For Each tabella In {"finTrasp", "finTraspCalc", "finTraspVetri", "finTraspGas"}
                cmd.CommandText = $"DELETE FROM {tabella} WHERE ID={id}"
                cmd.ExecuteNonQuery()
            Next
        End Using
        ' The project file keeps the window's glazing with its area.
        Dim f = Path.GetTempFileName()
        ' The project template is copied so the test writes only to a temp file.
        File.Copy(Path.Combine(AnitIO.percorsoAppl, "PROG", "progApollo.mdb"), f, True)
        ' The connection is created from the type of the program's own connection with an MDB
        ' connection string for the copy.
        Using cnn = CType(Activator.CreateInstance(AnitIO.conn.GetType(), AnitIO.StringaConn(TipoConn.MDB, f, "")), IDbConnection)
            cnn.Open()
            ' Saved into the project under window ID 3, the connection passed as Object.
            t.Salva(CObj(cnn), 3)
            Dim p As New ClsTrasp
            p.ApriDb(cnn, 3)
            Assert.Equal(1.5, p.Area)
            ' Area and g survive the round trip through the project file.
            Assert.Equal(t.Ggln, p.Ggln, 9)
        End Using
        ' Deleted only when every assertion passes.
        File.Delete(f)
    End Sub

End Class
