Imports System.Reflection

''' <summary>Frame, joints, shutters and shading of a window: the four forms and the rules behind them.</summary>
Public Class PartiTests

    ''' <summary>
    ''' Fin reads AnitIO.Prog.Clima, so every test here needs a program object; one left by an
    ''' earlier test is reused rather than replaced.
    ''' </summary>
    Public Sub New()
        If AnitIO.Prog Is Nothing Then AnitIO.Prog = New ClsProgApollo
    End Sub

    ''' <summary>Runs a private event handler of a form as the control would.</summary>
    Private Shared Sub Evento(frm As Form, nome As String, sender As Object, e As EventArgs)
        ' GetMethod returns Nothing when no private instance method has this name, and the Invoke
        ' then throws NullReferenceException, so a misnamed handler fails the test instead of
        ' being skipped.
        frm.GetType().GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {sender, e})
    End Sub

    ''' <summary>
    ''' Gives a two-pane window whose glazing U and g are typed rather than computed; with lowE the
    ''' second pane's outer face gets emissivity 0.04, which the psi theory uses as one of its
    ''' inputs.
    ''' </summary>
    Private Shared Function Fin(Optional lowE As Boolean = False) As ClsFinestraApollo
        Dim f As New ClsFinestraApollo(AnitIO.Prog.Clima)
        f.Trasp.BcalcU = False
        f.Trasp.BcalcG = False
        f.Trasp.NrVetri = 2
        If lowE Then f.Trasp.Vetro(2).epsEst = 0.04
        Return f
    End Function

    <Fact>
    Public Sub TelaioPvcPoiMetalloConTaglioTermicoEAreaSbagliata()
        Using frm As New FrmTelai
            frm.finestra = Fin()
            ' 0.5 m² is the frame area that the external area of 0.6 typed later exceeds.
            frm.finestra.Telaio.Area = 0.5
            frm.chkCalcU.Checked = True
            frm.rbtNorma11300.Checked = True
            frm.cboTelaio.SelectedIndex = 1
            frm.cboTipoTelPvc.SelectedIndex = 1
            ' The expected text is formatted with the current culture, as the form formats it, so
            ' the assertion holds under any decimal separator.
            Assert.Equal(2.0.ToString("0.000"), frm.txtUf.Text)
            frm.rbtNorma10077.Checked = True
            frm.rbtMetCon.Checked = True
            frm.txtDmet.Text = "16"
            ' The KeyUp handler is raised by hand because the test relies on it to read the typed
            ' distance and refresh Uf, here from 2.000 to 3.200.
            Evento(frm, "TxtDmet_KeyUp", frm.txtDmet, EventArgs.Empty)
            Assert.Equal(3.2.ToString("0.000"), frm.txtUf.Text)
            ' Shown as "3,200" in Italian, the computed value becomes the typed one when the box is unticked.
            InItaliano(Sub() Evento(frm, "TxtDmet_KeyUp", frm.txtDmet, EventArgs.Empty))
            frm.chkCalcU.Checked = False
            ' Six decimals: a comma misread on the way into the model would leave U far from 3.2.
            Assert.Equal(3.2, frm.finestra.Telaio.U, 6)
            ' Developed and internal areas first, then a projected external area larger than the frame, typed in Italian.
            For Each txt In {frm.txtAfde, frm.txtAfi, frm.txtAfdi, frm.txtAfe}
                ' txtAfe gets 0.6, txtAfi 0.3, txtAfde and txtAfdi 0.7; txtAfe comes last in the
                ' loop, so its KeyUp is the one that finds 0.6 above the 0.5 frame area.
                txt.Text = If(txt Is frm.txtAfe, "0,6", If(txt Is frm.txtAfi, "0,3", "0,7"))
                Evento(frm, "TxtA_KeyUp", txt, New KeyEventArgs(Keys.None))
            Next
            Assert.Contains("area del telaio", frm.errArea.GetError(frm.txtAfe))
            ' While an area is invalid, Uf is left blank rather than keeping the last value.
            Assert.Equal("", frm.txtUf.Text)
            ' Activated again with the box ticked while the frame no longer computes U: U can be typed.
            frm.chkCalcU.Checked = True
            frm.finestra.Telaio.BcalcU = False
            ' Activated rereads BcalcU from the frame and the box follows it, overriding the tick
            ' set just before.
            Evento(frm, "FrmTelai_Activated", frm, EventArgs.Empty)
            Assert.False(frm.chkCalcU.Checked)
            Assert.False(frm.txtUf.ReadOnly)
        End Using
    End Sub

    <Fact>
    Public Sub GiuntiDistanziatoriMigliorati()
        Using frm As New FrmGiunti
            frm.finestra = Fin()
            ' The box is seeded with the current psi, 0.06 per the next assertion, so the tick
            ' below has a value to replace.
            frm.txtPsiG.Text = frm.finestra.GiuntoTrasp.Psi.ToString("0.000")
            Assert.Equal(0.06, frm.finestra.GiuntoTrasp.Psi, 3)
            frm.chkMiglio.Checked = True
            Assert.Equal(0.05.ToString("0.000"), frm.txtPsiG.Text)
            ' A typed psi, then the button: the annex E value again, and used.
            frm.txtPsiG.Text = "0.090"
            ' OnClick is invoked directly so the button's Click handler runs although the form is
            ' never shown.
            GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.btnCalcPsi, {EventArgs.Empty})
            Assert.Equal(0.05.ToString("0.000"), frm.txtPsiG.Text)
            ' The button rewrites the box and also stores 0.05 in the joint, discarding the typed
            ' 0.090.
            Assert.Equal(0.05, frm.finestra.GiuntoTrasp.Psi, 3)
            frm.txtPsiP.Text = "0.1"
            ' The panel joint's psi follows its box's text with no key event raised.
            Assert.Equal(0.1, frm.finestra.GiuntoPann.Psi)
        End Using
    End Sub

    <Fact>
    Public Sub OscuranteAvvolgibileInAlluminio()
        Using frm As New FrmOscur
            frm.finestra = Fin()
            ' The expected 1.157 matches 1/(1/1.4 + 0.15) = 1/0.8643 for this U and the ΔR checked
            ' next.
            frm.finestra.U = 1.4
            frm.cboChius.SelectedIndex = 1
            frm.cboPerm.SelectedIndex = 2
            Assert.Equal(0.15.ToString("0.00"), frm.txtDeltaR.Text)
            Assert.Equal(1.157.ToString("0.000"), frm.lblUshut.Text)
            Assert.Equal(1.254.ToString("0.000"), frm.lblUcorr.Text)
            ' A key in the field that shows "0,15" in Italian keeps ΔR.
            InItaliano(Sub()
                           ' Reselecting the permeability refills txtDeltaR under the Italian
                           ' culture, so the KeyUp below has to parse "0,15".
                           frm.cboPerm.SelectedIndex = 1
                           frm.cboPerm.SelectedIndex = 2
                           Evento(frm, "TxtDeltaR_KeyUp", frm.txtDeltaR, EventArgs.Empty)
                           Assert.Equal("1,157", frm.lblUshut.Text)
                       End Sub)
            ' Checked after the culture is restored: the model still holds 0.15.
            Assert.Equal(0.15, frm.finestra.Oscur.DeltaR, 6)
        End Using
    End Sub

    <Fact>
    Public Sub VenezianeBiancheEsterne()
        Using frm As New FrmScherm
            frm.finestra = Fin()
            ' The expected 0.054 is 0.9 × 0.6 for the glazing's g, times the Fshut of 0.1 checked
            ' next; FshutEGtotPerMetodo uses the same 0.54 factor.
            frm.finestra.Trasp.Ggln = 0.6
            frm.rbtTipoCalc1.Checked = True
            frm.cboTenda.SelectedIndex = 1
            frm.rbtTendaEst.Checked = True
            Assert.Equal(0.1.ToString("0.000"), frm.lblFshut.Text)
            Assert.Equal(0.054.ToString("0.000"), frm.lblGglSh.Text)
        End Using
        ' A UNI EN 13363-1 screen stored with a dark colour as 7 (shifted by 5) and its own ρ: shown, both kept.
        Using frm As New FrmScherm
            frm.finestra = Fin()
            frm.finestra.Scherm.TipoCalc = 2
            frm.finestra.Scherm.Tipo = 7
            frm.finestra.Scherm.Rho = 0.25
            ' Activated has to rebuild the colour choice from the stored code without writing its
            ' own type or ρ back, hence the two assertions after the colour.
            Evento(frm, "FrmScherm_Activated", frm, EventArgs.Empty)
            Assert.Equal("Scuro", frm.cboColore.Text)
            Assert.Equal(7, frm.finestra.Scherm.Tipo)
            Assert.Equal(0.25, frm.finestra.Scherm.Rho)
            ' UNI/TS 11300-1 chosen next: no type of its list, nothing selected.
            frm.rbtTipoCalc1.Checked = True
            ' The stored code 7 has no row in this method's list, so the combo ends with no
            ' selection.
            Assert.Equal(-1, frm.cboTenda.SelectedIndex)
        End Using
    End Sub

    <Theory>
    <InlineData(1, 1, 0, 0, 2.8)>
    <InlineData(1, 4, 3, 0, 2.0)>
    <InlineData(1, 6, 0, 0, 5.9)>
    <InlineData(1, 7, 2, 0, 2.8)>
    <InlineData(1, 2, 0, 0, 0)>
    <InlineData(2, 2, 0, 0, 2.2)>
    <InlineData(2, 3, 0, 0, 2.0)>
    <InlineData(2, 5, 0, 0.068, 1.72)>
    <InlineData(2, 6, 0, 0, 5.9)>
    Public Sub TelaioPerNormaEMateriale(tipoDato As Byte, indMat As Byte, tipoMat As Byte, spess As Double, uf As Double)
        ' Each row fixes the computed U for one combination of data kind, material index, material
        ' type and thickness; the row expecting 0 gives no value instead of an error.
        Dim t As New ClsTelaio With {.BcalcU = True, .TipoDato = tipoDato, .IndMat = indMat, .TipoMat = tipoMat, .Spess = spess}
        Assert.Equal(uf, t.U, 3)
        ' Once BcalcU is false the typed value is returned unchanged.
        t.BcalcU = False
        t.U = 1.3
        Assert.Equal(1.3, t.U)
    End Sub

    <Fact>
    Public Sub TaglioTermicoConAreeSviluppate()
        ' 1 / (0.13·0.1/0.2 + (1/3.2 − 0.17) + 0.04·0.1/0.15)
        Dim t As New ClsTelaio With {.BcalcU = True, .TipoDato = 2, .IndMat = 7, .Spess = 0.016,
                                    .Afe = 0.1, .Afde = 0.15, .Afi = 0.1, .Afdi = 0.2}
        ' Traced: 0.13·0.1/0.2 = 0.065, 1/3.2 − 0.17 = 0.1425, 0.04·0.1/0.15 ≈ 0.02667; their sum
        ' 0.23417 gives U ≈ 4.2705.
        Assert.Equal(4.2705, t.U, 4)
    End Sub

    <Theory>
    <InlineData(7, True, 0, 0.11)>
    <InlineData(6, False, 1, 0.01)>
    Public Sub PsiPerTelaioVetroEDistanziatore(indMat As Byte, lowE As Boolean, miglio As Byte, psi As Double)
        ' Psi depends on the frame material, the second pane's emissivity and the spacer flag
        ' together, so all three are set per row.
        Dim f = Fin(lowE)
        f.Telaio.IndMat = indMat
        f.GiuntoTrasp.BMiglio = miglio
        Assert.Equal(psi, f.GiuntoTrasp.Psi, 3)
        f.Trasp.NrVetri = 1
        ' With one pane the computed psi drops to 0.
        Assert.Equal(0, f.GiuntoTrasp.Psi)
        f.GiuntoTrasp.Psi = 0.07
        ' A typed psi is kept even for a single pane.
        Assert.Equal(0.07, f.GiuntoTrasp.Psi)
    End Sub

    <Theory>
    <InlineData(0, 2, 0)>
    Public Sub DeltaRPerTipoEPermeabilita(tipo As Integer, perm As Integer, dR As Double)
        Dim o As New ClsOscur With {.TipoTapp = tipo, .Perm = perm}
        ' For this type and permeability the computed ΔR is 0.
        Assert.Equal(dR, o.DeltaR)
        o.DeltaR = 0.2
        ' Assigning the same type again doesn't recompute ΔR: the typed 0.2 survives.
        o.TipoTapp = tipo
        Assert.Equal(0.2, o.DeltaR)
    End Sub

    <Theory>
    <InlineData(0, 0, 0, 1.0)>
    <InlineData(1, 3, 0, 0.42)>
    <InlineData(2, 0, 1, 0.045948)>
    <InlineData(2, 0, 0, 0.611389)>
    <InlineData(2, 0, 2, 0.166878)>
    Public Sub FshutEGtotPerMetodo(calc As Integer, tipo As Integer, est As Integer, fShut As Double)
        Dim f = Fin()
        f.Trasp.Ggln = 0.6
        f.Trasp.U = 1.1
        f.Scherm.TipoCalc = calc
        f.Scherm.Tipo = tipo
        f.Scherm.Besterna = est
        ' With calc 0 Fshut is 1, so GglSh is the glazing's g unreduced.
        Assert.Equal(fShut, f.Scherm.Fshut, 5)
        ' 0.54 is 0.9 × Ggln 0.6, the same 0.9 factor ImpilaLastreECalcolaUeG checks for Ggl.
        Assert.Equal(0.54 * fShut, f.GglSh, 5)
    End Sub

    <Fact>
    Public Sub SalvaEApriSulFileDiProgetto()
        Dim file As String = Path.GetTempFileName()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the build output to the folder holding the schema; at the drive root
        ' GetDirectoryName returns Nothing and Path.Combine throws, ending the test.
        Do Until IO.File.Exists(Path.Combine(dir, "src/Data/schema/parti.sql"))
            dir = Path.GetDirectoryName(dir)
        Loop
        ' The program's OLE DB stand-in (the framework's type of the same name makes it ambiguous here).
        Dim tipo As Type = GetType(ClsTelaio).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        ' The MDB connection string points at the empty temp file; the schema script run next
        ' creates the tables the Salva methods write.
        Using cnn = CType(Activator.CreateInstance(tipo, AnitIO.StringaConn(TipoConn.MDB, file, "")), IDbConnection)
            cnn.Open()
            Using c = cnn.CreateCommand()
                c.CommandText = IO.File.ReadAllText(Path.Combine(dir, "src/Data/schema/parti.sql"))
                c.ExecuteNonQuery()
            End Using
            Dim f = Fin()
            f.Telaio = New ClsTelaio With {.Descr = "PVC", .TipoDato = 2, .IndMat = 3, .U = 1.2}
            f.GiuntoTrasp.Psi = 0.07
            f.Oscur.TipoTapp = 3
            f.Scherm.TipoCalc = 2
            f.Scherm.Rho = 0.55
            ' Every part is saved under window ID 4, the glazing joints also under index 1 in
            ' finGiunti.
            f.Telaio.Salva(cnn, 4) : f.GiuntoTrasp.Salva(cnn, 4, 1, "finGiunti", 0) : f.Oscur.Salva(cnn, 4) : f.Scherm.Salva(cnn, 4)
            ' Saving the frame a second time to the same ID still reads back as the values checked
            ' below.
            f.Telaio.Salva(cnn, 4)
            Dim g = Fin()
            g.Telaio.ApriDb(cnn, 4) : g.GiuntoTrasp.ApriDb(cnn, 4, 1) : g.Oscur.ApriDb(cnn, 4) : g.Scherm.ApriDb(cnn, 4)
            Assert.Equal("PVC", g.Telaio.Descr)
            Assert.Equal(3, g.Telaio.IndMat)
            Assert.Equal(1.2, g.Telaio.U)
            Assert.Equal(0.07, g.GiuntoTrasp.Psi)
            ' ΔR was never typed: the 0.13 read back comes from TipoTapp 3 as saved.
            Assert.Equal(0.13, g.Oscur.DeltaR)
            Assert.Equal(2, g.Scherm.TipoCalc)
            Assert.Equal(0.55, g.Scherm.Rho)
        End Using
        ' Reached only when every assertion passes; a failure leaves the temp file behind.
        IO.File.Delete(file)
    End Sub

End Class
