' Edits a window's glazing build-up and shows the U value, solar factor, transmittance and Q that
' finestra.Trasp computes from it. The build-up is a stack of panes and gas or air gaps between an
' outside and an inside surface resistance. grdSerr mirrors that stack: row 0 is the outside
' surface, odd rows are panes, even rows are gaps and the last row is the inside surface. Clicking
' a row stores the 1-based pane or gap index that the add buttons and gap editors then write to.
' Aggiorna pushes the model into the controls, while AggGriglia and ContrGriglia rebuild the grid
' and refresh the results after each change.
Imports it.anit.base


Public Class FrmVetri


    ''' <summary>
    ''' Window model built on the climate data in Prog.Clima; every edit goes into its Trasp, which
    ''' BtnNuovo_Click and BtnApri_Click replace outright.
    ''' </summary>
    Public finestra As ClsFinestra = New ClsFinestra(Prog.Clima)


    ''' <summary>
    ''' 1-based index of the pane row selected in grdSerr, or 0 when no pane row is selected;
    ''' BtnAggiungi_Click refuses to run at 0.
    ''' </summary>
    Private indVetro As Integer
    ''' <summary>
    ''' 1-based index of the gap row selected in grdSerr, or 0 when none; the gas, thickness and
    ''' resistance editors all write IntGas at this index.
    ''' </summary>
    Private indInterc As Integer
    ''' <summary>
    ''' Tag of the glass source last chosen; "biblio" makes BtnAggiungi_Click read from the OleDb
    ''' connection, and any other value reads from the SQLite user connection.
    ''' </summary>
    Private provDati As String

    ''' <summary>
    ''' Re-reading the model here makes the controls show the model as it stands each time the form
    ''' regains focus.
    ''' </summary>
    Private Sub FrmVetri_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        Aggiorna()

    End Sub

    ''' <summary>
    ''' Rebuilds grdSerr from the model with 2*NrVetri+1 rows. For example, NrVetri=3 gives 7 rows:
    ''' 0 is the outside surface, rows 1, 3 and 5 are panes, rows 2 and 4 are gaps, and row 6 is the
    ''' inside surface.
    ''' </summary>
    Private Sub AggGriglia()


        With grdSerr

            ' Without columns the cell writes below would fail, so the grid is left untouched.
            If .ColumnCount = 0 Then Exit Sub

            .Rows.Clear()

            .Rows.Add(2 * finestra.Trasp.NrVetri + 1)

            .Rows(0).HeaderCell.Value = "Superficie esterna"
            .Rows(0).Cells(1).Value = finestra.Trasp.Rse

            For i = 1 To finestra.Trasp.NrVetri
                ' Pane i sits at row 2i-1; column 0 shows its thickness in mm from the stored
                ' metres, and column 1 its resistance Spess/Lambda, e.g. 0.004 m at lambda 1.0
                ' gives 0.004.
                .Rows(i * 2 - 1).HeaderCell.Value = finestra.Trasp.Vetro(i).Descr
                .Rows(i * 2 - 1).Cells(0).Value = finestra.Trasp.Vetro(i).Spess * 1000
                .Rows(i * 2 - 1).Cells(1).Value = finestra.Trasp.Vetro(i).Spess / finestra.Trasp.Vetro(i).Lambda
                .Rows(i * 2 - 1).Cells(2).Value = finestra.Trasp.Vetro(i).tau
                .Rows(i * 2 - 1).Cells(3).Value = finestra.Trasp.Vetro(i).rho
                .Rows(i * 2 - 1).Cells(4).Value = finestra.Trasp.Vetro(i).Lambda
                .Rows(i * 2 - 1).Cells(5).Value = finestra.Trasp.Vetro(i).epsInt
                .Rows(i * 2 - 1).Cells(6).Value = finestra.Trasp.Vetro(i).epsEst
            Next

            ' Gap i lies between panes i and i+1 at row 2i, so there are NrVetri-1 gaps and none
            ' with a single pane.
            For i = 1 To finestra.Trasp.NrVetri - 1
                .Rows(i * 2).HeaderCell.Value = finestra.Trasp.IntGas(i).Descr
                .Rows(i * 2).Cells(0).Value = finestra.Trasp.IntGas(i).Spess * 1000
                .Rows(i * 2).Cells(1).Value = finestra.Trasp.IntGas(i).R
            Next

            .Rows(2 * finestra.Trasp.NrVetri).HeaderCell.Value = "Superficie interna"
            .Rows(2 * finestra.Trasp.NrVetri).Cells(1).Value = finestra.Trasp.Rsi

            ' Results are refreshed last so that they match the rows just written.
            ContrGriglia()

        End With


    End Sub


    ''' <summary>
    ''' Shows results only when every pane and gap row (all rows except the two surface rows) has a
    ''' nonzero thickness in column 0; otherwise the U, g and Q boxes are blanked.
    ''' </summary>
    Private Sub ContrGriglia()

        Dim bOK As Boolean = True

        For i = 1 To grdSerr.RowCount - 2
            If AnitUtil.Val(grdSerr.Rows(i).Cells(0).Value.ToString) = 0 Then bOK = False
        Next

        If bOK Then

            ' This method only raises the calculation flags, so an unchecked box keeps the value
            ' the user typed.
            If chkCalcU.Checked Then finestra.Trasp.BcalcU = True
            If chkCalcG.Checked Then finestra.Trasp.BcalcG = True

            txtUg.Text = finestra.Trasp.U.ToString("0.000")

            txtG.Text = finestra.Trasp.Ggln.ToString("0.000")
            lblTauE.Text = finestra.Trasp.Tau.ToString("0.000")

            lblQ.Text = finestra.Trasp.Q.ToString("0.000")


            For i = 1 To finestra.Trasp.NrVetri - 1
                ' Only gas-filled gaps have their resistance rewritten, since the model computes
                ' it; a typed resistance stays as entered.
                If finestra.Trasp.IntGas(i).IDgas > 0 Then grdSerr.Rows(i * 2).Cells(1).Value = finestra.Trasp.IntGas(i).R.ToString("0.000")
            Next

        Else

            txtUg.Text = ""
            txtG.Text = ""
            lblQ.Text = ""


        End If

        ' Clearing the current cell drops the highlight left over from the rebuild.
        grdSerr.CurrentCell = Nothing

    End Sub

    Private Sub TxtIncl_KeyUp(sender As Object, e As EventArgs) Handles txtIncl.KeyUp

        ' Inclination is in degrees with a decimal comma accepted; a value outside 0 to 90 flags
        ' the box through errVetri and leaves the model unchanged.
        If AnitUtil.Val(AnitUtil.VirgPunto(txtIncl.Text)) > 90 Or AnitUtil.Val(AnitUtil.VirgPunto(txtIncl.Text)) < 0 Then
            errVetri.SetError(txtIncl, "Inserisci un valore compreso tra 0° e 90° (orizzontale=0°, verticale=90°)")
            Exit Sub
        Else
            errVetri.SetError(txtIncl, "")
        End If

        finestra.Trasp.Incl = AnitUtil.Val(AnitUtil.VirgPunto(txtIncl.Text))

        ' U is recomputed because it depends on the inclination, then the grid is rebuilt.
        If chkCalcU.Checked Then finestra.Trasp.BcalcU = True

        txtUg.Text = finestra.Trasp.U.ToString("0.000")


        AggGriglia()

    End Sub


    Private Sub RbtNrVetri_CheckedChanged(sender As Object, e As EventArgs) Handles rbtVetri1.CheckedChanged,
        rbtVetri2.CheckedChanged, rbtVetri3.CheckedChanged

        Dim rb As RadioButton = sender

        If rb.Checked Then

            ' The pane count is taken from the checked button's TabIndex, and picVetri shows image
            ' NrVetri-1 of imlVetri, so each button's TabIndex is the count it stands for.
            finestra.Trasp.NrVetri = CByte(rb.TabIndex)
            If finestra.Trasp.NrVetri > 0 Then picVetri.Image = imlVetri.Images(finestra.Trasp.NrVetri - 1)

            AggGriglia()


        End If

    End Sub

    Private Sub RbtGas_CheckedChanged(sender As Object, e As EventArgs) Handles rbtGasAria.CheckedChanged,
        rbtGasArgon.CheckedChanged, rbtGasSF6.CheckedChanged, rbtGasKrypton.CheckedChanged

        ' The gas's Tag becomes IDgas. The resistance can be shown only once the gap has a
        ' thickness; without one, the add button is disabled and focus moves to the thickness box.
        If indInterc < 1 Then
            MessageBox.Show("Seleziona la riga della tabella in cui inserire l'intercapedine", "!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim rb As RadioButton = sender

        finestra.Trasp.IntGas(indInterc).IDgas = CInt(rb.Tag)

        If finestra.Trasp.IntGas(indInterc).Spess > 0 Then

            txtResInterc.Text = finestra.Trasp.IntGas(indInterc).R.ToString("0.000")
            btnAggInterc.Enabled = True
        Else
            txtResInterc.Text = ""
            btnAggInterc.Enabled = False
            txtSpessInterc.Focus()

        End If

    End Sub

    Private Sub GrdSerr_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdSerr.CellClick

        If e.RowIndex >= 0 Then

            ' Both indices are reset first so that only one kind of selection is live. For
            ' example, row 4 gives gap 4/2=2 and row 3 gives pane (3+1)/2=2.
            indVetro = 0

            indInterc = 0


            ' The surface rows carry fixed resistances and have no editor.
            If e.RowIndex = 0 Or e.RowIndex = grdSerr.RowCount - 1 Then

                fraVetri.Visible = False
                pnlInterc.Visible = False
                Exit Sub

            ElseIf e.RowIndex Mod 2 = 0 Then     'intercapedini

                fraVetri.Visible = False
                pnlInterc.Visible = True

                indInterc = CInt(e.RowIndex / 2)

                txtSpessInterc.Text = (finestra.Trasp.IntGas(indInterc).Spess * 1000).ToString

            Else                                    'vetri

                pnlInterc.Visible = False
                fraVetri.Visible = True

                indVetro = CInt((e.RowIndex + 1) / 2)


            End If
        End If
    End Sub


    ''' <summary>
    ''' Commits the selected gap to its grid row; a gap without a gas (IDgas 0) gets the generic
    ''' description "Intercapedine n".
    ''' </summary>
    Private Sub CmdInterc_Click(sender As Object, e As EventArgs) Handles btnAggInterc.Click


        If indInterc < 1 Then
            MessageBox.Show("Seleziona la riga della tabella in cui inserire l'intercapedine", "!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If


        With grdSerr
            .Rows(2 * indInterc).Cells(0).Value = finestra.Trasp.IntGas(indInterc).Spess * 1000
            If finestra.Trasp.IntGas(indInterc).IDgas = 0 Then finestra.Trasp.IntGas(indInterc).Descr = String.Format("Intercapedine {0}", indInterc)
            .Rows(2 * indInterc).HeaderCell.Value = finestra.Trasp.IntGas(indInterc).Descr
            .Rows(2 * indInterc).Cells(1).Value = finestra.Trasp.IntGas(indInterc).R
        End With


        pnlInterc.Visible = False

        ContrGriglia()

    End Sub

    ''' <summary>
    ''' Stores the typed resistance in the selected gap and hides the gas choices, since a typed
    ''' value stands in place of a gas.
    ''' </summary>
    Private Sub TxtResInterc_KeyUp(sender As Object, e As KeyEventArgs) Handles txtResInterc.KeyUp

        finestra.Trasp.IntGas(indInterc).R = AnitUtil.Val(AnitUtil.VirgPunto(txtResInterc.Text))

        grpGas.Visible = False

    End Sub

    ''' <summary>
    ''' Second handler on the same KeyUp event; it enables the add button only when both the
    ''' resistance and the thickness are positive.
    ''' </summary>
    Private Sub TxtResInterc_KeyUp(sender As Object, e As EventArgs) Handles txtResInterc.KeyUp

        If indInterc < 1 Then
            MessageBox.Show("Seleziona la riga della tabella in cui inserire l'intercapedine", "!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        btnAggInterc.Enabled = finestra.Trasp.IntGas(indInterc).R > 0 And finestra.Trasp.IntGas(indInterc).Spess > 0

    End Sub

    ''' <summary>
    ''' Copies the glass selected in grdVetri into pane indVetro, taking its ID from the row header
    ''' that GrdVetri_CellFormatting fills.
    ''' </summary>
    Private Sub BtnAggiungi_Click(sender As Object, e As EventArgs) Handles btnAggiungi.Click

        If indVetro < 1 Then
            MessageBox.Show("Seleziona la riga della tabella in cui inserire il vetro", "!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        If grdVetri.CurrentRow Is Nothing Then
            MessageBox.Show("Seleziona il vetro da inserire", "!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim id As Integer = grdVetri.CurrentRow.HeaderCell.Value

        Dim vet As New ClsVetro

        Dim rdr As IDataReader


        Dim sQ As String = String.Format("SELECT * FROM vetri WHERE ID={0}", id)
        If provDati = "biblio" Then
            Dim cmd As New OleDb.OleDbCommand
            cmd.CommandText = sQ
            cmd.Connection = AnitIO.conn
            rdr = cmd.ExecuteReader
        Else
            Dim cmd As New SQLite.SQLiteCommand
            cmd.CommandText = sQ
            cmd.Connection = AnitIO.connUte
            rdr = cmd.ExecuteReader
        End If
        ' Only the first matching record is read and passed to ClsVetro.Apri before the reader is
        ' closed.
        rdr.Read()

        vet.Apri(rdr)

        rdr.Close()

        ' inserisci lo spessore se non è a database
        If vet.Spess = 0 Then
            ' The thickness is typed in mm and stored in metres, e.g. "4" becomes 0.004; empty or
            ' zero input returns early and leaves the pane unchanged.
            Dim sSpess As String = InputBox("Inserisci lo spessore del vetro in mm", "Spessore")
            vet.Spess = AnitUtil.Val(AnitUtil.VirgPunto(sSpess)) / 1000
            If vet.Spess = 0 Then Exit Sub
        End If

        finestra.Trasp.Vetro(indVetro) = vet

        AggGriglia()

    End Sub


    ''' <summary>
    ''' The grid starts with only the outside and inside surface rows, before any pane count is
    ''' chosen.
    ''' </summary>
    Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        Inizializza(Me)


        With grdSerr

            .Rows.Add(2)

            .Rows(0).HeaderCell.Value = "Superficie esterna"
            .Rows(0).Cells(1).Value = finestra.Trasp.Rse

            .Rows(1).HeaderCell.Value = "Superficie interna"
            .Rows(1).Cells(1).Value = finestra.Trasp.Rsi

        End With

    End Sub

    ''' <summary>
    ''' Copies the bound row's ID into its header cell for BtnAggiungi_Click; the comparison sets
    ''' the header only when it differs.
    ''' </summary>
    Private Sub GrdVetri_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles grdVetri.CellFormatting

        If e.RowIndex >= 0 Then
            With grdVetri.Rows(e.RowIndex)
                Dim rowView As DataRowView = TryCast(.DataBoundItem, DataRowView)
                If rowView IsNot Nothing Then
                    Dim idVal As String = rowView.Row("ID").ToString()
                    If .HeaderCell.Value Is Nothing OrElse .HeaderCell.Value.ToString() <> idVal Then
                        .HeaderCell.Value = idVal
                    End If
                End If
            End With

        End If
    End Sub

    Private Sub TxtSpessInterc_KeyUp(sender As Object, e As EventArgs) Handles txtSpessInterc.KeyUp

        ' The thickness is typed in mm and stored in metres; with a gas chosen, the resistance is
        ' recomputed and shown to two decimals.
        finestra.Trasp.IntGas(indInterc).Spess = AnitUtil.Val(AnitUtil.VirgPunto(txtSpessInterc.Text)) / 1000

        If finestra.Trasp.IntGas(indInterc).IDgas > 0 Then

            txtResInterc.Text = finestra.Trasp.IntGas(indInterc).R.ToString("0.00")

            btnAggInterc.Enabled = True

        Else

            ' A typed resistance (no gas) needs only the thickness as well.
            btnAggInterc.Enabled = finestra.Trasp.IntGas(indInterc).R > 0 And finestra.Trasp.IntGas(indInterc).Spess > 0

        End If

    End Sub

    ''' <summary>
    ''' Tag 1 selects a typed resistance; the other tag shows the gas choices instead.
    ''' </summary>
    Private Sub RbtRes_CheckedChanged(sender As Object, e As EventArgs) Handles rbtCalcRes.CheckedChanged, rbtInsRes.CheckedChanged

        Dim rb As RadioButton = sender

        pnlResInterc.Visible = False
        grpGas.Visible = False

        If CInt(rb.Tag) = 1 Then

            pnlResInterc.Visible = True

            ' The gas buttons are cleared before IDgas is zeroed, because unchecking a gas button
            ' runs RbtGas_CheckedChanged, which writes that button's Tag into IDgas whether or not
            ' it is checked.
            grpGas.Controls.OfType(Of RadioButton)().ToList().ForEach(Sub(x) x.Checked = False)

            finestra.Trasp.IntGas(indInterc).IDgas = 0
            finestra.Trasp.IntGas(indInterc).R = AnitUtil.Val(AnitUtil.VirgPunto(txtResInterc.Text))

        Else
            grpGas.Visible = True
        End If

        ' The add button needs a positive thickness plus either a chosen gas or a positive
        ' resistance.
        btnAggInterc.Enabled = (finestra.Trasp.IntGas(indInterc).R > 0 Or finestra.Trasp.IntGas(indInterc).IDgas > 0) And finestra.Trasp.IntGas(indInterc).Spess > 0

    End Sub

    Private Sub BtnArch_Click(sender As Object, e As EventArgs) Handles btnArch.Click

        FrmArchVetri.ShowDialog()

        ' The list is reloaded from the user source whatever source is currently selected, and Aggiungi then reads
        ' from that source.
        provDati = "ute"
        CaricaVetri(grdVetri, provDati)

    End Sub

    ''' <summary>
    ''' Loads every control from finestra.Trasp, including grid, calculation flags and results.
    ''' </summary>
    Private Sub Aggiorna()


        txtDescr.Text = finestra.Trasp.Descr

        ' Clearing all the buttons before checking the matching one makes that button change state
        ' even if it was already checked. That change runs RbtNrVetri_CheckedChanged, which resets
        ' the picture and the grid.
        grpNrVetri.Controls.OfType(Of RadioButton)().ToList().ForEach(Sub(x) x.Checked = False)

        grpNrVetri.Controls.OfType(Of RadioButton)().ToList().ForEach(Sub(x) x.Checked = (x.TabIndex = finestra.Trasp.NrVetri))

        txtIncl.Text = finestra.Trasp.Incl.ToString

        AggGriglia()

        ' The handlers are detached so that forcing both boxes to False does not write BcalcU =
        ' False or read U and Ggln back from the text boxes; the boxes are made editable as an
        ' unchecked box leaves them. The handlers are attached again before the model values are
        ' restored, so a True value runs the handler and makes the box read-only.
        RemoveHandler chkCalcU.CheckedChanged, AddressOf ChkCalcU_CheckedChanged
        RemoveHandler chkCalcG.CheckedChanged, AddressOf ChkCalcG_CheckedChanged

        chkCalcU.Checked = False
        chkCalcG.Checked = False
        txtUg.ReadOnly = False
        txtG.ReadOnly = False

        AddHandler chkCalcU.CheckedChanged, AddressOf ChkCalcU_CheckedChanged
        AddHandler chkCalcG.CheckedChanged, AddressOf ChkCalcG_CheckedChanged

        chkCalcU.Checked = finestra.Trasp.BcalcU
        chkCalcG.Checked = finestra.Trasp.BcalcG

        ' Results are written here without the thickness check that ContrGriglia applies.
        txtUg.Text = finestra.Trasp.U.ToString("0.000")

        txtG.Text = finestra.Trasp.Ggln.ToString("0.000")
        lblTauE.Text = finestra.Trasp.Tau.ToString("0.000")

        lblQ.Text = finestra.Trasp.Q.ToString("0.000")


    End Sub


    ''' <summary>
    ''' The typed U goes into the model on every key press; the box is read-only while U is
    ''' calculated.
    ''' </summary>
    Private Sub TxtUg_KeyUp(sender As Object, e As KeyEventArgs) Handles txtUg.KeyUp
        finestra.Trasp.U = AnitUtil.Val(AnitUtil.VirgPunto(txtUg.Text))
    End Sub

    ''' <summary>
    ''' The typed solar factor goes into the model on every key press; the box is read-only while it
    ''' is calculated.
    ''' </summary>
    Private Sub TxtG_KeyUp(sender As Object, e As KeyEventArgs) Handles txtG.KeyUp
        finestra.Trasp.Ggln = AnitUtil.Val(AnitUtil.VirgPunto(txtG.Text))
    End Sub

    ''' <summary>
    ''' Checking hands U over to the model's calculation and locks the box; unchecking keeps the
    ''' number now in the box as the user's U.
    ''' </summary>
    Private Sub ChkCalcU_CheckedChanged(sender As Object, e As EventArgs) Handles chkCalcU.CheckedChanged


        finestra.Trasp.BcalcU = chkCalcU.Checked

        If finestra.Trasp.BcalcU Then
            txtUg.Text = finestra.Trasp.U.ToString("0.000")
            txtUg.ReadOnly = True
        Else
            finestra.Trasp.U = AnitUtil.Val(AnitUtil.VirgPunto(txtUg.Text))
            txtUg.ReadOnly = False
        End If

    End Sub
    ''' <summary>
    ''' Same scheme as ChkCalcU_CheckedChanged, applied to the solar factor Ggln and txtG.
    ''' </summary>
    Private Sub ChkCalcG_CheckedChanged(sender As Object, e As EventArgs) Handles chkCalcG.CheckedChanged

        finestra.Trasp.BcalcG = chkCalcG.Checked

        If finestra.Trasp.BcalcG Then
            txtG.Text = finestra.Trasp.Ggln.ToString("0.000")
            txtG.ReadOnly = True
        Else
            finestra.Trasp.Ggln = AnitUtil.Val(AnitUtil.VirgPunto(txtG.Text))
            txtG.ReadOnly = False
        End If

    End Sub

    ''' <summary>
    ''' Read-only result boxes get a flat border on the colApollo background, and editable ones a 3D
    ''' border on white.
    ''' </summary>
    Private Sub TxtRis_ReadOnlyChanged(sender As Object, e As EventArgs) Handles txtUg.ReadOnlyChanged, txtG.ReadOnlyChanged

        Dim txt As TextBox = sender


        If txt.ReadOnly Then

            txt.BorderStyle = BorderStyle.FixedSingle
            txt.BackColor = AnitGraf.colApollo
        Else

            txt.BorderStyle = BorderStyle.Fixed3D
            txt.BackColor = Color.White
        End If


    End Sub


    ''' <summary>
    ''' The source comes from the radio's Tag; any error while loading is swallowed, and provDati
    ''' keeps the new source even if the list did not load.
    ''' </summary>
    Private Sub RbtVetri_CheckedChanged(sender As Object, e As EventArgs) Handles rbtVetriAziende.CheckedChanged,
        rbtVetriBiblio.CheckedChanged, rbtVetriUte.CheckedChanged

        Dim rb As RadioButton = sender

        Try
            provDati = rb.Tag.ToString
            CaricaVetri(grdVetri, provDati)

        Catch
        End Try


    End Sub

    Private Sub TxtDescr_TextChanged(sender As Object, e As EventArgs) Handles txtDescr.TextChanged
        finestra.Trasp.Descr = txtDescr.Text
    End Sub

    ''' <summary>
    ''' A thickness on pane 1 counts as content worth saving. Cancel keeps the current element, and
    ''' Yes saves it to the user connection before the model is replaced by a blank one.
    ''' </summary>
    Private Sub BtnNuovo_Click(sender As Object, e As EventArgs) Handles BtnNuovo.Click


        ' se ci sono modifiche o aggiunte al prg precedente
        If finestra.Trasp.Vetro(1).Spess > 0 Then
            Dim selection As DialogResult = MessageBox.Show("Salvare l'elemento corrente?", "Salva", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If selection = DialogResult.Cancel Then
                Exit Sub
            ElseIf selection = DialogResult.Yes Then
                Dim salva As AnitIO.Salva
                finestra.Trasp.Salva(AnitIO.connUte, salva)
                If salva > 0 Then MessageBox.Show("Salvataggio completato")
            End If
        End If


        finestra.Trasp = New ClsTrasp


        Aggiorna()

    End Sub

    ''' <summary>
    ''' The same save prompt runs first; the model is replaced only when FrmApriVet returns OK.
    ''' </summary>
    Private Sub BtnApri_Click(sender As Object, e As EventArgs) Handles BtnApri.Click


        ' se ci sono modifiche o aggiunte al prg precedente
        If finestra.Trasp.Vetro(1).Spess > 0 Then
            Dim selection As DialogResult = MessageBox.Show("Salvare l'elemento corrente?", "Salva", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If selection = DialogResult.Cancel Then
                Exit Sub
            ElseIf selection = DialogResult.Yes Then
                Dim salva As AnitIO.Salva
                finestra.Trasp.Salva(AnitIO.connUte, salva)
                If salva > 0 Then MessageBox.Show("Salvataggio completato")
            End If
        End If

        If FrmApriVet.ShowDialog() = DialogResult.OK Then
            finestra.Trasp = FrmApriVet.trasp
            Aggiorna()
        End If

    End Sub


    Private Sub BtnSalva_Click(sender As Object, e As EventArgs) Handles BtnSalva.Click

        Dim salva As AnitIO.Salva
        ' Salva fills salva, and the confirmation appears only when that result is positive.
        finestra.Trasp.Salva(AnitIO.connUte, salva)
        If salva > 0 Then MessageBox.Show("Salvataggio completato")

    End Sub

End Class
