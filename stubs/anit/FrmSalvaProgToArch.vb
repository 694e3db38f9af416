' Stand-in for the maker's shared library it.anit.base (not available here): the question asked before an element of
' the user archive is overwritten.
Namespace Global.it.anit.base

    ''' <summary>Asks whether to overwrite an archive element (question in lblSalva); DR is the answer: Sovrascrivi for Sì,
    ''' No for No or a closed box.</summary>
    Public Class FrmSalvaProgToArch
        Inherits Form

        Public lblSalva As New Label With {.Size = New Size(340, 48), .Location = New Point(16, 16)}
        Public DR As AnitIO.Salva = AnitIO.Salva.No
        Private WithEvents btnSi As New Button With {.Text = "Sì", .Size = New Size(80, 28), .Location = New Point(186, 72)}
        Private WithEvents btnNo As New Button With {.Text = "No", .Size = New Size(80, 28), .Location = New Point(276, 72)}

        Public Sub New()
            Text = "Salva"
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowIcon = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(372, 112)
            Controls.AddRange({lblSalva, btnSi, btnNo})
            AcceptButton = btnSi
            CancelButton = btnNo
        End Sub

        Private Sub BtnSi_Click(sender As Object, e As EventArgs) Handles btnSi.Click
            DR = AnitIO.Salva.Sovrascrivi
            Close()
        End Sub

        Private Sub BtnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
            DR = AnitIO.Salva.No
            Close()
        End Sub
    End Class

End Namespace
