<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMainApollo
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ndClimaEst As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dati climatici")
        Dim ndEdificio As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dati dell'edificio")
        Dim ndFinestre As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Elenco serramenti")
        Dim ndRelProg As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Relazione di progetto")
        Dim ndProg As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dati di progetto", New System.Windows.Forms.TreeNode() {ndClimaEst, ndEdificio, ndFinestre, ndRelProg})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMainApollo))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.mnuProg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuItemNuovoProg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuItemApriProg = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuItemSalvaProg = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaConNomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalvaTuttiGliElementiInArchivioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StrumentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchivioSerramentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImpostaPercorsoDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuidaMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoTutorialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenzaDusoDeiSoftwareANITToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlAnit = New System.Windows.Forms.Panel()
        Me.lnkAggiorn = New System.Windows.Forms.LinkLabel()
        Me.lblAnit = New System.Windows.Forms.Label()
        Me.pnlSfondo = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTep = New System.Windows.Forms.Label()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.lblIDfin = New System.Windows.Forms.Label()
        Me.prbCalc = New System.Windows.Forms.ProgressBar()
        Me.TrvProg = New System.Windows.Forms.TreeView()
        Me.imlTree = New System.Windows.Forms.ImageList(Me.components)
        Me.MnuFinestra = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DuplicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliminaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaInArchivioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchivioVetriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip.SuspendLayout()
        Me.pnlAnit.SuspendLayout()
        Me.pnlSfondo.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.MnuFinestra.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.White
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProg, Me.StrumentiToolStripMenuItem, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1280, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'mnuProg
        '
        Me.mnuProg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuItemNuovoProg, Me.mnuItemApriProg, Me.mnuItemSalvaProg, Me.SalvaConNomeToolStripMenuItem, Me.ToolStripMenuItem1, Me.SalvaTuttiGliElementiInArchivioToolStripMenuItem, Me.ToolStripMenuItem2, Me.EsciToolStripMenuItem})
        Me.mnuProg.Name = "mnuProg"
        Me.mnuProg.Size = New System.Drawing.Size(65, 20)
        Me.mnuProg.Text = "Progetto"
        '
        'mnuItemNuovoProg
        '
        Me.mnuItemNuovoProg.Name = "mnuItemNuovoProg"
        Me.mnuItemNuovoProg.ShortcutKeyDisplayString = "(Ctrl+N)"
        Me.mnuItemNuovoProg.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuItemNuovoProg.Size = New System.Drawing.Size(249, 22)
        Me.mnuItemNuovoProg.Text = "Nuovo"
        '
        'mnuItemApriProg
        '
        Me.mnuItemApriProg.Name = "mnuItemApriProg"
        Me.mnuItemApriProg.ShortcutKeyDisplayString = "(Ctrl+O)"
        Me.mnuItemApriProg.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuItemApriProg.Size = New System.Drawing.Size(249, 22)
        Me.mnuItemApriProg.Text = "Apri"
        '
        'mnuItemSalvaProg
        '
        Me.mnuItemSalvaProg.Name = "mnuItemSalvaProg"
        Me.mnuItemSalvaProg.ShortcutKeyDisplayString = "(Ctrl+S)"
        Me.mnuItemSalvaProg.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuItemSalvaProg.Size = New System.Drawing.Size(249, 22)
        Me.mnuItemSalvaProg.Text = "Salva"
        '
        'SalvaConNomeToolStripMenuItem
        '
        Me.SalvaConNomeToolStripMenuItem.Name = "SalvaConNomeToolStripMenuItem"
        Me.SalvaConNomeToolStripMenuItem.ShortcutKeyDisplayString = "(Ctrl+Shift+N)"
        Me.SalvaConNomeToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SalvaConNomeToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.SalvaConNomeToolStripMenuItem.Text = "Salva con nome"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(246, 6)
        '
        'SalvaTuttiGliElementiInArchivioToolStripMenuItem
        '
        Me.SalvaTuttiGliElementiInArchivioToolStripMenuItem.Name = "SalvaTuttiGliElementiInArchivioToolStripMenuItem"
        Me.SalvaTuttiGliElementiInArchivioToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.SalvaTuttiGliElementiInArchivioToolStripMenuItem.Text = "Salva tutti i serramenti in archivio"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(246, 6)
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.EsciToolStripMenuItem.Text = "Esci"
        '
        'StrumentiToolStripMenuItem
        '
        Me.StrumentiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivioSerramentiToolStripMenuItem, Me.ArchivioVetriToolStripMenuItem, Me.ToolStripSeparator1, Me.ImpostaPercorsoDatabaseToolStripMenuItem})
        Me.StrumentiToolStripMenuItem.Name = "StrumentiToolStripMenuItem"
        Me.StrumentiToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.StrumentiToolStripMenuItem.Text = "Archivio"
        '
        'ArchivioSerramentiToolStripMenuItem
        '
        Me.ArchivioSerramentiToolStripMenuItem.Name = "ArchivioSerramentiToolStripMenuItem"
        Me.ArchivioSerramentiToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ArchivioSerramentiToolStripMenuItem.Text = "Archivio serramenti"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(212, 6)
        '
        'ImpostaPercorsoDatabaseToolStripMenuItem
        '
        Me.ImpostaPercorsoDatabaseToolStripMenuItem.Name = "ImpostaPercorsoDatabaseToolStripMenuItem"
        Me.ImpostaPercorsoDatabaseToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ImpostaPercorsoDatabaseToolStripMenuItem.Text = "Modifica percorso archivio"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GuidaMenuItem, Me.VideoTutorialToolStripMenuItem, Me.LicenzaDusoDeiSoftwareANITToolStripMenuItem, Me.AboutMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(24, 20)
        Me.HelpMenu.Text = "?"
        '
        'GuidaMenuItem
        '
        Me.GuidaMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.GuidaMenuItem.Name = "GuidaMenuItem"
        Me.GuidaMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.GuidaMenuItem.Text = "Manuale del software"
        '
        'VideoTutorialToolStripMenuItem
        '
        Me.VideoTutorialToolStripMenuItem.Name = "VideoTutorialToolStripMenuItem"
        Me.VideoTutorialToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.VideoTutorialToolStripMenuItem.Text = "Video tutorial"
        '
        'LicenzaDusoDeiSoftwareANITToolStripMenuItem
        '
        Me.LicenzaDusoDeiSoftwareANITToolStripMenuItem.Name = "LicenzaDusoDeiSoftwareANITToolStripMenuItem"
        Me.LicenzaDusoDeiSoftwareANITToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.LicenzaDusoDeiSoftwareANITToolStripMenuItem.Text = "Licenza d'uso"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = "AboutMenuItem"
        Me.AboutMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.AboutMenuItem.Text = "Informazioni su..."
        '
        'pnlAnit
        '
        Me.pnlAnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.pnlAnit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlAnit.Controls.Add(Me.lnkAggiorn)
        Me.pnlAnit.Controls.Add(Me.lblAnit)
        Me.pnlAnit.Controls.Add(Me.pnlSfondo)
        Me.pnlAnit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlAnit.Location = New System.Drawing.Point(232, 678)
        Me.pnlAnit.Name = "pnlAnit"
        Me.pnlAnit.Size = New System.Drawing.Size(1048, 68)
        Me.pnlAnit.TabIndex = 25
        '
        'lnkAggiorn
        '
        Me.lnkAggiorn.ActiveLinkColor = System.Drawing.Color.Black
        Me.lnkAggiorn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkAggiorn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkAggiorn.ForeColor = System.Drawing.Color.Black
        Me.lnkAggiorn.LinkColor = System.Drawing.Color.Black
        Me.lnkAggiorn.Location = New System.Drawing.Point(741, 6)
        Me.lnkAggiorn.Name = "lnkAggiorn"
        Me.lnkAggiorn.Size = New System.Drawing.Size(300, 20)
        Me.lnkAggiorn.TabIndex = 31
        Me.lnkAggiorn.TabStop = True
        Me.lnkAggiorn.Text = "È disponibile la versione 1.0.0. Scaricala adesso."
        Me.lnkAggiorn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkAggiorn.Visible = False
        Me.lnkAggiorn.VisitedLinkColor = System.Drawing.Color.Red
        '
        'lblAnit
        '
        Me.lblAnit.AutoSize = True
        Me.lblAnit.BackColor = System.Drawing.Color.Transparent
        Me.lblAnit.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnit.Location = New System.Drawing.Point(4, 7)
        Me.lblAnit.Name = "lblAnit"
        Me.lblAnit.Size = New System.Drawing.Size(117, 18)
        Me.lblAnit.TabIndex = 27
        Me.lblAnit.Text = "Apollo 1.0.10"
        '
        'pnlSfondo
        '
        Me.pnlSfondo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSfondo.BackColor = System.Drawing.Color.Black
        Me.pnlSfondo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlSfondo.Controls.Add(Me.Label1)
        Me.pnlSfondo.Controls.Add(Me.lblTep)
        Me.pnlSfondo.Location = New System.Drawing.Point(-1, 32)
        Me.pnlSfondo.Name = "pnlSfondo"
        Me.pnlSfondo.Size = New System.Drawing.Size(1047, 32)
        Me.pnlSfondo.TabIndex = 28
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(5, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(516, 18)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Analisi dell'involucro trasparente e controllo delle schermature"
        '
        'lblTep
        '
        Me.lblTep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTep.AutoSize = True
        Me.lblTep.BackColor = System.Drawing.Color.Transparent
        Me.lblTep.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTep.ForeColor = System.Drawing.Color.White
        Me.lblTep.Location = New System.Drawing.Point(889, 3)
        Me.lblTep.Name = "lblTep"
        Me.lblTep.Size = New System.Drawing.Size(153, 26)
        Me.lblTep.TabIndex = 28
        Me.lblTep.Text = "Sviluppato da Esempio Software" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tutti i diritti sono riservati"
        Me.lblTep.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlLeft
        '
        Me.pnlLeft.BackColor = System.Drawing.Color.Black
        Me.pnlLeft.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlLeft.Controls.Add(Me.lblIDfin)
        Me.pnlLeft.Controls.Add(Me.prbCalc)
        Me.pnlLeft.Controls.Add(Me.TrvProg)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 24)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(232, 722)
        Me.pnlLeft.TabIndex = 31
        '
        'lblIDfin
        '
        Me.lblIDfin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblIDfin.AutoSize = True
        Me.lblIDfin.Location = New System.Drawing.Point(8, 667)
        Me.lblIDfin.Name = "lblIDfin"
        Me.lblIDfin.Size = New System.Drawing.Size(0, 13)
        Me.lblIDfin.TabIndex = 37
        '
        'prbCalc
        '
        Me.prbCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.prbCalc.Location = New System.Drawing.Point(8, 693)
        Me.prbCalc.Name = "prbCalc"
        Me.prbCalc.Size = New System.Drawing.Size(212, 18)
        Me.prbCalc.TabIndex = 35
        Me.prbCalc.Visible = False
        '
        'TrvProg
        '
        Me.TrvProg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrvProg.HideSelection = False
        Me.TrvProg.ImageIndex = 0
        Me.TrvProg.ImageList = Me.imlTree
        Me.TrvProg.Location = New System.Drawing.Point(8, 10)
        Me.TrvProg.Name = "TrvProg"
        ndClimaEst.Name = "ndClimaEst"
        ndClimaEst.Text = "Dati climatici"
        ndEdificio.Name = "ndEdificio"
        ndEdificio.Text = "Dati dell'edificio"
        ndFinestre.Name = "ndFinestre"
        ndFinestre.Text = "Elenco serramenti"
        ndRelProg.Name = "ndRelProg"
        ndRelProg.Text = "Relazione di progetto"
        ndProg.Name = "ndProg"
        ndProg.Text = "Dati di progetto"
        Me.TrvProg.Nodes.AddRange(New System.Windows.Forms.TreeNode() {ndProg})
        Me.TrvProg.SelectedImageIndex = 1
        Me.TrvProg.Size = New System.Drawing.Size(212, 677)
        Me.TrvProg.TabIndex = 32
        '
        'imlTree
        '
        Me.imlTree.ImageStream = CType(resources.GetObject("imlTree.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTree.TransparentColor = System.Drawing.Color.Transparent
        Me.imlTree.Images.SetKeyName(0, "biancoGrigio.png")
        Me.imlTree.Images.SetKeyName(1, "rosso.png")
        '
        'MnuFinestra
        '
        Me.MnuFinestra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DuplicaToolStripMenuItem, Me.EliminaToolStripMenuItem, Me.SalvaInArchivioToolStripMenuItem})
        Me.MnuFinestra.Name = "MnuFinestra"
        Me.MnuFinestra.Size = New System.Drawing.Size(160, 70)
        '
        'DuplicaToolStripMenuItem
        '
        Me.DuplicaToolStripMenuItem.Name = "DuplicaToolStripMenuItem"
        Me.DuplicaToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.DuplicaToolStripMenuItem.Text = "Duplica"
        '
        'EliminaToolStripMenuItem
        '
        Me.EliminaToolStripMenuItem.Name = "EliminaToolStripMenuItem"
        Me.EliminaToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.EliminaToolStripMenuItem.Text = "Elimina"
        '
        'SalvaInArchivioToolStripMenuItem
        '
        Me.SalvaInArchivioToolStripMenuItem.Name = "SalvaInArchivioToolStripMenuItem"
        Me.SalvaInArchivioToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.SalvaInArchivioToolStripMenuItem.Text = "Salva in archivio"
        '
        'ArchivioVetriToolStripMenuItem
        '
        Me.ArchivioVetriToolStripMenuItem.Name = "ArchivioVetriToolStripMenuItem"
        Me.ArchivioVetriToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ArchivioVetriToolStripMenuItem.Text = "Archivio vetri"
        '
        'FrmMainApollo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1280, 746)
        Me.Controls.Add(Me.pnlAnit)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = Global.Apollo.My.Resources.Resources.apollo
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "FrmMainApollo"
        Me.Text = "APOLLO 1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.pnlAnit.ResumeLayout(False)
        Me.pnlAnit.PerformLayout()
        Me.pnlSfondo.ResumeLayout(False)
        Me.pnlSfondo.PerformLayout()
        Me.pnlLeft.ResumeLayout(False)
        Me.pnlLeft.PerformLayout()
        Me.MnuFinestra.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpMenu As ToolStripMenuItem
    Friend WithEvents GuidaMenuItem As ToolStripMenuItem
    Friend WithEvents AboutMenuItem As ToolStripMenuItem
    Friend WithEvents ToolTip As ToolTip
    Friend WithEvents MenuStrip As MenuStrip
    Friend WithEvents pnlAnit As Panel
    Friend WithEvents pnlSfondo As Panel
    Friend WithEvents lblAnit As Label
    Friend WithEvents lblTep As Label
    Friend WithEvents mnuProg As ToolStripMenuItem
    Friend WithEvents mnuItemNuovoProg As ToolStripMenuItem
    Friend WithEvents mnuItemApriProg As ToolStripMenuItem
    Friend WithEvents mnuItemSalvaProg As ToolStripMenuItem
    Friend WithEvents pnlLeft As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents StrumentiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImpostaPercorsoDatabaseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SalvaConNomeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents EsciToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TrvProg As TreeView
    Friend WithEvents prbCalc As ProgressBar
    Friend WithEvents lblIDfin As Label
    Friend WithEvents SalvaTuttiGliElementiInArchivioToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents imlTree As ImageList
    Friend WithEvents LicenzaDusoDeiSoftwareANITToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents lnkAggiorn As LinkLabel
    Friend WithEvents MnuFinestra As ContextMenuStrip
    Friend WithEvents DuplicaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EliminaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SalvaInArchivioToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VideoTutorialToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ArchivioSerramentiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ArchivioVetriToolStripMenuItem As ToolStripMenuItem
End Class
