''' <summary>The shipped databases through the program's own SQL (OLE DB stand-in and SQLite).</summary>
Public Class DatiTests

    <Fact>
    Public Sub LeProvinceDelClimaArrivanoConIlLoroTesto()
        Ambiente.Apri()
        modApollo.Prog = New ClsProgApollo
        Using frm As New FrmClima
            Dim prov = CType(frm.cboProv.DataSource, DataTable).Rows.Cast(Of DataRow).ToList()
            Assert.Contains(prov, Function(r) CStr(r("testo")) = "PA - PALERMO")
            Assert.Equal(prov.Select(Function(r) CStr(r("prov"))).OrderBy(Function(p) p).ToList(), prov.Select(Function(r) CStr(r("prov"))).ToList())
        End Using
    End Sub

    <Fact>
    Public Sub IVetriSiCaricanoDallaLibreriaEDallArchivio()
        Ambiente.Apri()
        modApollo.Prog = New ClsProgApollo
        Using frm As New FrmArchVetri
            modIO.CaricaVetri(frm.grdVetri, "biblio")
            Dim righe = CType(frm.grdVetri.DataSource, DataTable).Rows
            Assert.True(righe.Count >= 4)
            Assert.Equal(4.0, CDbl(righe(0)("spess_mm")), 6)

            Dim v As New ClsVetro With {.Descr = "Vetro utente", .Spess = 0.006, .Lambda = 1, .tau = 0.85, .rho = 0.08, .epsInt = 0.837, .epsEst = 0.837}
            v.Salva(AnitIO.connUte)
            modIO.CaricaVetri(frm.grdVetri, "ute")
            Dim ute = CType(frm.grdVetri.DataSource, DataTable).Rows.Cast(Of DataRow).ToList()
            Assert.Contains(ute, Function(r) CStr(r("descr")) = "Vetro utente" AndAlso CDbl(r("spess_mm")) = 6)
        End Using
    End Sub

End Class
