' Main window of the program: a tree on the left lists the project, its windows and each window's
' sections, and selecting a node opens the matching child form. Project state lives in the shared
' Prog and sFile. The new, open and save-as handlers replace or save that state, then PulisciForm
' closes the other forms and CaricaProg rebuilds the tree. ScriviNodo builds one window's section
' nodes from its BOpa value, and TrvProg_AfterSelect maps those node texts back to forms. Closing
' the form offers to save, then closes the database connections.
Imports System.IO
Imports it.anit.base
Imports it.anit.base.AnitEnum
Imports it.anit.base.AnitIO

Public Class FrmMainApollo
	''' <summary>
	''' Download link returned by the update check in the Load handler; while it is empty,
	''' LnkAggiorn_LinkClicked opens a fixed setup link instead.
	''' </summary>
	Dim lnkDl As String = ""
    ''' <summary>
    ''' Size left for child content: the form's width minus the left panel, and its height minus the
    ''' menu and pnlAnit. For example, width 1200 with pnlLeft 250 gives 950.
    ''' </summary>
    Public Function MisuraInt() As Size
		MisuraInt.Width = Width - pnlLeft.Width
        MisuraInt.Height = Height - MenuStrip.Height - pnlAnit.Height
	End Function

	''' <summary>
	''' Closes conn and connUte only if they are open, then the server connection; any exception is
	''' swallowed so the form still finishes closing.
	''' </summary>
	Private Sub FrmMainApollo_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
		Try
            If conn.State = ConnectionState.Open Then conn.Close()
			If connUte.State = ConnectionState.Open Then connUte.Close()
            ChiudiConnServer()
		Catch
		End Try
	End Sub

	Public Sub New()
        InitializeComponent()
		lblAnit.Text = "Apollo " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        ' An empty project is created before the tree is wired, since CaricaProg and
        ' TrvProg_AfterSelect both read Prog.
        Prog = New ClsProgApollo
		' The AfterSelect handler is attached by hand only after this, so selections made while
		' the designer builds the tree open no form.
		TrvProg.Nodes(0).Expand()
        ' Aggiungi le eventuali istruzioni del costruttore dopo la chiamata a InitializeComponent().
        AddHandler TrvProg.AfterSelect, AddressOf TrvProg_AfterSelect
    End Sub

    ''' <summary>
    ''' Closes every open form except this one, walking backwards because each Close removes a form
    ''' from OpenForms and shifts later indices; On Error Resume Next keeps one failing form from
    ''' stopping the loop.
    ''' </summary>
    Private Sub PulisciForm()
        On Error Resume Next
        For i As Integer = My.Application.OpenForms.Count - 1 To 0 Step -1
            If My.Application.OpenForms.Item(i) IsNot Me Then
                My.Application.OpenForms.Item(i).Close()
            End If
        Next
    End Sub

    Private Sub GuidaMenuItem_Click(sender As Object, e As EventArgs) Handles GuidaMenuItem.Click
		Process.Start(percorsoAppl & "/MANUALE/ManualeApollo1.1.pdf")
    End Sub

    Private Sub AboutMenuItem_Click(sender As Object, e As EventArgs) Handles AboutMenuItem.Click
        frmAbout.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds the window list from Prog.Finestre, one node per window in list order, so a node's
    ''' Index equals its window's index in Prog.Finestre, which ScriviNodo and the context menu rely
    ''' on.
    ''' </summary>
    Private Sub CaricaProg()
        With TrvProg
            .BeginUpdate()
            'svuoto l'elenco delle finestre
            .Nodes(0).Nodes("ndFinestre").Nodes.Clear()
            'ricreao l'elenco delle finestre
            For Each Fin As ClsFinestraApollo In Prog.Finestre
                .Nodes(0).Nodes("ndFinestre").Nodes.Add(New TreeNode With {.Text = Fin.Descr})
                ScriviNodo(Prog.Finestre.IndexOf(Fin))
            Next

            'Espando i nodi di primo livello
            .CollapseAll()
            .Nodes(0).Expand()
            .Nodes(0).Nodes("ndFinestre").Expand()

            'Forzo il richiamo del Select
            .SelectedNode = Nothing
            ' ndProg is top-level and matches no case in TrvProg_AfterSelect, so this selection
            ' opens no child form.
            .SelectedNode = TrvProg.Nodes("ndProg")
            .EndUpdate()
        End With
		' The title shows the current project path, which is just the prefix after a new project
		' clears sFile.
		Text = "APOLLO 1 - " & sFile
    End Sub

    ''' <summary>
    ''' Lets the user pick anitU.db. Its folder becomes percorsoDb, the previous value is kept in
    ''' old_percorsoDb, and the new folder is written to percorsoDb.txt under percorsoUte. The user
    ''' connection is then reopened and the activation check rerun. Cancelling the dialog changes
    ''' nothing.
    ''' </summary>
    Private Sub ImpostaPercorsoDatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImpostaPercorsoDatabaseToolStripMenuItem.Click
        Dim diag As New OpenFileDialog With {
            .InitialDirectory = percorsoDb,
                .Filter = "File anitU.db|anitU.db",
                .Title = "Seleziona il file di archivio utente"
        }
		If diag.ShowDialog() <> DialogResult.OK Then Exit Sub
		old_percorsoDb = percorsoDb
		percorsoDb = IO.Path.GetDirectoryName(diag.FileName)
        IO.File.WriteAllText(percorsoUte & "\percorsoDb.txt", percorsoDb)
        MessageBox.Show($"Selezionato il percorso '{percorsoDb}'", "Modifica percorso archivio", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		ApriConnUte()
        AnitAttiv.AvviaSoftware(AnitAttiv.VerifAttiv(True), Sub() Show())
    End Sub

    Private Sub LnkAggiorn_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAggiorn.LinkClicked
		If lnkDl = "" Then
			Process.Start("http://www.software-termico.example/wp-content/uploads/2016/06/SetupApollo10.zip")
		Else
			Process.Start(lnkDl)
		End If
    End Sub

    ''' <summary>
    ''' Rebuilds the section nodes of one window; Index must be valid for both Prog.Finestre and the
    ''' ndFinestre nodes. BOpa 0 gives Dati geometrici, Telaio, Superficie vetrata, Giunzioni,
    ''' Chiusure oscuranti, Schermature mobili, Risultati, Relazione. BOpa 1 adds Pannello opaco
    ''' after Superficie vetrata. BOpa 2 gives Dati geometrici, Telaio, Pannello opaco, Giunzioni,
    ''' Risultati, Relazione.
    ''' </summary>
    Public Sub ScriviNodo(Index As Integer)
        Dim Fin As ClsFinestraApollo = Prog.Finestre(Index)
        Dim Nodo As TreeNode = TrvProg.Nodes(0).Nodes("ndFinestre").Nodes(Index)
        Nodo.Nodes.Clear()
        Nodo.Nodes.Add(New TreeNode("Dati geometrici"))
        Nodo.Nodes.Add(New TreeNode("Telaio"))
        ' indice is where Giunzioni sits, so later inserts land just before it.
        Dim indice As Integer = Nodo.Nodes.Add(New TreeNode("Giunzioni"))
        If Fin.BOpa < 2 Then
            Nodo.Nodes.Insert(indice, New TreeNode("Superficie vetrata"))
            indice += 1
            Nodo.Nodes.Add(New TreeNode("Chiusure oscuranti"))
            Nodo.Nodes.Add(New TreeNode("Schermature mobili"))
        End If
        If Fin.BOpa > 0 Then
            Nodo.Nodes.Insert(indice, New TreeNode("Pannello opaco"))
        End If
        Nodo.Nodes.Add(New TreeNode("Risultati"))
        Nodo.Nodes.Add(New TreeNode("Relazione"))
    End Sub

    Private Sub SalvaTuttiGliElementiInArchivioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvaTuttiGliElementiInArchivioToolStripMenuItem.Click
        SalvaArch()
    End Sub

    Private Sub LicenzaDusoDeiSoftwareANITToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LicenzaDusoDeiSoftwareANITToolStripMenuItem.Click
		Process.Start("http://www.software-termico.example/docs/software/LicenzaSoftware.pdf")
    End Sub

    ''' <summary>
    ''' The pointer shows a resize cursor to the right of the tree. Dragging with the left button
    ''' sets the panel width to the pointer X plus 5, so X = 300 gives 305.
    ''' </summary>
    Private Sub PnlLeft_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlLeft.MouseMove
        If e.X > TrvProg.Left + TrvProg.Width Then
            pnlLeft.Cursor = Cursors.SizeWE
        Else
            pnlLeft.Cursor = Cursors.Default
        End If
        TrvProg.Cursor = Cursors.Default
        If e.Button = MouseButtons.Left Then
            pnlLeft.Width = e.X + 5
        End If
    End Sub

    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EsciToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub TrvProg_BeforeCollapse(sender As Object, e As TreeViewCancelEventArgs) Handles TrvProg.BeforeCollapse
        ' Clicking a node's label does not collapse it; the +/- sign still does, since the hit
        ' test reads the current mouse position.
        e.Cancel = TrvProg.HitTest(TrvProg.PointToClient(MousePosition)).Location = TreeViewHitTestLocations.Label
    End Sub

    Private Sub TrvProg_BeforeExpand(sender As Object, e As TreeViewCancelEventArgs) Handles TrvProg.BeforeExpand
        If TrvProg.HitTest(TrvProg.PointToClient(MousePosition)).Location <> TreeViewHitTestLocations.Label Then e.Cancel = False
    End Sub

    Private Sub TrvProg_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TrvProg.NodeMouseClick
        'Espandi il nodo se sono sul nodo o sul segno +/- ma non fuori del nodo (ad esempio al centro)
        If e.X > e.Node.Bounds.Left Then
            If e.X < e.Node.Bounds.Right Then
                If e.Node.Nodes.Count > 0 Then
                    e.Node.Expand()
                End If
            End If
        End If

        ' Level 2 nodes are windows. Selecting one here fires AfterSelect, which opens its
        ' geometry form, and the menu then acts on SelectedNode.Index as the window's index.
        If e.Button = MouseButtons.Right AndAlso e.Node.Level = 2 Then
            TrvProg.SelectedNode = e.Node
            MnuFinestra.Show(TrvProg, e.Location)
        End If
    End Sub

    Private Sub DuplicaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DuplicaToolStripMenuItem.Click

        FrmFinestre.Duplica(TrvProg.SelectedNode.Index)
    End Sub

    Private Sub EliminaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminaToolStripMenuItem.Click
        FrmFinestre.Elimina(TrvProg.SelectedNode.Index)
    End Sub

    Private Sub SalvaInArchivioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvaInArchivioToolStripMenuItem.Click
        FrmFinestre.Salva(TrvProg.SelectedNode.Index)
    End Sub


    Private Sub VideoTutorialToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VideoTutorialToolStripMenuItem.Click
        Process.Start("https://www.youtube.com/playlist?list=PLlBumpttzZAYmWN--bOHbPshmrGdNEV1x")
    End Sub

    Private Sub ArchivioSerramentiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArchivioSerramentiToolStripMenuItem.Click
        ' Using disposes the dialog after it closes. New windows get the project's Clima, and each
        ' chosen window goes to FrmFinestre.Aggiungi.
        Using FrmArchivioSerr As New FrmApriFin
            FrmArchivioSerr.btnApriMany.Visible = True
            FrmArchivioSerr.CallNewFinestra = Function() New ClsFinestraApollo(Prog.Clima)
            FrmArchivioSerr.CallAddFinestra = Sub(fin) FrmFinestre.Aggiungi(fin)
            FrmArchivioSerr.ShowDialog()
        End Using


    End Sub

    Private Sub ArchivioVetriToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArchivioVetriToolStripMenuItem.Click
        FrmArchVetri.ShowDialog()
    End Sub


    ''' <summary>
    ''' Offers to save only when the project has windows; Cancel aborts, and Yes awaits the save
    ''' before the project is replaced and the tree rebuilt.
    ''' </summary>
    Private Async Sub MnuItemNuovoProg_Click(sender As Object, e As EventArgs) Handles mnuItemNuovoProg.Click
        If Prog.Finestre.Any Then
            Dim DiagRes = MessageBox.Show("Salvare il progetto corrente?", "Salva", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If DiagRes = DialogResult.Cancel Then Return
            If DiagRes = DialogResult.Yes Then Await SalvaProgApollo()
        End If
		Prog = New ClsProgApollo
		sFile = ""
        PulisciForm()
		CaricaProg()
	End Sub

    Private Async Sub MnuItemSalvaProg_Click(sender As Object, e As EventArgs) Handles mnuItemSalvaProg.Click
        Await SalvaProgApollo()
    End Sub

    Private Async Sub MnuItemApriProg_Click(sender As Object, e As EventArgs) Handles mnuItemApriProg.Click
        Dim DiagRes As DialogResult
        If Prog.Finestre.Any Then
            DiagRes = MessageBox.Show("Salvare il progetto corrente?", "Salva", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If DiagRes = DialogResult.Cancel Then Return
            If DiagRes = DialogResult.Yes Then Await SalvaProgApollo()
        End If

        ' Cancelling here keeps the current project, already saved if Yes was chosen.
        Dim DialFile As New OpenFileDialog With {.Filter = "File APOLLO (*.apollo)|*.apollo"}
        DiagRes = DialFile.ShowDialog(Me)
        If DiagRes = DialogResult.Cancel Then Return
		' sFile is set before ApriProgApollo is awaited; the old forms are closed only after the
		' new project has loaded.
		sFile = DialFile.FileName
        Await ApriProgApollo()
		PulisciForm()
        CaricaProg()
    End Sub

	''' <summary>
	''' An async handler cannot hold the close while it awaits, so the close is cancelled first.
	''' After a successful save, the handler is removed so the new Close is not intercepted and the
	''' prompt does not repeat. If the save fails, the form stays open. No skips saving, and an
	''' empty project closes without asking.
	''' </summary>
	Private Async Sub FrmMainApollo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
		If Prog.Finestre.Any Then
            Dim DiagRes = MessageBox.Show("Salvare il progetto corrente?", "Chiusura in corso", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If DiagRes = DialogResult.Cancel Then
                e.Cancel = True
            ElseIf DiagRes = DialogResult.Yes Then
                e.Cancel = True
                Try
                    Await SalvaProgApollo()
                    RemoveHandler FormClosing, AddressOf FrmMainApollo_FormClosing
                    Close()
                Catch ex As Exception
                    MessageBox.Show($"Errore durante il salvataggio: {ex.Message}", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
	End Sub

	Private Async Sub FrmMainApollo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' Testing the backing field avoids My.Forms creating a splash form just to close it.
		If My.Forms.m_FrmSplash IsNot Nothing Then FrmSplash.Close()

        ' VerificaAggiorn yields the new version at index 0 and its download link at index 1; an
        ' empty version hides the link.
        If String.IsNullOrEmpty(AnitAttiv.VerificaAggiorn()(0)) Then
            lnkAggiorn.Visible = False
        Else
            lnkAggiorn.Text = "È disponibile la versione " & AnitAttiv.VerificaAggiorn()(0) & ". Scaricala ora."
            lnkDl = AnitAttiv.VerificaAggiorn()(1)
            lnkAggiorn.Visible = True
        End If

		' A command-line argument is taken as a project path. Its quotes are stripped, so a quoted
		' path with spaces opens too, and the project is loaded into the tree.
		If Command() <> "" Then
			sFile = Command.Replace("""", "")
			Await ApriProgApollo()
            CaricaProg()
        End If
	End Sub

    ''' <summary>
    ''' The dialog result is not checked; an empty FileName is treated as cancel. sFile is replaced
    ''' before saving, so the save writes to the new file.
    ''' </summary>
    Private Async Sub SalvaConNomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvaConNomeToolStripMenuItem.Click
        Dim DialogSalvPro As New SaveFileDialog With {.Filter = "File APOLLO (*.apollo)|*.apollo"}
        DialogSalvPro.ShowDialog(Me)
        If String.IsNullOrEmpty(DialogSalvPro.FileName) Then Return
		sFile = DialogSalvPro.FileName
        Await SalvaProgApollo()
    End Sub

    ''' <summary>
    ''' Opens the child form of the selected node: the project's lists, or one part of the window
    ''' under ndFinestre (level 2, or its children), given that window before it shows.
    ''' </summary>
    Private Sub TrvProg_AfterSelect(sender As Object, e As TreeViewEventArgs)
        If e.Node Is Nothing Then Exit Sub
        Dim frm As Form = Nothing
        Dim fin As ClsFinestraApollo = Nothing
        Select Case e.Node.Name
            Case "ndClimaEst" : frm = FrmClima
            Case "ndEdificio" : frm = FrmDatiEdif
            Case "ndFinestre" : frm = FrmFinestre
            Case "ndRelProg" : frm = FrmRel
        End Select
        If frm Is Nothing AndAlso e.Node.Level >= 2 Then
            ' None while the tree drops the nodes of a replaced list (new or opened project): nothing to show.
            fin = Prog.Finestre.ElementAtOrDefault(If(e.Node.Level = 2, e.Node, e.Node.Parent).Index)
            If fin Is Nothing Then Exit Sub
            ' A window node itself opens its geometry form; deeper nodes are matched by the texts
            ' ScriviNodo gives them.
            Select Case If(e.Node.Level = 2, "Dati geometrici", e.Node.Text)
                Case "Dati geometrici" : frm = FrmGeom
                Case "Telaio" : frm = FrmTelai
                Case "Superficie vetrata" : frm = FrmVetri
                Case "Pannello opaco" : frm = FrmPannello
                Case "Giunzioni" : frm = FrmGiunti
                Case "Chiusure oscuranti" : frm = FrmOscur
                Case "Schermature mobili" : frm = FrmScherm
                Case "Risultati" : frm = FrmRisFin
                Case "Relazione"
                    ' The report is shown modally and leaves frm empty. Clearing the selection on
                    ' close lets Relazione be chosen again and raise AfterSelect.
                    Using rep As New FrmRtfRep(AnitGraf.colApollo)
                        rep.Text = "Relazione - " & fin.Descr
                        rep.doc = fin.CreaDoc
                        rep.CallChiudi = Sub() TrvProg.SelectedNode = Nothing
                        rep.ShowDialog()
                    End Using
            End Select
        End If
        ' The recursive call below sees the form closed, so it does not loop.
        If frm Is Nothing Then Exit Sub
        ' A form already open gets no new Activated event (Mono raises none for a child brought back), which loads its
        ' data: closed first (with the window it still holds), it comes back new.
        If frm.Visible Then frm.Close() : TrvProg_AfterSelect(sender, e) : Exit Sub
        ' Every window form has a field finestra.
        If fin IsNot Nothing Then CObj(frm).finestra = fin
        frm.Show()
        frm.BringToFront()
        frm.Activate()
    End Sub
End Class
