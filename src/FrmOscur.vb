Imports it.anit.base
Imports it.anit.base.AnitUtil

Public Class FrmOscur
	Public _
	 finestra As New ClsFinestraApollo(Prog.Clima)

	Public Sub New()
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Inizializza(Me)
        pnlInfo.BackColor = AnitGraf.colApollo
    End Sub

	Private Sub FrmOscur_Activated(sender As Object, e As EventArgs) Handles Me.Activated
		With finestra
			lblUw.Text = .U.ToString("0.000")
			' Clearing to -1 first makes the next assignment raise SelectedIndexChanged even if
			' the index is unchanged, so the U labels refresh on each activation; handlers skip
			' -1.
			cboChius.SelectedIndex = -1
			cboChius.SelectedIndex = .Oscur.TipoTapp
			cboPerm.SelectedIndex = -1
			' Perm is 1-based, the list index 0-based.
			cboPerm.SelectedIndex = .Oscur.Perm - 1
		End With
	End Sub

	Private Sub CboChius_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboChius.SelectedIndexChanged
		If cboChius.SelectedIndex >= 0 Then
			finestra.Oscur.TipoTapp = cboChius.SelectedIndex
			txtDeltaR.Text = finestra.Oscur.DeltaR.ToString("0.00")
			lblUshut.Text = finestra.Ushut.ToString("0.000")
			lblUcorr.Text = finestra.Ucorr.ToString("0.000")
		End If

	End Sub

	Private Sub CboPerm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPerm.SelectedIndexChanged
		If cboPerm.SelectedIndex >= 0 Then
			finestra.Oscur.Perm = cboPerm.SelectedIndex + 1
			txtDeltaR.Text = finestra.Oscur.DeltaR.ToString("0.00")
			lblUshut.Text = finestra.Ushut.ToString("0.000")
			lblUcorr.Text = finestra.Ucorr.ToString("0.000")
		End If

	End Sub

	Private Sub TxtDeltaR_KeyUp(sender As Object, e As EventArgs) Handles txtDeltaR.KeyUp

		' Val reads only a leading number with a dot as decimal separator, so a comma (as the
		' Italian culture shows "0,15") becomes a dot first; empty text gives 0.
		finestra.Oscur.DeltaR = Val(VirgPunto(txtDeltaR.Text))
		lblUshut.Text = finestra.Ushut.ToString("0.000")
		lblUcorr.Text = finestra.Ucorr.ToString("0.000")

	End Sub
End Class
