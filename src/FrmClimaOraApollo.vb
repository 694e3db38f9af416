Imports System.Data.SQLite
Imports it.anit.base
Public Class FrmClimaOraApollo
    Public Overrides Sub FrmClimaOra_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.FrmClimaOra_Activated(sender, e)

        ' Runs after the base handler on every activation, hiding the yearly tab.
        Me.TabControl1.TabPages.Remove(tpAnno)
        ' Mono leaves the page that takes the removed one's place hidden.
        Me.TabControl1.SelectedTab?.Show()
    End Sub

End Class
