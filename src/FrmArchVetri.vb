' Lets the user browse glass records from one of several sources, view one in the edit fields, and
' save new records or delete checked ones. The checked radio button's Tag becomes provDato, which
' picks the source that CaricaVetri loads into grdVetri and whether rows can be deleted.
' CellFormatting copies each bound row's ID into its header cell, and CellClick reads it back to
' load that record. Each text box's TextChanged writes straight into vet, so the save step
' validates vet rather than the text boxes.
Option Explicit On

Imports System.Data.SQLite
Imports it.anit.base

Public Class FrmArchVetri
  ''' <summary>
  ''' Edit buffer shared by the text box handlers, CellClick (which fills it through Apri) and the
  ''' save button.
  ''' </summary>
  Private vet As New ClsVetro
  ''' <summary>
  ''' Tag of the checked radio button, empty until one is checked; "biblio" switches reads to the
  ''' OleDb connection and hides the delete checkboxes.
  ''' </summary>
  Private provDato As String = ""
  Private Sub BtnElim_Click(sender As Object, e As EventArgs) Handles btnElim.Click
    Dim cmd As New SQLiteCommand("", AnitIO.connUte)
    '' Chiedi conferma
    If MessageBox.Show("Eliminare gli elementi selezionati?", "Elimina", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return
    Dim id As Integer
    ' Only rows whose colChk cell is ticked are deleted, each with its own command on connUte.
    For Each riga As DataGridViewRow In
      From x As DataGridViewRow
      In grdVetri.Rows
      Where CBool(x.Cells("colChk").Value)
      ' The ID of the bound row: CellFormatting fills the header cell only of the rows painted so far.
      id = CInt(CType(riga.DataBoundItem, DataRowView).Row("ID"))
      cmd.CommandText = $"DELETE FROM vetri WHERE ID={id}"
      cmd.ExecuteNonQuery()
    Next
    ' Reloads the same source so the deleted rows leave the grid.
    CaricaVetri(grdVetri, provDato)
  End Sub

  Private Sub RbtArchVetri_CheckedChanged(sender As Object, e As EventArgs) Handles rbtVetriUte.CheckedChanged, rbtVetriAziende.CheckedChanged, rbtVetriBiblio.CheckedChanged
    Dim rdb As RadioButton = sender
    ' CheckedChanged fires for the button being unchecked too; only the newly checked one reloads.
    If rdb.Checked Then
      provDato = rdb.Tag.ToString()
      CaricaVetri(grdVetri, provDato)
    End If
  End Sub

  Private Sub BtnSalvaVetro_Click(sender As Object, e As EventArgs) Handles btnSalvaVetro.Click
    ' Each required value is checked in turn; the first one missing shows its message, focuses its
    ' text box and stops the save.
    If String.IsNullOrEmpty(vet.Descr) Then
      MessageBox.Show("Inserisci la descrizione del vetro", "!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      txtDescr.Focus()
      Return
    End If
    If vet.Spess = 0 Then
      MessageBox.Show("Inserisci lo spessore del vetro", "!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      txtSpess.Focus()
      Return
    End If
    If vet.Lambda = 0 Then
      MessageBox.Show("Inserisci la conduttività del vetro", "!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      txtLambda.Focus()
      Return
    End If
    ' If both emissivities are zero, focus goes to the inner one first.
    If vet.epsInt = 0 OrElse vet.epsEst = 0 Then
      MessageBox.Show("Inserisci l'emissività del vetro", "!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      If vet.epsInt = 0 Then
        txtEpsInt.Focus()
        Return
      End If
      txtEpsEst.Focus()
      Return
    End If
    If vet.tau = 0 Then
      MessageBox.Show("Inserisci la trasparenza del vetro", "!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      txtTau.Focus()
      Return
    End If
    If vet.rho = 0 Then
      MessageBox.Show("Inserisci la riflessione del vetro", "!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      txtRho.Focus()
      Return
    End If
    vet.Salva(AnitIO.connUte)
    MessageBox.Show("Salvataggio completato")
    ' Unchecking then checking raises CheckedChanged even when this button was already checked, so
    ' the user list reloads and shows the saved record.
    rbtVetriUte.Checked = False
    rbtVetriUte.Checked = True
  End Sub

  Private Sub GrdVetri_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdVetri.CellClick
    If e.RowIndex < 0 Then Return
    ' CInt of an empty header gives 0, so a row whose header was not yet filled is caught by the
    ' next check.
    Dim IdVetro = CInt(grdVetri.Rows(e.RowIndex).HeaderCell.Value)
    If IdVetro < 1 Then Return
    Dim strSQL As String = $"SELECT * FROM vetri WHERE ID={IdVetro}"
    Dim drVetri As IDataReader
    ' Library records come from the OleDb connection, all others from the SQLite connection.
    If provDato = "biblio" Then
      Dim cmd As New OleDb.OleDbCommand(strSQL, AnitIO.conn)
      drVetri = cmd.ExecuteReader
    Else
      Dim cmd As New SQLiteCommand(strSQL, AnitIO.connUte)
      drVetri = cmd.ExecuteReader()
    End If
    drVetri.Read()
    vet.Apri(drVetri)
    drVetri.Close()
    With vet
      txtDescr.Text = .Descr
      ' Thickness is shown at 1000 times its stored value: a stored 0.004 appears as 4.
      txtSpess.Text = (.Spess * 1000).ToString
      txtLambda.Text = .Lambda.ToString
      txtEpsInt.Text = .epsInt.ToString
      txtEpsEst.Text = .epsEst.ToString
      txtTau.Text = .tau.ToString
      txtRho.Text = .rho.ToString
    End With
  End Sub

  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    Prog.ColForm(Me)
  End Sub

  Private Sub GrdVetri_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles grdVetri.CellFormatting
    Dim iR = e.RowIndex
    If iR < 0 Then Return
    Dim dgr = grdVetri.Rows(iR)
    Dim drm = TryCast(dgr.DataBoundItem, DataRowView)
    If drm Is Nothing Then Return
    Dim idEml = drm.Row("ID").ToString
    ' Writes only when the header differs, so an unchanged ID is not set again on every formatting
    ' pass.
    If dgr.HeaderCell.Value Is Nothing OrElse dgr.HeaderCell.Value.ToString <> idEml Then
      dgr.HeaderCell.Value = idEml
    End If
  End Sub

  Private Sub ChkSel_CheckedChanged(sender As Object, e As EventArgs) Handles chkSel.CheckedChanged
    'seleziona/deseleziona
    For Each dgr As DataGridViewRow In grdVetri.Rows
      dgr.Cells.Item("colChk").Value = chkSel.Checked
    Next
    ' Clears the current cell so no checkbox cell stays in edit mode over the values just set.
    grdVetri.CurrentCell = Nothing
    ' Delete is possible only outside the library, with all rows ticked and at least one row
    ' present.
    btnElim.Enabled = provDato <> "biblio" AndAlso
                      chkSel.Checked AndAlso
                      grdVetri.Rows.Cast(Of DataGridViewRow).Any()
  End Sub

  Private Sub GrdVetri_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles grdVetri.ColumnWidthChanged
    ' Keeps the select-all checkbox placed over column 0 when widths change.
    AnitForm.DisegnaChkSelInGrd(chkSel, grdVetri, 0)
  End Sub

  Private Sub GrdVetri_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles grdVetri.CurrentCellDirtyStateChanged, grdVetri.CellContentClick
    If grdVetri.CurrentCell.RowIndex < 0 OrElse
       grdVetri.CurrentCell.ColumnIndex < grdVetri.Columns.IndexOf(grdVetri.Columns("colChk")) OrElse
       Not (grdVetri.IsCurrentCellDirty OrElse TypeOf e Is DataGridViewCellEventArgs) OrElse
       grdVetri.CurrentCell.ColumnIndex <> grdVetri.Columns.IndexOf(grdVetri.Columns("colChk")) Then Return
    ' A checkbox cell's new value is committed only when the cell is left, so it is committed here
    ' to let the delete button see it right away (on a content click too: Mono raises no dirty-state change for it).
    grdVetri.CommitEdit(DataGridViewDataErrorContexts.Commit)
    ' Delete stays enabled while at least one row is ticked.
    btnElim.Enabled = grdVetri.Rows.Cast(Of DataGridViewRow).Any(Function(x) Convert.ToBoolean(x.Cells("colChk").Value))
  End Sub

  Private Sub GrdVetri_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles grdVetri.DataBindingComplete
    ' Library rows cannot be deleted, so their checkboxes and the select-all box are hidden.
    If provDato = "biblio" Then
      grdVetri.Columns("colChk").Visible = False
      chkSel.Visible = False
    Else
      grdVetri.Columns("colChk").Visible = True
      chkSel.Visible = grdVetri.Rows.Cast(Of DataGridViewRow).Any()
    End If
    ' A fresh load has no ticked rows.
    btnElim.Enabled = False
  End Sub

  Private Sub TxtDescrVetro_TextChanged(sender As Object, e As EventArgs) Handles txtDescr.TextChanged
    vet.Descr = Trim(txtDescr.Text)
  End Sub

  Private Sub TxtSpess_TextChanged(sender As Object, e As EventArgs) Handles txtSpess.TextChanged
    ' Entered in the unit shown on screen and stored divided by 1000: typing 4 stores 0.004.
    vet.Spess = AnitUtil.Val(AnitUtil.VirgPunto(txtSpess.Text)) / 1000
  End Sub

  Private Sub TxtLambda_TextChanged(sender As Object, e As EventArgs) Handles txtLambda.TextChanged
    ' Text goes through AnitUtil.VirgPunto and AnitUtil.Val; a zero result makes the save ask for
    ' this value.
    vet.Lambda = AnitUtil.Val(AnitUtil.VirgPunto(txtLambda.Text))
  End Sub

  Private Sub TxtEpsInt_TextChanged(sender As Object, e As EventArgs) Handles txtEpsInt.TextChanged
    vet.epsInt = AnitUtil.Val(AnitUtil.VirgPunto(txtEpsInt.Text))
  End Sub

  Private Sub TxtEpsEst_TextChanged(sender As Object, e As EventArgs) Handles txtEpsEst.TextChanged
    vet.epsEst = AnitUtil.Val(AnitUtil.VirgPunto(txtEpsEst.Text))
  End Sub

  Private Sub TxtTau_TextChanged(sender As Object, e As EventArgs) Handles txtTau.TextChanged
    vet.tau = AnitUtil.Val(AnitUtil.VirgPunto(txtTau.Text))
  End Sub

  Private Sub TxtRho_TextChanged(sender As Object, e As EventArgs) Handles txtRho.TextChanged
    vet.rho = AnitUtil.Val(AnitUtil.VirgPunto(txtRho.Text))
  End Sub

End Class
