''' <summary>The start: the licence check and the main window behind it.</summary>
Public Class AvvioTests

    <Fact>
    Public Sub LaLicenzaRifiutaENonAvviaIlProgramma()
        Dim avviato As Boolean = False
        Assert.False(AnitAttiv.VerifAttiv(True))
        ' The refusal message is modal: a timer closes it as a user would.
        Dim messaggio As String = Nothing
        Dim t As New Timer With {.Interval = 500}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   messaggio = f.Text
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        AnitAttiv.AvviaSoftware(AnitAttiv.VerifAttiv(True), Sub() avviato = True)
        t.Stop()
        ' The refusal ends the program's message loop: the quit it posts is taken here, not by the next test's dialogs.
        Application.DoEvents()
        Assert.False(avviato)
        Assert.Equal("Attivazione", messaggio)
    End Sub

    <Fact>
    Public Sub LaFinestraPrincipaleMostraIlProgetto()
        Ambiente.Apri()
        Using frm As New FrmMainApollo
            Dim nodo As TreeNode = frm.TrvProg.Nodes(0)
            Assert.Equal("Dati di progetto", nodo.Text)
            Assert.Equal({"Dati climatici", "Dati dell'edificio", "Elenco serramenti", "Relazione di progetto"},
                         nodo.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        End Using
    End Sub

End Class

''' <summary>The "?" menu: the manual the code opens and the about box.</summary>
Public Class AiutoTests

    <Fact>
    Public Sub IlManualeEsisteDoveLoApreIlProgramma()
        Assert.True(File.Exists(AnitIO.percorsoAppl & "/MANUALE/ManualeApollo1.1.pdf"))
    End Sub

    <Fact>
    Public Sub LaFinestraInformazioniMostraLaVersione()
        Using frm As New frmAbout
            Dim v = GetType(frmAbout).Assembly.GetName().Version
            Assert.Equal($"Apollo {v.Major}.{v.Minor}.{v.Build}", frm.lblVersione.Text)
        End Using
    End Sub

End Class
