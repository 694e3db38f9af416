''' <summary>About box: program name and version, and the maker line of the main window.</summary>
Public Class frmAbout
    Inherits Form

    ''' <summary>
    ''' AutoSize lets the bold 12-point label widen to fit whatever version string the constructor
    ''' puts in it.
    ''' </summary>
    Public lblVersione As New Label With {.AutoSize = True, .Location = New Point(16, 16), .Font = New Font("Arial", 12, FontStyle.Bold)}
    Public WithEvents btnChiudi As New Button With {.Text = "Chiudi", .Location = New Point(230, 110), .Size = New Size(80, 30)}

    Public Sub New()
        Text = "Informazioni su " & My.Application.Info.ProductName
        Icon = My.Resources.apollo
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(330, 155)
        With My.Application.Info.Version
            lblVersione.Text = $"{My.Application.Info.ProductName} {.Major}.{.Minor}.{.Build}"
        End With
        Controls.Add(lblVersione)
        ' The main window's label text is copied once, here, so later changes to that label do not
        ' reach an About box that is already open.
        Controls.Add(New Label With {.AutoSize = True, .Location = New Point(16, 56), .Text = FrmMainApollo.lblTep.Text})
        Controls.Add(btnChiudi)
    End Sub

    Private Sub BtnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Close()
    End Sub

End Class
