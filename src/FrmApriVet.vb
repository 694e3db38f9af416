' Lists stored glazing entries from the finTrasp table in one grid and shows the layer stack of
' the clicked entry in a second grid. Each time the form is activated or shown, the list is
' rebuilt, the layer grid is cleared and the open button is disabled. Clicking a row loads that
' entry into the public trasp field through ClsTrasp, fills the layer grid and enables the button.
' The button closes the form with DialogResult OK, leaving trasp holding the last clicked entry.
Imports System.Data.SQLite
Imports it.anit.base
Imports it.anit.base.AnitIO
Imports it.anit.base.AnitEnv

Public Class FrmApriVet

    Public trasp As ClsTrasp

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Prog.ColForm(Me)
    End Sub

    Private Sub FrmApriVet_Activated(sender As Object, e As EventArgs) Handles Me.Activated, Me.Shown

        Dim ChId = "ID" 'nome chiave
        ' Keeps one row per distinct non-empty descr, the one with the lowest key, so entries with
        ' IDs 3 and 7 that share a description show only as 3.
        Dim sqlStr As String =
            $"SELECT * FROM finTrasp WHERE {ChId} IN " & 'seleziona fin che esistono
            $"(SELECT MIN({ChId}) FROM finTrasp WHERE NOT(descr IS NULL OR descr='') GROUP BY descr) " & 'con valori univoci
            $"ORDER BY {ChId}" 'ordinati per ID
        Dim sqlcmd As New SQLiteCommand(sqlStr, connUte)

        Dim sqlRD As SQLiteDataReader
        Try
            sqlRD = sqlcmd.ExecuteReader()
        Catch ex As Exception
            ' A missing table ends the handler before the grids are touched.
            If ex.Message Like "*no such table*" Then 'tabella inesistente
                Exit Sub
            End If
            'prova compatibilita min ver precedente
            ChId = "IDfin" 'vecchio nome chiave
            sqlStr = $"SELECT * FROM finTrasp WHERE {ChId} IN " &
                $"(SELECT MIN({ChId}) FROM finTrasp WHERE NOT(descr IS NULL OR descr='') GROUP BY descr) " &
                $"ORDER BY {ChId}"
            sqlcmd.CommandText = sqlStr
            sqlRD = sqlcmd.ExecuteReader()
        End Try

        With grdSupVet
            'pulizia preventiva
            grdSupVet.Rows.Clear()
            ' Only a row click turns the button back on, so the form cannot be confirmed without a
            ' fresh selection.
            btnApri.Enabled = False
            While sqlRD.Read
                .Rows.Add()
                ' The key is kept in the row header, where the cell-click handler reads it back as
                ' the ID to open.
                .Rows(.RowCount - 1).HeaderCell.Value = sqlRD(ChId).ToString 'ID
                .Rows(.RowCount - 1).Cells(0).Value = sqlRD("descr") 'descr
                .Rows(.RowCount - 1).Cells(1).Value = sqlRD("nrVetri") 'Nr
                .Rows(.RowCount - 1).Cells(2).Value = CDbl(sqlRD("Ug")) 'Ug
                .Rows(.RowCount - 1).Cells(3).Value = CDbl(sqlRD("g")) 'g_gl,n
            End While
            .CurrentCell = Nothing
            .ClearSelection()
        End With
        sqlRD.Close() 'chiude reader
        'pulizia preventiva
        grdSerr.Rows.Clear()

    End Sub

    Private Sub GrdSupVet_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdSupVet.CellClick
        ' Clicks on the column header give RowIndex -1 and are ignored.
        If e.RowIndex >= 0 Then
            Dim idVet As Integer = grdSupVet.Rows(e.RowIndex).HeaderCell.Value
            trasp = New ClsTrasp() 'nuova classe di trasparenti
            trasp.Apri(connUte, idVet) 'apre trasparente

            'aggiorna grid stratigrafia

            With grdSerr
                If .ColumnCount = 0 Then Exit Sub
                'pulizia preventiva
                .Rows.Clear()
                'aggiunge righe 
                .Rows.Add(2 * trasp.NrVetri + 1)
                'superficie aria esterna
                .Rows(0).HeaderCell.Value = "Superficie esterna"
                .Rows(0).Cells(1).Value = trasp.Rse
                .Rows(0).Cells(1).Style.Format = "F2"
                'strati vetro
                For i = 1 To trasp.NrVetri
                    .Rows(2 * i - 1).HeaderCell.Value = trasp.Vetro(i).Descr
                    .Rows(2 * i - 1).Cells(0).Value = 1000 * trasp.Vetro(i).Spess
                    ' Pane resistance is thickness over conductivity, so Spess 0.004 with Lambda
                    ' 1.0 gives 0.004.
                    .Rows(2 * i - 1).Cells(1).Value = (trasp.Vetro(i).Spess / trasp.Vetro(i).Lambda)
                    .Rows(2 * i - 1).Cells(2).Value = trasp.Vetro(i).tau
                    .Rows(2 * i - 1).Cells(3).Value = trasp.Vetro(i).rho
                    .Rows(2 * i - 1).Cells(4).Value = trasp.Vetro(i).Lambda
                    .Rows(2 * i - 1).Cells(5).Value = trasp.Vetro(i).epsInt
                    .Rows(2 * i - 1).Cells(6).Value = trasp.Vetro(i).epsEst

                Next
                'interstizi gas
                For i = 1 To trasp.NrVetri - 1
                    .Rows(2 * i).HeaderCell.Value = trasp.IntGas(i).Descr
                    .Rows(2 * i).Cells(0).Value = 1000 * trasp.IntGas(i).Spess
                    .Rows(2 * i).Cells(1).Value = (trasp.IntGas(i).R)
                Next
                .Rows(2 * trasp.NrVetri).HeaderCell.Value = "Superficie interna"
                .Rows(2 * trasp.NrVetri).Cells(1).Value = trasp.Rsi
                .Rows(2 * trasp.NrVetri).Cells(1).Style.Format = "F2"

                .CurrentCell = Nothing
            End With

            btnApri.Enabled = True
        End If
    End Sub

    Private Sub BtnApri_Click(sender As Object, e As EventArgs) Handles btnApri.Click
        ' Setting DialogResult lets a modal caller see OK once the form closes.
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
