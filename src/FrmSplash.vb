Imports it.anit.base

''' <summary>
''' Start form: shows the splash, opens the connections, then runs the activation check, which
''' shows the main window only when the copy is activated.
''' </summary>
Public Class FrmSplash
    Inherits Form

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        BackgroundImage = My.Resources.splashApollo
        BackgroundImageLayout = ImageLayout.Stretch
        Size = New Size(480, 300)
    End Sub

    Private Sub FrmSplash_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Refresh()
        AnitIO.ApriConn()
        AnitAttiv.AvviaSoftware(AnitAttiv.VerifAttiv(False), Sub() FrmMainApollo.Show())
    End Sub

End Class
