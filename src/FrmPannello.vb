' Windows Forms editor for a layered panel: the user picks a material category, a data source and
' a material from a paged grid, then inserts, replaces, duplicates, deletes or reorders layers in
' finestra.Pann.materiali. Library materials come from the Access connection AnitIO.conn, while
' user and company materials come from the SQLite connection AnitIO.connUte and may expand into
' several layers. Every edit ends in AggiornaDati, which recalculates the panel, rebuilds
' GrdStrati with an outer-surface row first and an inner-surface row last, fills the results grid
' and redraws the graph. Because of those two surface rows, grid row n shows materiali(n-1), and
' the spinner UpdNr holds 1-based layer positions. The fields cat, provDato, azienda, IDmat and
' iIni are set by the category, source, company and material selections, in that order, and all
' material loading reads them.
Imports it.anit.base

Partial Public Class FrmPannello
    Inherits Form
    ''' <summary>
    ''' The panel being edited is finestra.Pann; every layer change below goes through
    ''' finestra.Pann.materiali, and the New and Open buttons replace Pann as a whole.
    ''' </summary>
    Public finestra As New ClsFinestraApollo(Prog.ClimaOra)

    ''' <summary>
    ''' Category code: the first three characters of the cboCat item, which the constructor builds
    ''' as "code - description"; every material query filters on it, and "INA" gets its own
    ''' handling.
    ''' </summary>
    Private cat As String
    ''' <summary>
    ''' Tag of the checked source radio button: "ute" and "azienda" send lookups to the SQLite
    ''' connection, and any other value is used as the norma filter on the Access table.
    ''' </summary>
    Private provDato As String
    ''' <summary>
    ''' Selected company name; reset to "" whenever the source changes and set only from cboAziende.
    ''' </summary>
    Private azienda As String = ""
    Private bUte As Byte
    ''' <summary>
    ''' ID of the material clicked in grdMat; 0 means nothing is picked, which GetMateriali rejects.
    ''' </summary>
    Private IDmat As Integer
    Private bLoading As Boolean = True
    ''' <summary>
    ''' Offset of the first record shown in grdMat; moved in steps of nRec (50) by the paging
    ''' buttons and reset to 0 on each new selection.
    ''' </summary>
    Private iIni As Integer
    Private nRec As Integer = 50

    Private Sub CboCat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCat.SelectedIndexChanged

        If cboCat.SelectedIndex >= 0 Then

            ' A new category invalidates the previous material choice, so IDmat is cleared first.
            IDmat = 0

            ' Every source control starts disabled and is enabled again below only if a database
            ' holds data for this category.
            For Each ctrl As Control In grpDati.Controls
                ctrl.Enabled = False
            Next

            ' Enabled again after the blanket disable so the company list can be used once a
            ' company source is chosen.
            cboAziende.Enabled = True

            cat = cboCat.SelectedItem.ToString.Substring(0, 3)

            Dim cmd As New OleDb.OleDbCommand("SELECT DISTINCT norma FROM materiali WHERE cat=?", AnitIO.conn)
            cmd.Parameters.AddWithValue("cat", cat)
            Dim reader As OleDb.OleDbDataReader

            reader = cmd.ExecuteReader

            ' Each distinct norma enables the first control whose Tag matches it; controls with no
            ' matching norma stay disabled.
            Do While reader.Read
                For Each ctrl As Control In grpDati.Controls
                    If ctrl.Tag.ToString = reader.Item("norma").ToString Then
                        ctrl.Enabled = True
                        Exit For
                    End If
                Next
            Loop

            reader.Close()

            cboAziende.Visible = False
            cboAziende.Items.Clear()

            ' Second pass on the SQLite data: rows with an empty or "UTE" company enable the
            ' user-source radio, and any other company enables the company radio and is listed in
            ' cboAziende.
            Dim cmd3 As New SQLite.SQLiteCommand(AnitIO.connUte)
            Dim reader3 As SQLite.SQLiteDataReader
            Try
                cmd3.CommandText = "SELECT DISTINCT azienda FROM materiali WHERE cat=@cat ORDER BY azienda"
                cmd3.Parameters.AddWithValue("@cat", cat)
                reader3 = cmd3.ExecuteReader

                Do While reader3.Read
                    If reader3.Item("azienda").ToString = "" Or reader3.Item("azienda").ToString = "UTE" Then
                        rbtDatoUte.Enabled = True
                    Else
                        rbtDatoAz.Enabled = True
                        cboAziende.Items.Add(reader3.Item("azienda"))
                    End If
                Loop

                reader3.Close()

            Catch ex As Exception
                ' If the SQLite query throws, the user-source radio is still enabled.
                rbtDatoUte.Enabled = True
            End Try

            ' For "INA" the 6946 source is forced on; checking it runs RbtDato_CheckedChanged,
            ' which sets provDato and reloads the grid.
            If cat = "INA" Then rbtDato6946.Checked = True

            ' A radio still checked from the previous category but now disabled is unchecked and
            ' provDato cleared, so provDato never names a source the new category lacks.
            For Each rbt In grpDati.Controls.OfType(Of RadioButton).Where(Function(x) Not x.Enabled And x.Checked)
                rbt.Checked = False
                provDato = ""
            Next

            ' With a company source still active the grid waits for a company choice, except when
            ' only one company exists: it is selected automatically and loads through
            ' CboAziende_SelectedIndexChanged. Other sources reload the first page directly.
            If provDato = "azienda" Then
                cboAziende.Visible = True
                If cboAziende.Items.Count = 1 Then
                    cboAziende.SelectedIndex = 0
                End If
            Else
                iIni = 0
                AnitForm.CaricaMat(grdMat, lblNrElem, btnSucc, cat, azienda, provDato, iIni, nRec, 0)
            End If

        End If
    End Sub

    Private Sub TxtSpess_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSpess.KeyPress
        ' permette solo l'inserimento di valori reali
        e.KeyChar = AnitUtil.Reali(e.KeyChar)
    End Sub

    Private Sub GrdMat_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdMat.CellClick
        Dim reader As IDataReader

        ' Clicks on the column header row (RowIndex -1) are ignored.
        If Not (e.RowIndex < 0) Then

            ' IDmat carica l'ID numerico databese dal key value
            IDmat = grdMat.Rows(e.RowIndex).HeaderCell.Value

            ' User and company records are looked up in SQLite with the extra condition nr<1; if
            ' that query throws, it is retried without the nr condition. Only spess is read, to
            ' prefill the thickness box.
            If provDato = "ute" Or provDato = "azienda" Then

                Dim cmdUte As New SQLite.SQLiteCommand
                cmdUte.CommandText = "SELECT * FROM materiali WHERE cat=@cat AND ID=@id AND nr<1"
                cmdUte.Parameters.AddWithValue("@cat", cat)
                cmdUte.Parameters.AddWithValue("@id", IDmat)
                cmdUte.Connection = AnitIO.connUte
                Try
                    reader = cmdUte.ExecuteReader
                Catch
                    cmdUte.CommandText = "SELECT * FROM materiali WHERE cat=@cat AND ID=@id"
                    reader = cmdUte.ExecuteReader
                End Try
                reader.Read()
                txtSpess.Text = reader.Item("spess").ToString
                reader.Close()

            Else

                Dim cmd As New OleDb.OleDbCommand
                ' Library records are matched on category, norma (from provDato) and ID together.
                cmd.CommandText = "SELECT * FROM materiali WHERE cat=? AND norma=? AND ID=?"
                cmd.Parameters.AddWithValue("cat", cat)
                cmd.Parameters.AddWithValue("norma", provDato)
                cmd.Parameters.AddWithValue("ID", IDmat)
                cmd.Connection = AnitIO.conn
                reader = cmd.ExecuteReader

                reader.Read()
                txtSpess.Text = reader.Item("spess").ToString
                reader.Close()

            End If
        End If
    End Sub

    Private Function GetMateriali() As List(Of ClsMateriale)
        Dim mtrl As New List(Of ClsMateriale)

        ' Checks run in order (material picked, non-zero thickness, position at least 1), and the
        ' first failure returns Nothing so callers do nothing; Val gives 0 for empty or
        ' non-numeric text, which trips the thickness check.
        If IDmat = 0 Then
            MsgBox("Selezionare il materiale")
            Return Nothing
        ElseIf Val(AnitUtil.VirgPunto(txtSpess.Text)) = 0 Then
            MsgBox("Inserire spessore")
            txtSpess.Focus()
            Return Nothing
        ElseIf CInt(UpdNr.Value) < 1 Then
            MsgBox("Inserire posizione")
            UpdNr.Focus()
            Return Nothing
        End If

        If provDato = "ute" Or provDato = "azienda" Then

            ' For this one company value an information notice about low-emissivity cavities is
            ' shown; loading goes on regardless.
            If azienda = "OVER-ALL" Then
                MessageBox.Show("- La soluzione di isolamento termico selezionata presuppone la presenza di intercapedini racchiuse tra superfici basso emissive." &
                                vbCrLf & "Il valore di resistenza termica dell'intercapedine dipende dall'emissività delle superfici, dallo spessore dell'intercapedine e dalla direzione di flusso. Alterare queste informazioni comporta una variazione della resistenza termica." &
                                vbCrLf & "- Il materiale isolante 'core' non deve subire modifiche allo spessore previsto in fase di progettazione." &
                                vbCrLf & "Per la corretta posa in opera del sistema selezionato fare sempre riferimento alle schede tecniche/di posa in opera fornite dall'azienda.",
                                "Materiale riflettente",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' materiale per cui provenienza utente (database SQLite)

            Dim cmdUte As New SQLite.SQLiteCommand(
                                                   "SELECT * FROM materiali WHERE ID=@id ORDER BY nr",
                                                   AnitIO.connUte)
            ' Every record sharing the ID, ordered by nr, becomes one layer, so a single user or
            ' company material can expand into several layers.
            cmdUte.Parameters.AddWithValue("@id", IDmat)
            Dim readerUte As SQLite.SQLiteDataReader = cmdUte.ExecuteReader

            Do While readerUte.Read
                Dim newMateriale As New ClsMateriale()
                newMateriale.Apri(readerUte)
                ' CarDina is loaded from the same connection with the ID and this record's nr.
                newMateriale.CarDina.Apri(AnitIO.connUte, IDmat, 0, readerUte("nr"))
                newMateriale.bUte = 1
                ' A stored thickness of zero is replaced with the thickness typed in the form.
                If newMateriale.Spess = 0 Then
                    newMateriale.Spess = Val(AnitUtil.VirgPunto(txtSpess.Text))
                End If
                mtrl.Add(newMateriale)
            Loop
            readerUte.Close()
        Else

            ' materiale per cui provenienza bibliografica (database Access)

            Dim cmd As New OleDb.OleDbCommand(
                                              "SELECT * FROM materiali WHERE cat=? AND norma=? AND ID=?",
                                              AnitIO.conn)
            cmd.Parameters.AddWithValue("cat", cat)
            cmd.Parameters.AddWithValue("norma", provDato)
            cmd.Parameters.AddWithValue("ID", IDmat)
            Dim reader As OleDb.OleDbDataReader

            reader = cmd.ExecuteReader
            ' The library branch reads only the first matching row, giving a one-element list.
            reader.Read()
            Dim newMateriale As New ClsMateriale()
            newMateriale.Apri(reader)
            newMateriale.bUte = 0
            mtrl.Add(newMateriale)
            reader.Close()
        End If

        Return mtrl
    End Function

    Private Sub InserisciMateriali(sender As Object, e As EventArgs) Handles btnInserisci.Click
        Dim mtrl As List(Of ClsMateriale) = GetMateriali()
        If mtrl IsNot Nothing Then
            ' The spinner value is the 1-based insert position.
            AggiungiMateriali(CInt(UpdNr.Value), mtrl)
            AggiornaDati()
        End If
    End Sub

    ''' <summary>
    ''' Inserts the materials at 1-based position nr of finestra.Pann.materiali; positions past the
    ''' end append.
    ''' </summary>
    Private Sub AggiungiMateriali(nr As Integer, mtrl As List(Of ClsMateriale))

        If mtrl.Count = 1 Then

            ' A single material always takes the thickness typed in the form, even if the database
            ' gave one, and "INA" layers copy the panel orientation.
            mtrl.First.Spess = Val(AnitUtil.VirgPunto(txtSpess.Text))
            If mtrl.First.cat = "INA" Then
                mtrl.First.Orient = finestra.Pann.Orient
            End If

            ' Beyond the end it appends; otherwise it inserts before the current occupant. With 4
            ' layers and nr=2 the new layer goes to index 1, and the old second layer becomes
            ' third.
            If nr > finestra.Pann.materiali.Count Then
                finestra.Pann.materiali.Add(mtrl.First)
            Else
                finestra.Pann.materiali.Insert(nr - 1, mtrl.First)
            End If

        Else
            ' With several records the loop starts at index 1, so element 0 is not inserted; the
            ' rest fill consecutive positions from nr. With nr=1 over 5 layers they go to indexes
            ' 0 and 1; with nr=3 over 2 layers both are appended.
            For i = 1 To mtrl.Count - 1

                If mtrl(i).cat = "INA" Then
                    mtrl(i).Orient = finestra.Pann.Orient
                End If

                If nr + i - 1 > finestra.Pann.materiali.Count Then
                    finestra.Pann.materiali.Add(mtrl(i))
                Else
                    finestra.Pann.materiali.Insert(nr - 2 + i, mtrl(i))
                End If
            Next
        End If
    End Sub

    Private Sub SostituisciMateriali(sender As Object, e As EventArgs) Handles btnSostituisci.Click
        Dim mtrl As List(Of ClsMateriale) = GetMateriali()
        If mtrl IsNot Nothing Then


            ' Surface rows are excluded, and descending header order removes higher indexes first
            ' so lower ones stay valid; header values equal row indexes because ScriviRiga writes
            ' them that way.
            Dim selRows = GrdStrati.SelectedRows.OfType(Of DataGridViewRow).Except({GrdStrati.Rows(0), GrdStrati.Rows(GrdStrati.Rows.Count - 1)}).ToList
            selRows.Sort(Function(r1, r2) CInt(r2.HeaderCell.Value).CompareTo(CInt(r1.HeaderCell.Value)))

            If Not selRows.Any Then
                MsgBox("Selezionare almeno uno strato da sostituire")
                Exit Sub
            End If

            For Each row As DataGridViewRow In selRows
                ' Grid row k holds materiali(k-1) because of the outer-surface row above the
                ' layers.
                finestra.Pann.materiali.RemoveAt(row.Index - 1)
            Next

            ' The new layers go to the spinner position, not where the removed ones were.
            AggiungiMateriali(CInt(UpdNr.Value), mtrl)

            AggiornaDati()
        End If
    End Sub
    Private Sub DuplicaStrato(sender As Object, e As EventArgs) Handles btnDuplica.Click
        Dim selRows = GrdStrati.SelectedRows.OfType(Of DataGridViewRow).Except({GrdStrati.Rows(0), GrdStrati.Rows(GrdStrati.Rows.Count - 1)}).ToList
        ' Ascending order appends clones in the order of the selected layers, and appending never
        ' shifts existing indexes, so the row-to-layer mapping holds inside the loop.
        selRows.Sort(Function(r1, r2) CInt(r1.HeaderCell.Value).CompareTo(CInt(r2.HeaderCell.Value)))
        If Not selRows.Any Then
            MsgBox("Selezionare almeno uno strato da duplicare")
            Exit Sub
        End If
        For Each row In selRows
            finestra.Pann.materiali.Add(finestra.Pann.materiali(row.Index - 1).Clone())
        Next

        AggiornaDati()
        ' AggiornaDati leaves the spinner at Count+1, so it is moved back to the last clone.
        UpdNr.Value = finestra.Pann.materiali.Count
    End Sub
    Private Sub EliminaStrato(sender As Object, e As EventArgs) Handles btnElimina.Click

        ' considera solo gli strati impostati in modificabili (selezionabili)

        Dim selRows = GrdStrati.SelectedRows.OfType(Of DataGridViewRow).Except({GrdStrati.Rows(0), GrdStrati.Rows(GrdStrati.Rows.Count - 1)}).ToList
        ' Descending order for the same reason as in SostituisciMateriali: removals must not shift
        ' rows still to be removed.
        selRows.Sort(Function(r1, r2) CInt(r2.HeaderCell.Value).CompareTo(CInt(r1.HeaderCell.Value)))

        If Not selRows.Any Then
            MsgBox("Selezionare almeno uno strato da eliminare")
            Exit Sub
        End If

        Dim res As MsgBoxResult
        ' A single layer is named by its description in the prompt; several get a general
        ' question.
        If selRows.Count = 1 Then
            res = MsgBox(
                    String.Format("Eliminare '{0}'?", finestra.Pann.materiali(selRows.First.Index - 1).Descr),
                    MsgBoxStyle.YesNo)
        Else
            res = MsgBox("Eliminare gli strati selezionati?", MsgBoxStyle.YesNo)
        End If

        If res = MsgBoxResult.No Then Exit Sub

        For Each row As DataGridViewRow In selRows
            finestra.Pann.materiali.RemoveAt(row.Index - 1)
        Next

        AggiornaDati()
    End Sub


    ''' <summary>
    ''' Index is both the grid row and the 1-based layer position, so the layer is
    ''' materiali(Index-1).
    ''' </summary>
    Private Sub ScriviRiga(Index As Integer)
        Dim col As Color
        Dim mat As ClsMateriale = finestra.Pann.materiali(Index - 1)

        With GrdStrati
            col = AnitGraf.Colore(mat.cat)
            .Rows(Index).HeaderCell.Value = Index.ToString
            .Rows(Index).Cells(0).Style.BackColor = col
            .Rows(Index).Cells(0).Value = mat.cat
            ' Layers from the user or company databases (bUte=1) get blue description text.
            If mat.bUte = 1 Then
                .Rows(Index).Cells(1).Style.ForeColor = Color.Blue
            Else
                .Rows(Index).Cells(1).Style.ForeColor = applCol.ColTesti
            End If
            .Rows(Index).Cells(1).Value = mat.Descr
            .Rows(Index).Cells(2).Value = mat.Spess.ToString("0.000")
            .Rows(Index).Cells(3).Value = mat.Rho.ToString("0")
            .Rows(Index).Cells(4).Value = mat.Lambda.ToString("0.000")
            .Rows(Index).Cells(5).Value = mat.C.ToString("0")
            ' A Mu of -1 is shown as "var" instead of a number.
            If mat.Mu = -1 Then
                .Rows(Index).Cells(6).Value = "var"
            Else
                .Rows(Index).Cells(6).Value = mat.Mu.ToString("0")
            End If
            .Rows(Index).Cells(7).Value = mat.MassaSup.ToString("0.0")
            ' Rows whose position is below Pann.Bvent show dashes in the resistance and
            ' equivalent-thickness columns; with Bvent=3, rows 1 and 2 get dashes.
            If finestra.Pann.Bvent > Index Then
                .Rows(Index).Cells(8).Value = "-"
                .Rows(Index).Cells(9).Value = "-"
            Else
                ' For "INA", Vent 1 shows resDebVent and Vent 2 shows the panel's Rsi; any other
                ' value shows the layer's own Res.
                If mat.cat = "INA" Then
                    If mat.Vent = 1 Then
                        .Rows(Index).Cells(8).Value = mat.resDebVent.ToString("0.000")
                    ElseIf mat.Vent = 2 Then
                        .Rows(Index).Cells(8).Value = finestra.Pann.Rsi.ToString("0.000")
                    Else
                        .Rows(Index).Cells(8).Value = mat.Res.ToString("0.000")
                    End If
                Else
                    .Rows(Index).Cells(8).Value = mat.Res.ToString("0.000")
                End If

                ' 2018.11.22 spessore d'aria equivalente (Sd.mat=Spess*Mu)
                .Rows(Index).Cells(9).Value = mat.SpEq.ToString("0.000")

            End If
            ' Diff is scaled by 1,000,000 for display, so 2.5E-7 shows as "0.250".
            .Rows(Index).Cells(10).Value = (1000000 * mat.Diff).ToString("0.000")
        End With

    End Sub

    Private Sub AggiornaDati()

        ' CalcTot runs before any per-layer value is written to the grid.
        finestra.Pann.CalcTot()

        ' ok..andrebbe gestita un'eccezione..
        Try
            With GrdStrati
                .Rows.Clear()
                ' Two extra rows hold the outer and inner surfaces, so the grid always has layer
                ' count + 2 rows.
                .Rows.Add(finestra.Pann.materiali.Count + 2)
                For Each m As ClsMateriale In finestra.Pann.materiali
                    ScriviRiga(finestra.Pann.materiali.IndexOf(m) + 1)
                Next
                .Rows(0).Cells(1).Value = "Superficie esterna"
                ' With Bvent above 0 the outer-surface resistance shows "-"; otherwise it shows
                ' Rse.
                If finestra.Pann.Bvent > 0 Then
                    .Rows(0).Cells(8).Value = "-"
                Else
                    .Rows(0).Cells(8).Value = finestra.Pann.Rse.ToString("0.000")
                End If
                ' Surface rows get a white thickness cell instead of the light yellow that marks
                ' the editable column.
                .Rows(0).Cells(2).Style.BackColor = Color.White
                .Rows(.Rows.Count - 1).Cells(1).Value = "Superficie interna"
                .Rows(.Rows.Count - 1).Cells(8).Value = finestra.Pann.Rsi.ToString("0.000")
                .Rows(.Rows.Count - 1).Cells(2).Style.BackColor = Color.White
                Try
                    ' Any exception from clearing the current cell is ignored.
                    .CurrentCell = Nothing
                Catch
                End Try

            End With
        Catch ex As Exception
            ' A grid that cannot be built is not followed by results and a graph as if it were.
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        finestra.Pann.CalcF()

        With grdRis
            .Rows(0).Cells(0).Value = finestra.Pann.Spess.ToString("0.000")
            .Rows(1).Cells(0).Value = finestra.Pann.MassaSup.ToString("0.0")
            ' R is shown as 1/U, with "0.000" when U is 0 so no division by zero happens; U of
            ' 0.250 gives "4.00".
            If finestra.Pann.U = 0 Then
                .Rows(2).Cells(0).Value = "0.000"
            Else
                .Rows(2).Cells(0).Value = (1 / finestra.Pann.U).ToString("0.00")
            End If
            .Rows(3).Cells(0).Value = finestra.Pann.U.ToString("0.000")

            .CurrentCell = Nothing
        End With

        finestra.Pann.Grafico(picGraf, 10, 20, 10, 20, 1, "", 0, 0, 100)

        ' Setting the spinner to Count+1 makes the next insert append; that value is outside the
        ' layer rows, so UpdNr_ValueChanged selects nothing.
        UpdNr.Value = finestra.Pann.materiali.Count + 1

    End Sub

    Public Sub New()

        InitializeComponent()

        Inizializza(Me)

        ' Column 2 (thickness) alone is shaded light yellow; it is the only column
        ' GrdStrati_CellEndEdit accepts.
        For Each col In GrdStrati.Columns.OfType(Of DataGridViewColumn).Where(Function(x) x.Index <> 2)
            col.DefaultCellStyle.BackColor = Color.White
        Next
        GrdStrati.Columns(2).DefaultCellStyle.BackColor = Color.LightYellow

        With grdRis
            .Rows.Add(4)
            .Rows(0).HeaderCell.Value = "Spessore" & vbCrLf & "s [m]"
            .Rows(1).HeaderCell.Value = "Massa superficiale" & vbCrLf & "mₛ [kg/m²]"
            .Rows(2).HeaderCell.Value = "Resistenza" & vbCrLf & "R [m²K/W]"
            .Rows(3).HeaderCell.Value = "Trasmittanza" & vbCrLf & "U [W/m²K]"
        End With

        'si disabilita la selezione della cella
        With grdRis.DefaultCellStyle
            ' Selection colors equal the normal colors, so a selection in the results grid is
            ' invisible.
            grdRis.DefaultCellStyle.SelectionBackColor = .BackColor
            grdRis.DefaultCellStyle.SelectionForeColor = .ForeColor
        End With

        With cboCat
            .Items.Clear()
            Dim cmd As New OleDb.OleDbCommand("SELECT * FROM catMat ORDER BY cat", AnitIO.conn)
            Dim reader As OleDb.OleDbDataReader
            reader = cmd.ExecuteReader

            Do While reader.Read
                ' The "code - description" format is what CboCat_SelectedIndexChanged relies on
                ' when it takes the first three characters.
                .Items.Add(reader("cat").ToString & " - " & reader("descr").ToString)
            Loop
            reader.Close()
        End With
    End Sub

    Private Sub FrmPannello_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Runs on every activation, so the description and grid are redrawn from finestra.Pann
        ' each time the form comes to the front.
        txtDescr.Text = finestra.Pann.Descr
        AggiornaDati()
    End Sub

    Private Sub GrdStrati_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GrdStrati.CellEndEdit
        ' Only the thickness column on layer rows is handled; surface rows and other columns are
        ' left as edited.
        If Not (e.ColumnIndex = 2 AndAlso e.RowIndex >= 1 AndAlso e.RowIndex <> GrdStrati.RowCount - 1) Then Exit Sub
        With GrdStrati.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim v = .Value
            AnitForm.ValCella(v, 0, 1000, 0)
            .Value = v
        End With

        ' Grid row e.RowIndex holds layer e.RowIndex-1, whose thickness is set from the cell after
        ' ValCella has processed it.
        finestra.Pann.materiali(e.RowIndex - 1).Spess =
            Val(AnitUtil.VirgPunto(GrdStrati.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString))
        AggiornaDati()
        ' AggiornaDati rebuilds every row and clears the current cell, so the edited cell is made
        ' current again.
        GrdStrati.CurrentCell = GrdStrati.Rows(e.RowIndex).Cells(e.ColumnIndex)
    End Sub
    Private Sub GrdStrati_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdStrati.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' For layer rows the row index equals the layer position; clicking a surface row gives 0
        ' or Count+1, which the move buttons ignore.
        UpdNr.Value = e.RowIndex
    End Sub
    Private Sub BtnSu_Click(sender As Object, e As EventArgs) Handles btnSu.Click


        Dim i As Integer = CInt(UpdNr.Value)

        ' Position 1 cannot move up, and positions past the last layer (such as the default
        ' Count+1) are ignored.
        If i <= 1 Or i > finestra.Pann.materiali.Count Then Exit Sub

        Dim MatTemp As ClsMateriale

        ' Swap with the layer above: with i=3, indexes 1 and 2 are exchanged and i becomes 2.
        MatTemp = finestra.Pann.materiali(i - 2)
        finestra.Pann.materiali(i - 2) = finestra.Pann.materiali(i - 1)
        finestra.Pann.materiali(i - 1) = MatTemp

        i -= 1

        AggiornaDati()

        ' The spinner is restored after AggiornaDati reset it to Count+1, so the moved layer stays
        ' selected and repeated clicks keep moving it.
        UpdNr.Value = i

    End Sub

    Private Sub BtnGiu_Click(sender As Object, e As EventArgs) Handles btnGiu.Click

        Dim i As Integer = CInt(UpdNr.Value)

        ' The last layer cannot move down, and 0 is ignored; with i=1 of 3, indexes 0 and 1 are
        ' swapped and i becomes 2.
        If i = 0 Or i >= finestra.Pann.materiali.Count Then Exit Sub

        Dim MatTemp As ClsMateriale
        MatTemp = finestra.Pann.materiali(i - 1)
        finestra.Pann.materiali(i - 1) = finestra.Pann.materiali(i)
        finestra.Pann.materiali(i) = MatTemp

        i += 1

        AggiornaDati()

        UpdNr.Value = i

    End Sub

    Private Sub FrmPannello_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        bLoading = False
    End Sub

    Private Sub RbtDato_CheckedChanged(sender As Object, e As EventArgs) Handles rbtDato11552.CheckedChanged, rbtDato10456.CheckedChanged, rbtDato10355.CheckedChanged, rbtDato10351n.CheckedChanged, rbtDato10351.CheckedChanged, rbtDatoUte.CheckedChanged, rbtDatoBiblio.CheckedChanged, rbtDato6946.CheckedChanged, rbtDatoAz.CheckedChanged
        Dim rbt As RadioButton = CType(sender, RadioButton)
        ' CheckedChanged fires for the radio losing the check as well as the one gaining it; only
        ' the newly checked one acts.
        If Not rbt.Checked Then Exit Sub

        provDato = rbt.Tag.ToString
        azienda = ""

        If provDato = "azienda" Then
            cboAziende.Visible = True
            ' Clearing the company selection and grid forces a fresh company choice; the -1 index
            ' is ignored by CboAziende_SelectedIndexChanged, and a single company is selected
            ' automatically.
            cboAziende.SelectedIndex = -1
            grdMat.Rows.Clear()
            If cboAziende.Items.Count = 1 Then
                cboAziende.SelectedIndex = 0
            End If
        Else
            cboAziende.Visible = False
            iIni = 0
            AnitForm.CaricaMat(grdMat, lblNrElem, btnSucc, cat, azienda, provDato, iIni, nRec, 0)
        End If
    End Sub

    Private Sub CboAziende_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAziende.SelectedIndexChanged
        ' The -1 index set when the company list is reset is ignored.
        If Not (cboAziende.SelectedIndex < 0) Then

            azienda = cboAziende.SelectedItem.ToString
            iIni = 0

            AnitForm.CaricaMat(grdMat, lblNrElem, btnSucc, cat, azienda, provDato, iIni, nRec, 0)

        End If
    End Sub

    Private Sub TxtDescr_TextChanged(sender As Object, e As EventArgs) Handles txtDescr.TextChanged
        finestra.Pann.Descr = txtDescr.Text
    End Sub

    Private Sub UpdNr_ValueChanged(sender As Object, e As EventArgs) Handles UpdNr.ValueChanged
        ' The selection is cleared only when the user is on the spinner; a row is selected only
        ' for n from 1 to Rows.Count-2, the layer rows.
        If UpdNr.Focused Then GrdStrati.ClearSelection()
        Dim n As Integer = CInt(UpdNr.Value)
        If Not (GrdStrati.Rows.Count = 0 Or n < 1 Or n > GrdStrati.Rows.Count - 2) Then GrdStrati.Rows(n).Selected = True
    End Sub

    Private Sub BtnSucc_Click(sender As Object, e As EventArgs) Handles btnSucc.Click
        ' The next page starts nRec records later, and the previous-page button becomes usable
        ' since the offset is now above 0.
        iIni += nRec
        AnitForm.CaricaMat(grdMat, lblNrElem, btnSucc, cat, azienda, provDato, iIni, nRec, 0)
        btnPrec.Enabled = True
    End Sub

    Private Sub BtnPrec_Click(sender As Object, e As EventArgs) Handles btnPrec.Click
        iIni -= nRec

        ' The offset is clamped at 0, which marks the first page and disables the previous-page
        ' button.
        If iIni <= 0 Then
            iIni = 0
            btnPrec.Enabled = False
        End If

        AnitForm.CaricaMat(grdMat, lblNrElem, btnSucc, cat, azienda, provDato, iIni, nRec, 0)
    End Sub

    Private Sub BtnNuovo_Click(sender As Object, e As EventArgs) Handles BtnNuovo.Click

        ' The save prompt appears only when the panel has layers: Cancel stops, No discards, Yes
        ' saves to the SQLite connection.
        If finestra.Pann.materiali.Any Then

            ' controllo che vi siano dati da salvare (se 'materiali' è popolato quindi chiedo se sono dati da salvare e, in caso affermativo, salvo)
            Dim dlg As DialogResult = MessageBox.Show("Salvare l'elemento corrente?", "Salva", MessageBoxButtons.YesNoCancel)

            If dlg = Windows.Forms.DialogResult.Cancel Then Exit Sub

            If dlg = Windows.Forms.DialogResult.Yes Then
                Dim esito As AnitIO.Salva
                finestra.Pann.Salva(AnitIO.connUte, esito)
                ' The confirmation appears only when esito converts to a positive value.
                If CInt(esito) > 0 Then
                    MessageBox.Show("Salvataggio effettuato")
                End If

            End If

        End If

        ' An empty panel replaces the current one, and the form is refreshed from it.
        finestra.Pann = New ClsPareteApollo

        txtDescr.Text = finestra.Pann.Descr

        AggiornaDati()

    End Sub

    Private Sub BtnApri_Click(sender As Object, e As EventArgs) Handles BtnApri.Click
        If finestra.Pann.materiali.Any Then

            ' controllo che vi siano dati da salvare (se 'materiali' è popolato quindi chiedo se sono dati da salvare e, in caso affermativo, salvo)
            Dim dlg As DialogResult = MessageBox.Show("Salvare l'elemento corrente?", "Salva", MessageBoxButtons.YesNoCancel)

            If dlg = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            ElseIf dlg = Windows.Forms.DialogResult.Yes Then

                Dim esito As AnitIO.Salva
                finestra.Pann.Salva(AnitIO.connUte, esito)
                If CInt(esito) > 0 Then
                    MessageBox.Show("Salvataggio effettuato")
                End If

            End If

        End If

        ' The panel is replaced only when the open dialog returns OK.
        If FrmApriPan.ShowDialog() = Windows.Forms.DialogResult.OK Then
            finestra.Pann = FrmApriPan.parete
            txtDescr.Text = finestra.Pann.Descr
            AggiornaDati()
        End If

    End Sub

    Private Sub BtnSalva_Click(sender As Object, e As EventArgs) Handles BtnSalva.Click
        ' A panel with no layers is not saved.
        If Not finestra.Pann.materiali.Any Then
            MsgBox("Inserire almeno uno strato")
        Else

            Dim esito As AnitIO.Salva
            finestra.Pann.Salva(AnitIO.connUte, esito)
            If CInt(esito) > 0 Then
                MessageBox.Show("Salvataggio effettuato")
            End If

        End If
    End Sub

End Class
