''' <summary>The shipped databases through the program's own SQL (OLE DB stand-in).</summary>
Public Class DatiTests

    <Fact>
    Public Sub LeProvinceDelClimaArrivanoConIlLoroTesto()
        Ambiente.Apri()
        modApollo.Prog = New ClsProgApollo
        Using frm As New FrmClima
            Dim prov = CType(frm.cboProv.DataSource, DataTable).Rows.Cast(Of DataRow).ToList()
            Assert.Contains(prov, Function(r) CStr(r("testo")) = "PA - PALERMO")
            ' The prov column as loaded must equal its own sorted copy, so the combo lists the
            ' provinces in order of their code.
            Assert.Equal(prov.Select(Function(r) CStr(r("prov"))).OrderBy(Function(p) p).ToList(), prov.Select(Function(r) CStr(r("prov"))).ToList())
        End Using
    End Sub

    <Fact>
    Public Sub IVetriSiCaricanoDallaLibreria()
        Ambiente.Apri()
        modApollo.Prog = New ClsProgApollo
        Using frm As New FrmArchVetri
            ' CaricaVetri fills the grid's DataTable from the library ("biblio"); at least four
            ' rows come back, and the first is 4 mm thick.
            modIO.CaricaVetri(frm.grdVetri, "biblio")
            Dim righe = CType(frm.grdVetri.DataSource, DataTable).Rows
            Assert.True(righe.Count >= 4)
            Assert.Equal(4.0, CDbl(righe(0)("spess_mm")), 6)
        End Using
    End Sub

End Class
