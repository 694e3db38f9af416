' A dialog lists the stored panels from the shared SQLite connection in the upper grid. Clicking a
' row loads that panel into the public parete field, shows its material layers in the lower grid
' and draws it. The Open button then ends the dialog with OK, so the caller can read the loaded
' parete. Each activation reloads the list, clears the layers and disables Open again.
Imports it.anit.base
Imports System.Data.SQLite

Public Class FrmApriPan
    Public parete As ClsPareteApollo

    Public Sub New()

        InitializeComponent()
        ColForm(Me, My.Resources.apollo, applCol)
    End Sub
    Private Sub FrmApriPan_Activated(sender As Object, e As EventArgs) Handles Me.Activated, Me.Shown

        Dim qry As SQLiteCommand
        Dim dtr As SQLiteDataReader
        Dim ordStr As String

        Const selStr As String = "SELECT * FROM pannelli " &
                                 "WHERE NOT(descr IS NULL OR descr='') " &
                                 "ORDER BY "

        'query
        ordStr = "ID"
        ' The list is sorted by ID first; if executing fails, the query is rerun ordered by IDfin,
        ' and whichever column worked is also read into the row headers below.
        qry = New SQLiteCommand(selStr & ordStr, connUte)
        Try
            dtr = qry.ExecuteReader
        Catch
            ordStr = "IDfin"
            qry.CommandText = selStr & ordStr
            dtr = qry.ExecuteReader
        End Try

        ' The reader and its command are released on an error too, so the shared connection is
        ' left free.
        Try
            With grdPar

                'aggiorno le dimensioni e metto in griglia
                .Rows.Clear()
                btnApri.Enabled = False
                Do While dtr.Read

                    .Rows.Add()
                    ' The row header holds the panel key that the click handler turns back into an
                    ' Integer to open the panel.
                    .Rows(.RowCount - 1).HeaderCell.Value = dtr.Item(ordStr).ToString
                    .Rows(.RowCount - 1).Cells(0).Value = dtr.Item("descr").ToString
                    .Rows(.RowCount - 1).Cells(1).Value = CDbl(dtr.Item("spess"))
                    .Rows(.RowCount - 1).Cells(2).Value = CDbl(dtr.Item("massaSup"))
                    .Rows(.RowCount - 1).Cells(3).Value = CDbl(dtr.Item("U"))

                Loop

                .CurrentCell = Nothing
                .ClearSelection()
            End With
        Finally
            dtr.Close()
            qry.Dispose()
        End Try

        ' After a reload no panel is selected, so the old layers are cleared to match the disabled
        ' Open button.
        grdMat.Rows.Clear()

    End Sub

    Private Sub GrdPar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPar.CellClick

        'cambio parete visualizzata
        If e.RowIndex >= 0 Then

            Dim idx As Integer = CInt(grdPar.Rows(e.RowIndex).HeaderCell.Value)

            'caricamento all'oggetto parete 
            parete = New ClsPareteApollo
            ' A new object is built on every click, so parete always holds the last row clicked.
            parete.Apri(connUte, "pannelli", "pannelliMat", idx, 0, "")

            'visualizzo i dati caricati
            With grdMat
                .Rows.Clear()
                For i = 0 To parete.materiali.Count - 1

                    .Rows.Add()

                    .Rows(i).HeaderCell.Value = (i + 1).ToString
                    .Rows(i).Cells(0).Value = parete.materiali(i).cat
                    .Rows(i).Cells(1).Value = parete.materiali(i).Descr
                    .Rows(i).Cells(2).Value = parete.materiali(i).Spess
                    ' The column shows Rho times Spess, and the next column shows Spess divided by
                    ' Lambda; for example, 1800 × 0.25 = 450 and 0.25 / 0.5 = 0.5.
                    .Rows(i).Cells(3).Value = parete.materiali(i).Rho * parete.materiali(i).Spess
                    .Rows(i).Cells(4).Value = parete.materiali(i).Spess / parete.materiali(i).Lambda

                Next

                .CurrentCell = Nothing
            End With

            'grafico
            With parete
                .Grafico(picGraf, 10, 20, 10, 20, 1, "", 0, 0, 100)
                ' Open is enabled only here, after a successful load, so OK follows a row click.
                btnApri.Enabled = True
            End With

        End If

    End Sub

    Private Sub BtnApri_Click(sender As Object, e As EventArgs) Handles btnApri.Click
        Close()
        DialogResult = DialogResult.OK
    End Sub

End Class
