''' <summary>
''' Lists the project's windows (Prog.Finestre) in a grid, rebuilt each time the form is activated,
''' with column 6 holding each window's bRel flag. Row i always stands for Prog.Finestre(i), so
''' edits in column 6 write back by row index, and chkSel sets that column for every row at once.
''' The report button closes this form and opens a modal report built from Prog.CreaDoc.
''' </summary>
Public Class FrmRel
    Public finestra As New ClsFinestraApollo(Prog.Clima)

    Public Sub New()
        InitializeComponent()
        modCom.Inizializza(Me)
    End Sub

    Private Sub FrmRel_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Dim rows = grdFinestre.Rows
        ' The grid is rebuilt from scratch on each activation, so it shows changes made elsewhere
        ' to the window list.
        rows.Clear()
        If Prog.Finestre.Any Then
            rows.Add(Prog.Finestre.Count)
            For i = 0 To Prog.Finestre.Count - 1
                Dim finestra = Prog.Finestre(i)
                rows(i).HeaderCell.Value = (i + 1).ToString
                rows(i).Cells(0).Value = finestra.Descr
                rows(i).Cells(1).Value = finestra.TipoDescr
                rows(i).Cells(2).Value = finestra.U
                rows(i).Cells(3).Value = finestra.Area
                rows(i).Cells(4).Value = finestra.Ggln
                rows(i).Cells(5).Value = finestra.GglSh
                ' Setting a cell value in code also raises CellValueChanged, which writes the same
                ' value back to bRel.
                rows(i).Cells(6).Value = finestra.bRel
            Next
            rows = Nothing
            grdFinestre.CurrentCell = Nothing
        End If
    End Sub
    Private Sub BtnRel_Click(sender As Object, e As EventArgs) Handles btnRel.Click
        Cursor.Current = Cursors.WaitCursor
        Me.Close()
        Using frm As New it.anit.base.FrmRtfRep(it.anit.base.AnitGraf.colApollo)
            frm.Text = "Relazione di progetto"
            frm.doc = Prog.CreaDoc
            ' The callback clears the selection in the main form's project tree.
            frm.CallChiudi = Sub() Apollo.FrmMainApollo.TrvProg.SelectedNode = Nothing
            frm.ShowDialog()
        End Using
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub GrdFinestre_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles grdFinestre.CellValueChanged
        ' RowIndex is -1 for header cells, so these are skipped, and columns 0 to 5 never write
        ' back.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 6 Then
            Prog.Finestre(e.RowIndex).bRel = Convert.ToBoolean(grdFinestre.Rows(e.RowIndex).Cells(6).Value)
        End If
    End Sub

    Private Sub ChkSel_CheckedChanged(sender As Object, e As EventArgs) Handles chkSel.CheckedChanged
        For Each mrow In grdFinestre.Rows.Cast(Of DataGridViewRow)
            ' Each assignment raises CellValueChanged, so every window's bRel ends up equal to
            ' chkSel.Checked.
            mrow.Cells(6).Value = chkSel.Checked
        Next
        grdFinestre.CurrentCell = Nothing
    End Sub


    Private Sub GrdFinestre_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles grdFinestre.ColumnWidthChanged
        ' This is called again after each column resize and once in Shown.
        Call it.anit.base.AnitForm.DisegnaChkSelInGrd(chkSel, grdFinestre, 0)
    End Sub

    Private Sub FrmRel_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Call it.anit.base.AnitForm.DisegnaChkSelInGrd(chkSel, grdFinestre, 0)
    End Sub
End Class
