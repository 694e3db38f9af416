' Shows and edits the Psi values of the glass joint (GiuntoTrasp) and panel joint (GiuntoPann) of
' the window held in finestra. On activation the form shows the group boxes that fit BOpa and
' fills the texts with handlers detached. Afterwards each text edit is parsed back into Psi, and
' the checkbox and button change the joint and then redisplay its Psi.
Imports it.anit.base

Public Class FrmGiunti

    Public finestra As New ClsFinestraApollo(Prog.Clima)

    Private Sub FrmGiunti_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' BOpa 0 shows only the glass group, 1 shows both with the panel group at 360, and 2 shows
        ' only the panel group at 15; other values keep the previous layout.
        Select Case finestra.BOpa
            Case 0
                grpVetro.Visible = True
                grpPannello.Visible = False
            Case 1
                grpVetro.Visible = True
                grpPannello.Visible = True
                grpPannello.Left = 360
            Case 2
                grpVetro.Visible = False
                grpPannello.Visible = True
                grpPannello.Left = 15
        End Select
        lblLg.Text = finestra.GiuntoTrasp.LunghTot.ToString("0.00")
        ' The TextChanged handlers are detached while the values are shown, so the rounded text
        ' is not written back into Psi (0.0456 stays 0.0456).
        RemoveHandler txtPsiG.TextChanged, AddressOf TxtPsiG_TextChanged
        txtPsiG.Text = finestra.GiuntoTrasp.Psi.ToString("0.000")
        ' This runs before AddHandler, so if it raises CheckedChanged, that handler's rewrite of
        ' txtPsiG does not reach Psi.
        chkMiglio.Checked = finestra.GiuntoTrasp.BMiglio = 1
        AddHandler txtPsiG.TextChanged, AddressOf TxtPsiG_TextChanged
        lblLp.Text = finestra.GiuntoPann.LunghTot.ToString("0.00")
        RemoveHandler txtPsiP.TextChanged, AddressOf TxtPsiP_TextChanged
        txtPsiP.Text = finestra.GiuntoPann.Psi.ToString("0.000")
        AddHandler txtPsiP.TextChanged, AddressOf TxtPsiP_TextChanged
    End Sub

    Private Sub ChkMiglio_CheckedChanged(sender As Object, e As EventArgs) Handles chkMiglio.CheckedChanged
        ' True is stored as 1 and False as 0.
        finestra.GiuntoTrasp.BMiglio = Convert.ToByte(chkMiglio.Checked)
        ' The handler is attached here, so changed text is parsed back into Psi rounded to three
        ' decimals, e.g. 0.0456 becomes 0.046.
        txtPsiG.Text = finestra.GiuntoTrasp.Psi.ToString("0.000")
    End Sub

    Public Sub New()
        InitializeComponent()
        Call modCom.Inizializza(Me)
        pnlInfo.BackColor = AnitGraf.colApollo
    End Sub

    Private Sub TxtPsiP_TextChanged(sender As Object, e As EventArgs) Handles txtPsiP.TextChanged
        finestra.GiuntoPann.Psi = AnitUtil.Val(AnitUtil.VirgPunto(txtPsiP.Text))
    End Sub

    Private Sub TxtPsiG_TextChanged(sender As Object, e As EventArgs) Handles txtPsiG.TextChanged
        finestra.GiuntoTrasp.Psi = AnitUtil.Val(AnitUtil.VirgPunto(txtPsiG.Text))
    End Sub

    Private Sub BtnCalcPsi_Click(sender As Object, e As EventArgs) Handles btnCalcPsi.Click
        ' No typed value (0): Psi gives the annex E value again.
        finestra.GiuntoTrasp.Psi = 0
        txtPsiG.Text = finestra.GiuntoTrasp.Psi.ToString("0.000")
    End Sub
End Class
