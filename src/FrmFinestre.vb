' Shows the project's windows (Prog.Finestre) as rows in a grid and as child nodes under
' "ndFinestre" in the main form's tree. Adding, duplicating, deleting and moving all change the
' list first and then update the grid and the tree. Grid rows and tree nodes are kept at the same
' positions as the list, because every action finds its window by list index. The grid is rebuilt
' from the list whenever the form is activated. Click handlers read a row's header value and
' subtract one to get that index.
Imports it.anit.base

Public Class FrmFinestre
    Public Sub New()
        InitializeComponent()
        modCom.Inizializza(Me)
    End Sub

    Private Sub BtnAgg_Click(sender As Object, e As EventArgs) Handles btnAgg.Click
        ' Any result except Cancel adds the window. A BOpa value of 0, 1 or 2 sets a default
        ' description, and any other value keeps the description the dialog left.
        If frmNuovaFin.ShowDialog() <> DialogResult.Cancel Then
            With frmNuovaFin.fin
                Select Case .BOpa
                    Case 0
                        .Descr = "Nuovo serramento"
                    Case 1
                        .Descr = "Nuovo serramento con pannello opaco"
                    Case 2
                        .Descr = "Nuova chiusura opaca"
                End Select
                Aggiungi(frmNuovaFin.fin)
            End With
        End If
    End Sub

    Public Sub Aggiungi(fin As ClsFinestraApollo)
        '**Routine per l'aggiunta di un serramento
        fin.Descr = AnitStringhe.GetUniqueName(Prog.Finestre, fin.Descr)
        Prog.Finestre.Add(fin)

        ' Grid errors are swallowed so the tree node below is still added and the tree stays in
        ' step with the list.
        Try
            grdFinestre.Rows.Add()
            ' Count - 1 is the list index of the window just added.
            fin.ScriviRiga(grdFinestre, Prog.Finestre.Count - 1)
        Catch
        End Try
        ' The node is appended at the end, matching the window's position at the end of the list.
        FrmMainApollo.TrvProg.Nodes(0).Nodes("ndFinestre").Nodes.Add(New TreeNode() With {.Text = fin.Descr})
        FrmMainApollo.ScriviNodo(Prog.Finestre.Count - 1)
    End Sub
    Private Sub FrmFinestre_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        '**Carica Grigliato
        Carica()
    End Sub

    Private Sub Carica()
        '**Caricamento griglia serramenti
        grdFinestre.Rows.Clear()

        If Prog.Finestre.Any Then
            Cursor.Current = Cursors.WaitCursor
            ' All rows are created at once, and each window then fills the row at its own list
            ' index.
            grdFinestre.Rows.Add(Prog.Finestre.Count)
            For Each fin In Prog.Finestre
                fin.ScriviRiga(grdFinestre, Prog.Finestre.IndexOf(fin))
            Next
            ' With no current cell, Sposta does nothing until the user selects a row.
            grdFinestre.CurrentCell = Nothing
            Cursor.Current = Cursors.Default
        End If

    End Sub

    Private Sub GrdFinestre_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles grdFinestre.RowsAdded
        ' Mono draws no NullValue in button cells: the new rows get the button texts as values.
        For r As Integer = e.RowIndex To e.RowIndex + e.RowCount - 1
            ' Columns 6 to 9 are the four action columns handled in GrdFinestre_CellClick.
            For c As Integer = 6 To 9
                grdFinestre.Rows(r).Cells(c).Value = grdFinestre.Columns(c).DefaultCellStyle.NullValue
            Next
        Next
    End Sub

    Private Sub GrdFinestre_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdFinestre.CellClick
        '**Gestione eventi click sulle celle della tabella
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 6 Then
            ' For example, a header value of "3" gives list index 2.
            Dim Index As Integer = CInt(grdFinestre.Rows(e.RowIndex).HeaderCell.Value) - 1
            Select Case e.ColumnIndex
                Case 6
                    '**Modifica
                    FrmMainApollo.TrvProg.SelectedNode = FrmMainApollo.TrvProg.Nodes(0).Nodes("ndFinestre").Nodes(Index)
                    FrmMainApollo.TrvProg.SelectedNode.ExpandAll()
                Case 7
                    Duplica(Index)
                Case 8
                    Elimina(Index)
                Case 9
                    Salva(Index)
            End Select
        End If
    End Sub

    Public Sub Duplica(ID As Integer)
        '**Aggiunte copia di un serramento presente nella lista
        Aggiungi(Prog.Finestre(ID).Clone)
    End Sub

    Public Sub Elimina(ID As Integer)
        '**Elimina serramento dalla lista
        If MessageBox.Show($"Eliminare il serramento '{Prog.Finestre(ID).Descr}'?",
                           "Elimina", MessageBoxButtons.YesNo, MessageBoxIcon.Question) =
                DialogResult.Yes Then
            ' After the removal, later windows shift down by one. Carica rebuilds the grid so the
            ' rows match, and the tree node at the same index is removed.
            Prog.Finestre.RemoveAt(ID)
            Carica()
            FrmMainApollo.TrvProg.Nodes(0).Nodes("ndFinestre").Nodes.RemoveAt(ID)
            FrmMainApollo.TrvProg.SelectedNode = FrmMainApollo.TrvProg.Nodes(0).Nodes("ndFinestre")
        End If
    End Sub

    Public Sub Salva(ID As Integer)
        '**Salvataggio involucro in archivio
        Dim ris As AnitIO.Salva = AnitIO.Salva.Locale
        Prog.Finestre(ID).Salva(AnitIO.connUte, ris)
        If ris > 0 Then MessageBox.Show("Salvataggio completato")
    End Sub

    Private Sub BtnArch_Click(sender As Object, e As EventArgs) Handles btnArch.Click
        '**Inserimento di un involucro provenente da archivio
        Using frm As New FrmApriFin
            frm.btnApriMany.Visible = True
            ' The archive form creates windows with the project's Clima and hands each chosen one
            ' to Aggiungi, so names, grid and tree are handled as for a new window.
            frm.CallNewFinestra = Function() New ClsFinestraApollo(Prog.Clima)
            frm.CallAddFinestra = Sub(fin As ClsInvolucro) Aggiungi(fin)
            If frm.ShowDialog() = DialogResult.OK Then Carica()
        End Using
    End Sub

    Private Sub BtnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        SalvaArch()
    End Sub

    Private Sub BtnSu_Click(sender As Object, e As EventArgs) Handles btnSu.Click
        Sposta(-1)
    End Sub

    Private Sub BtnGiu_Click(sender As Object, e As EventArgs) Handles btnGiu.Click
        Sposta(1)
    End Sub

    Private Sub Sposta(delta As Integer)
        'sposta un involucro nella lista usando il delta (1=giù; -1=su)

        If Prog.Finestre.Any AndAlso grdFinestre.CurrentCell IsNot Nothing Then
            Dim Index As Integer = CInt(grdFinestre.Rows(grdFinestre.CurrentCell.RowIndex).HeaderCell.Value) - 1
            Dim NewInd As Integer = Index + delta
            ' Moving the first row up or the last row down fails this check and does nothing.
            If NewInd >= 0 AndAlso NewInd <= Prog.Finestre.Count - 1 Then

                Dim fin1 As ClsFinestraApollo = Prog.Finestre(Index)
                Dim fin2 As ClsFinestraApollo = Prog.Finestre(NewInd)
                Dim Ind1 As Integer = Prog.Finestre.IndexOf(fin1)
                Dim Ind2 As Integer = Prog.Finestre.IndexOf(fin2)
                ' Swap the two windows in the list, then rewrite both grid rows at their new
                ' indices.
                Prog.Finestre(Ind1) = fin2
                Prog.Finestre(Ind2) = fin1
                fin1.ScriviRiga(grdFinestre, NewInd)
                fin2.ScriviRiga(grdFinestre, Index)

                '**Modifica alberatura
                With FrmMainApollo.TrvProg
                    Dim nodes As TreeNodeCollection = .Nodes(0).Nodes("ndFinestre").Nodes
                    .BeginUpdate()
                    Dim IndMag As Integer = Math.Max(Index, NewInd)
                    Dim IndMin As Integer = Math.Min(Index, NewInd)
                    Dim NodoMag As TreeNode = nodes(IndMag)
                    Dim NodoMin As TreeNode = nodes(IndMin)
                    ' The larger index is removed first so the smaller index still points at the
                    ' right node. For example, with Index 2 and NewInd 3, node 3 is removed, then
                    ' node 2. Node 3 is inserted at 2 and node 2 at 3.
                    nodes.RemoveAt(IndMag)
                    nodes.RemoveAt(IndMin)
                    nodes.Insert(IndMin, NodoMag)
                    nodes.Insert(IndMag, NodoMin)
                    .EndUpdate()
                End With

                ' The selection follows the moved window, so repeated clicks keep moving the same
                ' one.
                grdFinestre.CurrentCell = grdFinestre.Rows(NewInd).Cells(0)

            End If
        End If
    End Sub

End Class
