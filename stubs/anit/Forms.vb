' Stand-in for the maker's shared library it.anit.base (not available here): the library's own forms and controls.
Namespace Global.it.anit.base

    ''' <summary>Monthly climate table.</summary>
    Public Class UcClima
        Inherits UserControl

        Public grdIrr As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False}

        Public Sub New()
            Size = New Size(760, 320)
            For Each h As String In {"Mese", "Te [°C]", "Pv [Pa]", "UR [%]", "Or", "S", "SE", "E", "NE", "N", "NO", "O", "SO"}
                grdIrr.Columns.Add(h, h)
            Next
            Controls.Add(grdIrr)
        End Sub
    End Class

    ''' <summary>User climate locations.</summary>
    Public Class FrmLocUte
        Inherits Form
    End Class

End Namespace
