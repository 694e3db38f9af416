Imports System.Data.Common
Imports it.anit.base
Imports it.anit.base.AnitIO
Imports it.anit.base.AnitGraf
Imports it.anit.base.AnitForm

Public Class FrmApriFin
    ''' <summary>Creates the window an archive row is opened into, and adds it to the project.</summary>
    Public CallNewFinestra As Func(Of ClsFinestra)
    Public CallAddFinestra As Action(Of ClsInvolucro)

    Private Sub FrmApriFin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carica()
    End Sub

    ''' <summary>
    ''' Reloads the list and disables both buttons until a row is ticked again.
    ''' </summary>
    Private Sub Carica()
        btnApriMany.Enabled = False
        btnElim.Enabled = False

        CaricaFinestre(grdFin, txtFiltro.Text)

    End Sub

    Private Sub BtnElim_Click(sender As Object, e As EventArgs) Handles btnElim.Click
        ' Only the Yes answer proceeds, since the box offers just Yes and No.
        If MsgBox("Eliminare gli elementi selezionati?", MsgBoxStyle.YesNo, "Elimina") <> vbNo Then
            For Each riga As DataGridViewRow In (From x As DataGridViewRow In grdFin.Rows.OfType(Of DataGridViewRow) Where CBool(x.Cells("colChk").Value))
                ' The record key is read from the row header cell; CInt throws if that header is
                ' empty or not numeric.
                Dim key As Integer = CInt(riga.HeaderCell.Value)
                Call New ClsFinestra(Prog.ClimaOra).Elimina(connUte, key)
            Next
            Carica()
        End If
    End Sub

    Private Sub BtnApriMany_Click(sender As Object, e As EventArgs) Handles btnApriMany.Click
        For Each riga As DataGridViewRow In (From x As DataGridViewRow In grdFin.Rows.OfType(Of DataGridViewRow) Where CBool(x.Cells("colChk").Value))
            Dim key As Integer = CInt(riga.HeaderCell.Value)
            Dim finestra As ClsFinestra = CallNewFinestra()
            finestra.Apri(connUte, key)
            CallAddFinestra(finestra.Clone)
        Next
        Close()
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        ColForm(Me, My.Resources.apollo, applCol)
    End Sub

    Private Sub ChkSel_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSel.CheckedChanged
        For Each row As DataGridViewRow In grdFin.Rows
            row.Cells("colChk").Value = ChkSel.Checked
        Next
        ' Stays disabled when the header box is ticked on an empty list.
        btnApriMany.Enabled = ChkSel.Checked AndAlso grdFin.Rows.OfType(Of DataGridViewRow)().Any()
        btnElim.Enabled = ChkSel.Checked AndAlso grdFin.Rows.OfType(Of DataGridViewRow)().Any()
    End Sub

    Private Sub GrdFin_CellFormatting(sender As Object, e As EventArgs) Handles grdFin.CellFormatting
        Dim grd As DataGridView = DirectCast(sender, DataGridView)
        DisegnaChkSelInGrd(ChkSel, grd, colApollo, 0)
    End Sub

    Private Sub GrdFin_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles grdFin.CurrentCellDirtyStateChanged, grdFin.CellContentClick
        ' Commits the checkbox edit at once, because a DataGridView keeps the new tick value
        ' pending until the cell is left, and the button checks below would otherwise read the old
        ' value. Mono raises no dirty-state change for a checkbox click: its content click commits too.
        If grdFin.CurrentCell.RowIndex >= 0 AndAlso grdFin.CurrentCell.ColumnIndex >= grdFin.Columns.IndexOf(grdFin.Columns("colChk")) AndAlso (grdFin.IsCurrentCellDirty OrElse TypeOf e Is DataGridViewCellEventArgs) Then
            If grdFin.CurrentCell.ColumnIndex = grdFin.Columns.IndexOf(grdFin.Columns("colChk")) Then
                grdFin.CommitEdit(DataGridViewDataErrorContexts.Commit)
                btnApriMany.Enabled = grdFin.Rows.Cast(Of DataGridViewRow)().Any(Function(x) Convert.ToBoolean(x.Cells("colChk").Value))
                btnElim.Enabled = grdFin.Rows.Cast(Of DataGridViewRow)().Any(Function(x) Convert.ToBoolean(x.Cells("colChk").Value))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke reloads the list, so both buttons are disabled again.
    ''' </summary>
    Private Sub TxtFiltro_TextChanged(sender As Object, e As EventArgs) Handles txtFiltro.TextChanged
        Carica()
    End Sub
End Class
