' Edits the climate settings held in Prog.Clima, which every handler here reads or writes
' directly. Radio buttons pick a standard (provinces and municipalities from ConnCli) or user
' localities (from ConnCliUte), and they switch panels to match. Combo and text-box handlers write
' the user's choice into Prog.Clima. ScriviCoord and ScriviDatiStag then copy stored and derived
' values back into the controls. bLoading and bSyncing gate which handlers may write, and handlers
' are detached while combo data sources are rebound so that binding does not act as a user
' selection.
Imports it.anit.base

Friend Class FrmClima
    ''' <summary>
    ''' Stays True from construction until the first Activated event, so the standard and
    ''' user-climate radio handlers ignore any Checked changes made while the form is being built.
    ''' </summary>
    Dim bLoading As Boolean = True
    ''' <summary>
    ''' True only while FrmClima_Activated restores the stored selections. During that time the
    ''' province, reference-province and municipality handlers still reload lists and labels, but
    ''' they do not write Sigla, SiglaRif or ID back.
    ''' </summary>
    Dim bSyncing As Boolean = False

    Public Sub New()
        InitializeComponent()

        ' Aggiunta aggiuntiva alle routine inizializz. e localizz.
        Inizializza(Me)

        ' Inserimento degli elementi nel ComboBox delle province
        CaricaProv()

        ' Caricamento comuni
        CaricaLocalita()

        ' Inserimento gli elementi nella ComboBox fuso orario
        With CboFuso.Items
            .Clear()
            ' Builds 25 entries from -12 to +12, so list index = offset + 12. For example, index
            ' 13 shows "+1", and the format's third section shows zero without a sign.
            ' CboFuso_SelectedIndexChanged and ScriviCoord rely on this mapping.
            For n As Integer = -12 To 12
                .Add(n.ToString("+0;-0;0"))
            Next n
        End With

        Dim i As Integer
        For i = 3 To 11
            UcClima1.grdIrr.Columns(i).Visible = True
        Next i

    End Sub

    ''' <summary>
    ''' Binds the province list with display text "sigla - prov" and value ID. The handler is
    ''' detached during binding so the automatic first-row selection does not load municipalities,
    ''' and index -1 leaves the list empty of choice.
    ''' </summary>
    Private Sub CaricaProv()
        Dim sSQL As String
        Dim myTable As New DataTable

        ' testo always starts with the sigla, which is why FindString(.Sigla) in Activated can
        ' find it and why CboProv2 reads the sigla back from its first two characters.
        sSQL = "SELECT ID, sigla, prov, (sigla & ' - ' & prov) AS testo FROM prov ORDER BY prov"

        Using MyDA As New OleDb.OleDbDataAdapter(sSQL, Prog.Clima.ConnCli)
            MyDA.Fill(myTable)
        End Using

        RemoveHandler cboProv.SelectedIndexChanged, AddressOf CboProv_SelectedIndexChanged
        cboProv.DisplayMember = "testo"
        cboProv.ValueMember = "ID"
        cboProv.DataSource = myTable
        cboProv.SelectedIndex = -1

        AddHandler cboProv.SelectedIndexChanged, AddressOf CboProv_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Loads the user localities and puts a row for the current climate at index 0, which
    ''' CboLoc_SelectedIndexChanged treats as the editable entry.
    ''' </summary>
    Private Sub CaricaLocalita()
        Dim myTable As New DataTable
        Dim sSQL As String
        Dim bRes As Boolean

        ' bOra is 1 when the locality has at least one datiOrari row and 0 otherwise, and CboLoc
        ' passes it to Prog.ApriClima.
        sSQL = "SELECT L.IDloc, L.nome, IIF((SELECT COUNT(*) FROM datiOrari WHERE IDloc=L.IDloc)>0, 1, 0) AS bOra " &
               "FROM localita L ORDER BY L.nome"

        Using MyDA As New OleDb.OleDbDataAdapter(sSQL, Prog.Clima.ConnCliUte)
            MyDA.Fill(myTable)
        End Using

        ' Checks whether the current ID and name already exist in the table. Single quotes are
        ' doubled so a name containing one does not break the Select filter expression.
        bRes = (myTable.Select(String.Format("IDloc={0} AND nome='{1}'", Prog.Clima.ID, Prog.Clima.Comune.Replace("'", "''"))).Length > 0)

        'Aggiunge il comune attuale
        Dim DrNew = myTable.NewRow
        DrNew("IDloc") = Prog.Clima.ID
        DrNew("bOra") = (TypeOf Prog.Clima Is ClsClimaOra)
        ' If the current locality is already listed, row 0 gets a blank name so it is not shown
        ' twice, and the real row is selected instead.
        DrNew("nome") = If(bRes, "", Prog.Clima.Comune)
        myTable.Rows.InsertAt(DrNew, 0)

        RemoveHandler cboLoc.SelectedIndexChanged, AddressOf CboLoc_SelectedIndexChanged
        cboLoc.DisplayMember = "nome"
        cboLoc.ValueMember = "IDloc"
        cboLoc.DataSource = myTable

        If bRes Then
            cboLoc.SelectedValue = Prog.Clima.ID
        Else
            cboLoc.SelectedIndex = -1
        End If

        AddHandler cboLoc.SelectedIndexChanged, AddressOf CboLoc_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Runs on every activation, not only the first one. Selecting the province first fires
    ''' CboProv_SelectedIndexChanged, which rebuilds cboComune and cboProv2, so the municipality and
    ''' reference province must be set after it.
    ''' </summary>
    Private Sub FrmClima_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        bLoading = False
        ' The selections below only show the stored climate: their handlers leave it as it is.
        bSyncing = True
        With Prog.Clima
            ' Clearing every button first means that if no Tag equals IndNorma, all of them stay
            ' unchecked.
            grpClima.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x) x.Checked = False)
            grpClima.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x) x.Checked = (CInt(x.Tag) = .IndNorma))

            If Not String.IsNullOrEmpty(.Sigla) Then
                cboProv.SelectedIndex = cboProv.FindString(.Sigla.Trim)
                cboComune.SelectedValue = .ID
                cboProv2.SelectedIndex = cboProv2.FindString(.SiglaRif)
            End If


        End With

        bSyncing = False
    End Sub

    ''' <summary>
    ''' The order matters here. The handler writes Sigla, loads that province's municipalities, and
    ''' then builds the reference-province list from confProv with the selected province itself
    ''' inserted at index 0. A negative index empties both dependent lists.
    ''' </summary>
    Private Sub CboProv_SelectedIndexChanged(sender As Object, e As EventArgs)
        If cboProv.SelectedIndex < 0 Then
            cboComune.DataSource = Nothing
            cboProv2.DataSource = Nothing
            Exit Sub
        End If

        Dim DrSel As DataRowView = cboProv.SelectedItem

        If Not bSyncing Then
            Prog.Clima.Sigla = DrSel("sigla").ToString
        End If

        ' Focus separates a user pick from a programmatic selection. Only a user pick resets
        ' Comune to the province name in proper case, for example "ABC DEF" becomes "Abc Def".
        If cboProv.Focused Then
            Prog.Clima.Comune = StrConv(Prog.Clima.Prov, VbStrConv.ProperCase)
        End If


        Dim myTable As New DataTable
        Dim sSQL As String
        sSQL = "SELECT ID, comune FROM comuni WHERE sigla=@sigla ORDER BY comune"
        Using MyDA As New OleDb.OleDbDataAdapter(sSQL, Prog.Clima.ConnCli)
            ' OleDb matches parameters by position, not by name, so this single value fills the
            ' only placeholder.
            MyDA.SelectCommand.Parameters.AddWithValue("@sigla", Prog.Clima.Sigla)
            MyDA.Fill(myTable)
        End Using

        RemoveHandler cboComune.SelectedIndexChanged, AddressOf CboComune_SelectedIndexChanged
        cboComune.DisplayMember = "comune"
        cboComune.ValueMember = "ID"
        cboComune.DataSource = myTable
        cboComune.SelectedIndex = -1
        AddHandler cboComune.SelectedIndexChanged, AddressOf CboComune_SelectedIndexChanged
        ' The handler is attached again before this selection, so only the final match fires it.
        ' FindStringExact returns -1 when Comune is not in the list, and the handler then exits.
        cboComune.SelectedIndex = cboComune.FindStringExact(Prog.Clima.Comune)

        Dim dtTemp As New DataTable
        sSQL = "SELECT P.sigla, P.prov, (P.sigla & ' - ' & P.prov) AS testo " &
               "FROM prov P INNER JOIN confProv C ON P.sigla=C.siglaConf WHERE C.sigla=@sigla ORDER BY P.sigla"
        Using MyDA As New OleDb.OleDbDataAdapter(sSQL, Prog.Clima.ConnCli)
            MyDA.SelectCommand.Parameters.AddWithValue("@sigla", Prog.Clima.Sigla)
            MyDA.Fill(dtTemp)
        End Using

        ' Copies the selected province row to index 0, so the reference list always offers the
        ' province itself first, ahead of the linked provinces.
        Dim DrTemp = CType(cboProv.SelectedItem, DataRowView)
        Dim DrNew = dtTemp.NewRow
        DrNew("sigla") = DrTemp("sigla")
        DrNew("prov") = DrTemp("prov")
        DrNew("testo") = DrTemp("testo")
        dtTemp.Rows.InsertAt(DrNew, 0)

        cboProv2.DisplayMember = "testo"
        cboProv2.DataSource = dtTemp
    End Sub

    Private Sub CboProv2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboProv2.SelectedIndexChanged
        If cboProv2.SelectedIndex < 0 Then
            Exit Sub
        End If

        Dim DrSel As DataRowView = cboProv2.SelectedItem
        If Not bSyncing Then
            ' testo is "sigla - prov", so its first two characters trimmed give the sigla. For
            ' example, "AB - Name" gives "AB". The string is always longer than two characters.
            Prog.Clima.SiglaRif = DrSel("testo").ToString.Substring(0, 2).Trim
        End If
        ScriviDatiStag()
    End Sub

    ''' <summary>
    ''' Stores the municipality ID, then refreshes coordinates before seasonal values, in that
    ''' order.
    ''' </summary>
    Public Sub CboComune_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboComune.SelectedIndexChanged
        If cboComune.SelectedIndex < 0 Then
            Exit Sub
        End If

        If Not bSyncing Then
            Prog.Clima.ID = cboComune.SelectedValue
        End If

        ScriviCoord()
        ScriviDatiStag()
    End Sub

    Private Sub TxtAlt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAlt.KeyPress
        ' Replacing the key with character 0 discards it. Because '.', ',' and '-' count as
        ' punctuation, they are rejected too, while digits and control keys pass.
        If Char.IsLetter(e.KeyChar) Or Char.IsPunctuation(e.KeyChar) Then
            e.KeyChar = ChrW(0)
            Beep()
        End If
    End Sub

    Private Sub TxtAlt_KeyUp(sender As Object, e As EventArgs) Handles txtAlt.KeyUp
        ' Runs on every key release, navigation keys included, and recomputes altitude and
        ' seasonal values each time.
        Prog.Clima.Alt = AnitUtil.Val(txtAlt.Text)
        ScriviDatiStag()
    End Sub

    Private Sub CboFuso_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFuso.SelectedIndexChanged
        ' Inverts the index mapping from the constructor: index 0 gives -12.
        Prog.Clima.FusoOrario = CboFuso.SelectedIndex - 12
    End Sub

    ''' <summary>
    ''' Forms a chain: a change in lblGG updates lblZona, whose change updates lblDrisc and lblTmeR.
    ''' The chain fires only when a label's text actually changes.
    ''' </summary>
    Private Sub LblGG_TextChanged(sender As Object, e As EventArgs) Handles lblGG.TextChanged
        lblZona.Text = Prog.Clima.ZC
    End Sub

    Private Sub LblZona_TextChanged(sender As Object, e As EventArgs) Handles lblZona.TextChanged
        lblDrisc.Text = Prog.Clima.Drisc.ToString
        lblTmeR.Text = Prog.Clima.TmeRisc.ToString("0.0")
    End Sub

    Private Sub TxtCoordMin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLatPr.KeyPress, txtLongPr.KeyPress, TxtLatSec.KeyPress, TxtLongSec.KeyPress
        ' The character returned by AnitUtil.Interi replaces the typed key. Degree boxes use
        ' AnitUtil.Reali instead.
        e.KeyChar = AnitUtil.Interi(e.KeyChar)
    End Sub
    Private Sub TxtCoordGr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLatGr.KeyPress, txtLongGr.KeyPress
        e.KeyChar = AnitUtil.Reali(e.KeyChar)
    End Sub

    Private Sub TxtLatGr_KeyUp(sender As Object, e As KeyEventArgs) Handles txtLatGr.KeyUp
        If txtLatGr.Text = "" Then
            Prog.Clima.LatGr = 0
            Exit Sub
        End If

        ' The text goes through VirgPunto before Val parses it.
        Prog.Clima.LatGr = AnitUtil.Val(AnitUtil.VirgPunto(txtLatGr.Text))

        ' When the typed degrees no longer match the whole degrees of Lat, minutes and seconds are
        ' cleared so stale values do not combine with new degrees.
        If Fix(Prog.Clima.Lat) <> Prog.Clima.LatGr Then
            Prog.Clima.LatMin = 0
            Prog.Clima.LatSec = 0
            txtLatPr.Text = ""
            TxtLatSec.Text = ""
        End If
    End Sub
    Private Sub TxtLatPr_KeyUp(sender As Object, e As KeyEventArgs) Handles txtLatPr.KeyUp
        If txtLatPr.Text = "" Then
            Prog.Clima.LatMin = 0
            Exit Sub
        End If

        ' CInt converts the text, and the box's KeyPress filter governs which characters reach it.
        Prog.Clima.LatMin = CInt(txtLatPr.Text)
    End Sub
    Private Sub TxtLatSec_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtLatSec.KeyUp
        If TxtLatSec.Text = "" Then
            Prog.Clima.LatSec = 0
            Exit Sub
        End If

        Prog.Clima.LatSec = CInt(TxtLatSec.Text)
    End Sub

    Private Sub TxtLongGr_KeyUp(sender As Object, e As KeyEventArgs) Handles txtLongGr.KeyUp
        If txtLongGr.Text = "" Then
            Prog.Clima.LongGr = 0
            Exit Sub
        End If

        Prog.Clima.LongGr = AnitUtil.Val(AnitUtil.VirgPunto(txtLongGr.Text))

        ' Applies the same rule as for latitude, comparing against the whole degrees of
        ' Longitudine.
        If Fix(Prog.Clima.Longitudine) <> Prog.Clima.LongGr Then
            Prog.Clima.LongMin = 0
            Prog.Clima.LongSec = 0

            txtLongPr.Text = ""
            TxtLongSec.Text = ""
        End If
    End Sub
    Private Sub TxtLongPr_KeyUp(sender As Object, e As KeyEventArgs) Handles txtLongPr.KeyUp
        If txtLongPr.Text = "" Then
            Prog.Clima.LongMin = 0
            Exit Sub
        End If

        Prog.Clima.LongMin = CInt(txtLongPr.Text)
    End Sub
    Private Sub TxtLongSec_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtLongSec.KeyUp
        If TxtLongSec.Text = "" Then
            Prog.Clima.LongSec = 0
            Exit Sub
        End If

        Prog.Clima.LongSec = CInt(TxtLongSec.Text)
    End Sub

    ''' <summary>
    ''' Setting CboFuso.SelectedIndex fires its handler, which writes the same offset back. Setting
    ''' txtAlt.Text does not raise KeyUp, so altitude is not parsed again.
    ''' </summary>
    Private Sub ScriviCoord()
        With Prog.Clima
            txtLatGr.Text = .LatGr.ToString
            txtLatPr.Text = .LatMin.ToString
            TxtLatSec.Text = .LatSec.ToString

            txtLongGr.Text = .LongGr.ToString
            txtLongPr.Text = .LongMin.ToString
            TxtLongSec.Text = .LongSec.ToString

            ' Requires FusoOrario between -12 and 12 so that the index falls inside the 25-entry
            ' list.
            CboFuso.SelectedIndex = .FusoOrario + 12

            txtAlt.Text = .Alt.ToString
        End With
    End Sub

    ''' <summary>
    ''' Writing lblGG can start the label chain that begins at LblGG_TextChanged.
    ''' </summary>
    Private Sub ScriviDatiStag()
        With Prog.Clima
            lblGG.Text = .GG.ToString("0")
            lblTprog.Text = .Tprog.ToString("0.0")
            lblIms.Text = .Ims.ToString("0.0")
            lblTme.Text = .Tme.ToString("0.0")
            lblTmeR.Text = .TmeRisc.ToString("0.0")

            lblVento.Text = .VventM.ToString("0.0")
            LblRhoA.Text = .RhoA.ToString("0.000")
        End With
    End Sub

    ''' <summary>
    ''' Each click raises the event for both the button being unchecked and the one being checked.
    ''' Only the newly checked one proceeds, and only after the first activation.
    ''' </summary>
    Private Sub RbtNorma_CheckedChanged(sender As Object, e As EventArgs) Handles rbtNorma94.CheckedChanged, rbtNorma16.CheckedChanged
        Dim rbt As RadioButton = sender

        If bLoading Then
            Exit Sub
        End If

        If Not rbt.Checked Then
            Exit Sub
        End If

        Prog.Clima.IndNorma = CByte(rbt.Tag)
        pnlProv.Visible = True
        PnlLoc.Visible = False
        UcClima1.grdIrr.ReadOnly = True
        pnlNorma.Visible = True

        ' Clearing before re-checking guarantees a CheckedChanged event even if the same button
        ' was already checked, so RbtGG_CheckedChanged recomputes GG.
        grpGG.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x) x.Checked = False)
        If Prog.Clima.IndNorma = 1 Then
            grpGG.Visible = True
            grpGG.Controls.OfType(Of RadioButton).ToList.ForEach(Sub(x) x.Checked = (CInt(x.Tag) = Prog.Clima.IndGG))
        Else
            ' The GG choice is offered only when IndNorma is 1. Any other standard forces
            ' rbtGGdpr.
            grpGG.Visible = False
            rbtGGdpr.Checked = True
        End If

        ScriviCoord()
    End Sub

    Private Sub RbtClimaUte_CheckedChanged(sender As Object, e As EventArgs) Handles RbtClimaUte.CheckedChanged
        If bLoading Then
            Exit Sub
        End If

        If Not RbtClimaUte.Checked Then
            Exit Sub
        End If

        ' Tag is an Object, converted implicitly to the IndNorma type.
        Prog.Clima.IndNorma = RbtClimaUte.Tag
        pnlProv.Visible = False
        PnlLoc.Visible = True
        grpGG.Visible = False
        pnlNorma.Visible = False

        cboLoc.SelectedValue = Prog.Clima.ID

        ScriviCoord()
    End Sub

    Private Sub RbtGG_CheckedChanged(sender As Object, e As EventArgs) Handles rbtGGdpr.CheckedChanged, rbtGGnorma.CheckedChanged
        Dim rbt As RadioButton = sender

        If Not rbt.Checked Then
            Exit Sub
        End If

        ' lblGG is written here and again by ScriviDatiStag, and only the first write can change
        ' the text.
        Prog.Clima.IndGG = CByte(rbt.Tag)
        lblGG.Text = Prog.Clima.GG.ToString("0")
        ScriviDatiStag()
    End Sub

    Private Sub BtnImporta_Click(sender As Object, e As EventArgs) Handles BtnImporta.Click
        ' Converts the screen cursor position to button coordinates so the menu opens where the
        ' user clicked.
        cmsImporta.Show(BtnImporta, BtnImporta.PointToClient(Cursor.Position))
    End Sub

    Private Sub ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MeseToolStripMenuItem.Click, AnnoToolStripMenuItem.Click
        ' The sender decides between the year import and the month import.
        Dim bAnno As Boolean = (sender Is AnnoToolStripMenuItem)

        Prog.ApriClima(bAnno)
        If Prog.Clima.Importa Then
            CaricaLocalita()
            ' Resetting to -1 first makes the following SelectedValue a real change, so
            ' CboLoc_SelectedIndexChanged runs even when the ID is unchanged.
            cboLoc.SelectedIndex = -1
            cboLoc.SelectedValue = Prog.Clima.ID
        End If
    End Sub

    Private Sub CboLoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboLoc.SelectedIndexChanged
        ' Index 0 is the current-climate row inserted by CaricaLocalita. Only that row allows
        ' typing and grid edits, and all other rows are list-only and read-only.
        If cboLoc.SelectedIndex = 0 Then
            cboLoc.DropDownStyle = ComboBoxStyle.DropDown
            UcClima1.grdIrr.ReadOnly = False
        Else
            cboLoc.DropDownStyle = ComboBoxStyle.DropDownList
            UcClima1.grdIrr.ReadOnly = True
        End If

        If cboLoc.SelectedIndex > 0 Then
            Dim drSel As DataRowView = cboLoc.SelectedItem
            ' ApriClima runs before the ID is stored, so the ID lands on whatever Prog.Clima
            ' refers to after that call.
            Prog.ApriClima(Convert.ToBoolean(drSel("bOra")))
            Prog.Clima.ID = cboLoc.SelectedValue

            ScriviCoord()
        End If
    End Sub

    Private Sub BtnDbUte_Click(sender As Object, e As EventArgs) Handles BtnDbUte.Click
        Using Frm As New it.anit.base.FrmLocUte
            Frm.ShowDialog()
        End Using
        ' Reloads after the modal dialog closes, so changes made there appear in cboLoc.
        CaricaLocalita()
    End Sub

    Private Sub BtnRad_Click(sender As Object, e As EventArgs) Handles BtnRad.Click
        ' Opens the form's default instance without blocking this form.
        FrmClimaOraApollo.Show()
    End Sub

    Private Sub FrmClima_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub

    Private Sub PnlLoc_VisibleChanged(sender As Object, e As EventArgs) Handles PnlLoc.VisibleChanged
        If PnlLoc.Visible Then
            If String.IsNullOrEmpty(Prog.Clima.Comune) Then
                ' With no stored municipality, the locality list shows no selection.
                cboLoc.SelectedIndex = -1
            End If
        End If
    End Sub

    Private Sub PnlProv_VisibleChanged(sender As Object, e As EventArgs) Handles pnlProv.VisibleChanged
        If pnlProv.Visible Then
            If String.IsNullOrEmpty(Prog.Clima.Sigla) Then
                ' With no stored province, clearing the selection fires
                ' CboProv_SelectedIndexChanged, which empties the municipality and
                ' reference-province lists.
                cboProv.SelectedIndex = -1
            End If
        End If
    End Sub

    Private Sub txtAlt_TextChanged(sender As Object, e As EventArgs) Handles txtAlt.TextChanged

    End Sub
End Class
