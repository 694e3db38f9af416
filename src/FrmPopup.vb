''' <summary>Shows a message (sTesto) in a dialog; ticking the box stops it for good (My.Settings.BShow).</summary>
Public Class FrmPopup
    Inherits Form

    ''' <summary>
    ''' Set sTesto before the form is shown, because it is only read in the Load handler.
    ''' </summary>
    Public sTesto As String = ""
    Private ReadOnly lblTesto As New Label With {.Location = New Point(16, 16)}
    Private ReadOnly chkNonMostrare As New CheckBox With {.Text = "Non mostrare più questo messaggio", .AutoSize = True}
    Private WithEvents btnOk As New Button With {.Text = "OK", .Size = New Size(80, 28), .DialogResult = DialogResult.OK}

    Public Sub New()
        Text = My.Application.Info.ProductName
        Icon = My.Resources.apollo
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False
        AcceptButton = btnOk
        Controls.AddRange({lblTesto, chkNonMostrare, btnOk})
    End Sub

    Private Sub FrmPopup_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblTesto.Text = sTesto
        ' The text is measured with word wrapping at 400 px width, so the label grows downward for
        ' long messages, plus 4 px of slack.
        lblTesto.Size = TextRenderer.MeasureText(sTesto, lblTesto.Font, New Size(400, 0), TextFormatFlags.WordBreak) + New Size(4, 4)
        chkNonMostrare.Location = New Point(16, lblTesto.Bottom + 16)
        ' Each control is placed below the previous one. The button's left edge at 336 plus its 80
        ' px width ends at 416, leaving a 16 px right margin inside the 432 px client width.
        btnOk.Location = New Point(336, chkNonMostrare.Bottom + 12)
        ClientSize = New Size(432, btnOk.Bottom + 12)
    End Sub

    Private Sub FrmPopup_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' An unticked box leaves the setting unchanged, so the message can only be turned off
        ' here, never turned back on.
        If chkNonMostrare.Checked Then
            My.Settings.BShow = False
            My.Settings.Save()
        End If
    End Sub

End Class
