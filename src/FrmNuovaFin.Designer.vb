<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNuovaFin
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboCat = New System.Windows.Forms.ComboBox()
        Me.lblFin9c = New System.Windows.Forms.Label()
        Me.lblFin2c = New System.Windows.Forms.Label()
        Me.lblFin1c = New System.Windows.Forms.Label()
        Me.lblFin9b = New System.Windows.Forms.Label()
        Me.lblFin8b = New System.Windows.Forms.Label()
        Me.lblFin7b = New System.Windows.Forms.Label()
        Me.lblFin6b = New System.Windows.Forms.Label()
        Me.lblFin5b = New System.Windows.Forms.Label()
        Me.lblFin8a = New System.Windows.Forms.Label()
        Me.lblFin7a = New System.Windows.Forms.Label()
        Me.lblFin6a = New System.Windows.Forms.Label()
        Me.lblFin5a = New System.Windows.Forms.Label()
        Me.lblFin9a = New System.Windows.Forms.Label()
        Me.lblFin4a = New System.Windows.Forms.Label()
        Me.lblFin3a = New System.Windows.Forms.Label()
        Me.lblFin2a = New System.Windows.Forms.Label()
        Me.lblFin1a = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.SchemaApollo
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Controls.Add(Me.cboCat)
        Me.Panel1.Controls.Add(Me.lblFin9c)
        Me.Panel1.Controls.Add(Me.lblFin2c)
        Me.Panel1.Controls.Add(Me.lblFin1c)
        Me.Panel1.Controls.Add(Me.lblFin9b)
        Me.Panel1.Controls.Add(Me.lblFin8b)
        Me.Panel1.Controls.Add(Me.lblFin7b)
        Me.Panel1.Controls.Add(Me.lblFin6b)
        Me.Panel1.Controls.Add(Me.lblFin5b)
        Me.Panel1.Controls.Add(Me.lblFin8a)
        Me.Panel1.Controls.Add(Me.lblFin7a)
        Me.Panel1.Controls.Add(Me.lblFin6a)
        Me.Panel1.Controls.Add(Me.lblFin5a)
        Me.Panel1.Controls.Add(Me.lblFin9a)
        Me.Panel1.Controls.Add(Me.lblFin4a)
        Me.Panel1.Controls.Add(Me.lblFin3a)
        Me.Panel1.Controls.Add(Me.lblFin2a)
        Me.Panel1.Controls.Add(Me.lblFin1a)
        Me.Panel1.Location = New System.Drawing.Point(15, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(896, 627)
        Me.Panel1.TabIndex = 0
        '
        'cboCat
        '
        Me.cboCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCat.FormattingEnabled = True
        Me.cboCat.Location = New System.Drawing.Point(3, 12)
        Me.cboCat.Name = "cboCat"
        Me.cboCat.Size = New System.Drawing.Size(265, 21)
        Me.cboCat.TabIndex = 10
        '
        'lblFin9c
        '
        Me.lblFin9c.BackColor = System.Drawing.Color.Transparent
        Me.lblFin9c.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin9c.Location = New System.Drawing.Point(111, 391)
        Me.lblFin9c.Name = "lblFin9c"
        Me.lblFin9c.Size = New System.Drawing.Size(62, 94)
        Me.lblFin9c.TabIndex = 15
        Me.lblFin9c.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.lblFin9c, "Chiusura opaca con altra geometria")
        '
        'lblFin2c
        '
        Me.lblFin2c.BackColor = System.Drawing.Color.Transparent
        Me.lblFin2c.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin2c.Location = New System.Drawing.Point(207, 405)
        Me.lblFin2c.Name = "lblFin2c"
        Me.lblFin2c.Size = New System.Drawing.Size(61, 101)
        Me.lblFin2c.TabIndex = 16
        Me.lblFin2c.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.lblFin2c, "Chiusura opaca a 2 ante")
        '
        'lblFin1c
        '
        Me.lblFin1c.BackColor = System.Drawing.Color.Transparent
        Me.lblFin1c.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin1c.Location = New System.Drawing.Point(281, 424)
        Me.lblFin1c.Name = "lblFin1c"
        Me.lblFin1c.Size = New System.Drawing.Size(56, 97)
        Me.lblFin1c.TabIndex = 17
        Me.lblFin1c.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.lblFin1c, "Chiusura opaca a 1 anta")
        '
        'lblFin9b
        '
        Me.lblFin9b.BackColor = System.Drawing.Color.Transparent
        Me.lblFin9b.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin9b.Location = New System.Drawing.Point(208, 324)
        Me.lblFin9b.Name = "lblFin9b"
        Me.lblFin9b.Size = New System.Drawing.Size(133, 79)
        Me.lblFin9b.TabIndex = 14
        Me.lblFin9b.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.lblFin9b, "Altra geometria con pannello opaco")
        '
        'lblFin8b
        '
        Me.lblFin8b.BackColor = System.Drawing.Color.Transparent
        Me.lblFin8b.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin8b.Location = New System.Drawing.Point(659, 302)
        Me.lblFin8b.Name = "lblFin8b"
        Me.lblFin8b.Size = New System.Drawing.Size(82, 80)
        Me.lblFin8b.TabIndex = 12
        Me.lblFin8b.Tag = "8"
        Me.ToolTip1.SetToolTip(Me.lblFin8b, "4 ante con pannello opaco")
        '
        'lblFin7b
        '
        Me.lblFin7b.BackColor = System.Drawing.Color.Transparent
        Me.lblFin7b.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin7b.Location = New System.Drawing.Point(552, 346)
        Me.lblFin7b.Name = "lblFin7b"
        Me.lblFin7b.Size = New System.Drawing.Size(79, 79)
        Me.lblFin7b.TabIndex = 11
        Me.lblFin7b.Tag = "7"
        Me.ToolTip1.SetToolTip(Me.lblFin7b, "3 ante con pannello opaco")
        '
        'lblFin6b
        '
        Me.lblFin6b.BackColor = System.Drawing.Color.Transparent
        Me.lblFin6b.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin6b.Location = New System.Drawing.Point(464, 382)
        Me.lblFin6b.Name = "lblFin6b"
        Me.lblFin6b.Size = New System.Drawing.Size(66, 80)
        Me.lblFin6b.TabIndex = 10
        Me.lblFin6b.Tag = "6"
        Me.ToolTip1.SetToolTip(Me.lblFin6b, "2 ante con pannello opaco")
        '
        'lblFin5b
        '
        Me.lblFin5b.BackColor = System.Drawing.Color.Transparent
        Me.lblFin5b.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin5b.Location = New System.Drawing.Point(384, 415)
        Me.lblFin5b.Name = "lblFin5b"
        Me.lblFin5b.Size = New System.Drawing.Size(70, 80)
        Me.lblFin5b.TabIndex = 9
        Me.lblFin5b.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.lblFin5b, "1 anta con pannello opaco")
        '
        'lblFin8a
        '
        Me.lblFin8a.BackColor = System.Drawing.Color.Transparent
        Me.lblFin8a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin8a.Location = New System.Drawing.Point(660, 212)
        Me.lblFin8a.Name = "lblFin8a"
        Me.lblFin8a.Size = New System.Drawing.Size(80, 80)
        Me.lblFin8a.TabIndex = 8
        Me.lblFin8a.Tag = "8"
        Me.ToolTip1.SetToolTip(Me.lblFin8a, "4 ante")
        '
        'lblFin7a
        '
        Me.lblFin7a.BackColor = System.Drawing.Color.Transparent
        Me.lblFin7a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin7a.Location = New System.Drawing.Point(554, 256)
        Me.lblFin7a.Name = "lblFin7a"
        Me.lblFin7a.Size = New System.Drawing.Size(74, 79)
        Me.lblFin7a.TabIndex = 7
        Me.lblFin7a.Tag = "7"
        Me.ToolTip1.SetToolTip(Me.lblFin7a, "3 ante")
        '
        'lblFin6a
        '
        Me.lblFin6a.BackColor = System.Drawing.Color.Transparent
        Me.lblFin6a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin6a.Location = New System.Drawing.Point(460, 292)
        Me.lblFin6a.Name = "lblFin6a"
        Me.lblFin6a.Size = New System.Drawing.Size(70, 80)
        Me.lblFin6a.TabIndex = 6
        Me.lblFin6a.Tag = "6"
        Me.ToolTip1.SetToolTip(Me.lblFin6a, "2 ante")
        '
        'lblFin5a
        '
        Me.lblFin5a.BackColor = System.Drawing.Color.Transparent
        Me.lblFin5a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin5a.Location = New System.Drawing.Point(384, 323)
        Me.lblFin5a.Name = "lblFin5a"
        Me.lblFin5a.Size = New System.Drawing.Size(70, 80)
        Me.lblFin5a.TabIndex = 5
        Me.lblFin5a.Tag = "5"
        Me.ToolTip1.SetToolTip(Me.lblFin5a, "1 anta")
        '
        'lblFin9a
        '
        Me.lblFin9a.BackColor = System.Drawing.Color.Transparent
        Me.lblFin9a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin9a.Location = New System.Drawing.Point(208, 232)
        Me.lblFin9a.Name = "lblFin9a"
        Me.lblFin9a.Size = New System.Drawing.Size(125, 82)
        Me.lblFin9a.TabIndex = 13
        Me.lblFin9a.Tag = "9"
        Me.ToolTip1.SetToolTip(Me.lblFin9a, "Altra geometria")
        '
        'lblFin4a
        '
        Me.lblFin4a.BackColor = System.Drawing.Color.Transparent
        Me.lblFin4a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin4a.Location = New System.Drawing.Point(654, 120)
        Me.lblFin4a.Name = "lblFin4a"
        Me.lblFin4a.Size = New System.Drawing.Size(86, 80)
        Me.lblFin4a.TabIndex = 4
        Me.lblFin4a.Tag = "4"
        Me.ToolTip1.SetToolTip(Me.lblFin4a, "4 ante")
        '
        'lblFin3a
        '
        Me.lblFin3a.BackColor = System.Drawing.Color.Transparent
        Me.lblFin3a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin3a.Location = New System.Drawing.Point(552, 162)
        Me.lblFin3a.Name = "lblFin3a"
        Me.lblFin3a.Size = New System.Drawing.Size(76, 80)
        Me.lblFin3a.TabIndex = 3
        Me.lblFin3a.Tag = "3"
        Me.ToolTip1.SetToolTip(Me.lblFin3a, "3 ante")
        '
        'lblFin2a
        '
        Me.lblFin2a.BackColor = System.Drawing.Color.Transparent
        Me.lblFin2a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin2a.Location = New System.Drawing.Point(460, 201)
        Me.lblFin2a.Name = "lblFin2a"
        Me.lblFin2a.Size = New System.Drawing.Size(70, 80)
        Me.lblFin2a.TabIndex = 2
        Me.lblFin2a.Tag = "2"
        Me.ToolTip1.SetToolTip(Me.lblFin2a, "2 ante")
        '
        'lblFin1a
        '
        Me.lblFin1a.BackColor = System.Drawing.Color.Transparent
        Me.lblFin1a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFin1a.Location = New System.Drawing.Point(384, 232)
        Me.lblFin1a.Name = "lblFin1a"
        Me.lblFin1a.Size = New System.Drawing.Size(70, 80)
        Me.lblFin1a.TabIndex = 1
        Me.lblFin1a.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.lblFin1a, "1 anta")
        '
        'frmNuovaFin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(938, 655)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = My.Resources.Resources.apollo
        Me.Name = "frmNuovaFin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona il tipo di serramento"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents lblFin1a As Label
    Friend WithEvents lblFin9c As Label
    Friend WithEvents lblFin2c As Label
    Friend WithEvents lblFin1c As Label
    Friend WithEvents lblFin9b As Label
    Friend WithEvents lblFin8b As Label
    Friend WithEvents lblFin7b As Label
    Friend WithEvents lblFin6b As Label
    Friend WithEvents lblFin5b As Label
    Friend WithEvents lblFin8a As Label
    Friend WithEvents lblFin7a As Label
    Friend WithEvents lblFin6a As Label
    Friend WithEvents lblFin5a As Label
    Friend WithEvents lblFin9a As Label
    Friend WithEvents lblFin4a As Label
    Friend WithEvents lblFin3a As Label
    Friend WithEvents lblFin2a As Label
    Friend WithEvents cboCat As ComboBox
End Class
