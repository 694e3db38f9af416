<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDatiEdif
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDatiEdif))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GrpTipoProg = New System.Windows.Forms.GroupBox()
        Me.RbtTipoProg2 = New System.Windows.Forms.RadioButton()
        Me.RbtTipoProg4 = New System.Windows.Forms.RadioButton()
        Me.ChkDetr = New System.Windows.Forms.CheckBox()
        Me.RbtTipoProg5 = New System.Windows.Forms.RadioButton()
        Me.RbtTipoProg3 = New System.Windows.Forms.RadioButton()
        Me.RbtTipoProg1 = New System.Windows.Forms.RadioButton()
        Me.RbtTipoProg0 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GrpDestUso = New System.Windows.Forms.GroupBox()
        Me.RbtDestPubb = New System.Windows.Forms.RadioButton()
        Me.RbtDestPriv = New System.Windows.Forms.RadioButton()
        Me.GrdUlim = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblZona = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlNorma = New System.Windows.Forms.Panel()
        Me.pnlUlim = New System.Windows.Forms.Panel()
        Me.cboPeriodo = New System.Windows.Forms.ComboBox()
        Me.pnlUte = New System.Windows.Forms.Panel()
        Me.GrdUlimUte = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpTipoProg.SuspendLayout()
        Me.GrpDestUso.SuspendLayout()
        CType(Me.GrdUlim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlNorma.SuspendLayout()
        Me.pnlUlim.SuspendLayout()
        Me.pnlUte.SuspendLayout()
        CType(Me.GrdUlimUte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(20, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox1.TabIndex = 63
        Me.PictureBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(90, 47)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(180, 25)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Dati dell'edificio"
        '
        'GrpTipoProg
        '
        Me.GrpTipoProg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpTipoProg.Controls.Add(Me.RbtTipoProg2)
        Me.GrpTipoProg.Controls.Add(Me.RbtTipoProg4)
        Me.GrpTipoProg.Controls.Add(Me.ChkDetr)
        Me.GrpTipoProg.Controls.Add(Me.RbtTipoProg5)
        Me.GrpTipoProg.Controls.Add(Me.RbtTipoProg3)
        Me.GrpTipoProg.Controls.Add(Me.RbtTipoProg1)
        Me.GrpTipoProg.Controls.Add(Me.RbtTipoProg0)
        Me.GrpTipoProg.Location = New System.Drawing.Point(16, 8)
        Me.GrpTipoProg.Name = "GrpTipoProg"
        Me.GrpTipoProg.Size = New System.Drawing.Size(1050, 156)
        Me.GrpTipoProg.TabIndex = 1
        Me.GrpTipoProg.TabStop = False
        Me.GrpTipoProg.Text = "Ambito di applicazione secondo i Requisiti minimi"
        '
        'RbtTipoProg2
        '
        Me.RbtTipoProg2.Location = New System.Drawing.Point(399, 23)
        Me.RbtTipoProg2.Name = "RbtTipoProg2"
        Me.RbtTipoProg2.Size = New System.Drawing.Size(150, 66)
        Me.RbtTipoProg2.TabIndex = 2
        Me.RbtTipoProg2.Tag = "Urif"
        Me.RbtTipoProg2.Text = "Ristrutturazione importante" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di 1° livello"
        Me.RbtTipoProg2.UseVisualStyleBackColor = True
        '
        'RbtTipoProg4
        '
        Me.RbtTipoProg4.Location = New System.Drawing.Point(763, 23)
        Me.RbtTipoProg4.Name = "RbtTipoProg4"
        Me.RbtTipoProg4.Size = New System.Drawing.Size(104, 66)
        Me.RbtTipoProg4.TabIndex = 4
        Me.RbtTipoProg4.Tag = "Ulim"
        Me.RbtTipoProg4.Text = "Riqualificazione energetica"
        Me.RbtTipoProg4.UseVisualStyleBackColor = True
        '
        'ChkDetr
        '
        Me.ChkDetr.AutoSize = True
        Me.ChkDetr.Location = New System.Drawing.Point(25, 111)
        Me.ChkDetr.Name = "ChkDetr"
        Me.ChkDetr.Size = New System.Drawing.Size(102, 17)
        Me.ChkDetr.TabIndex = 5
        Me.ChkDetr.TabStop = False
        Me.ChkDetr.Text = "Detrazioni fiscali"
        Me.ChkDetr.UseVisualStyleBackColor = True
        '
        'RbtTipoProg5
        '
        Me.RbtTipoProg5.Location = New System.Drawing.Point(894, 23)
        Me.RbtTipoProg5.Name = "RbtTipoProg5"
        Me.RbtTipoProg5.Size = New System.Drawing.Size(118, 66)
        Me.RbtTipoProg5.TabIndex = 5
        Me.RbtTipoProg5.Tag = ""
        Me.RbtTipoProg5.Text = "Edificio esistente senza necessità di confronto con i limiti"
        Me.RbtTipoProg5.UseVisualStyleBackColor = True
        '
        'RbtTipoProg3
        '
        Me.RbtTipoProg3.Location = New System.Drawing.Point(581, 23)
        Me.RbtTipoProg3.Name = "RbtTipoProg3"
        Me.RbtTipoProg3.Size = New System.Drawing.Size(150, 66)
        Me.RbtTipoProg3.TabIndex = 3
        Me.RbtTipoProg3.Tag = "Ulim"
        Me.RbtTipoProg3.Text = "Ristrutturazione importante" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di 2° livello"
        Me.RbtTipoProg3.UseVisualStyleBackColor = True
        '
        'RbtTipoProg1
        '
        Me.RbtTipoProg1.Location = New System.Drawing.Point(238, 23)
        Me.RbtTipoProg1.Name = "RbtTipoProg1"
        Me.RbtTipoProg1.Size = New System.Drawing.Size(150, 66)
        Me.RbtTipoProg1.TabIndex = 1
        Me.RbtTipoProg1.Tag = "Urif"
        Me.RbtTipoProg1.Text = "Ampliamento con estensione di impianto"
        Me.RbtTipoProg1.UseVisualStyleBackColor = True
        '
        'RbtTipoProg0
        '
        Me.RbtTipoProg0.Location = New System.Drawing.Point(25, 23)
        Me.RbtTipoProg0.Name = "RbtTipoProg0"
        Me.RbtTipoProg0.Size = New System.Drawing.Size(181, 66)
        Me.RbtTipoProg0.TabIndex = 0
        Me.RbtTipoProg0.Tag = "Urif"
        Me.RbtTipoProg0.Text = "Nuova costruzione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Demolizione e ricostruzione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ampliamento con nuovo impianto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RbtTipoProg0.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Data di richiesta titolo abilitativo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpDestUso
        '
        Me.GrpDestUso.Controls.Add(Me.RbtDestPubb)
        Me.GrpDestUso.Controls.Add(Me.RbtDestPriv)
        Me.GrpDestUso.Location = New System.Drawing.Point(16, 178)
        Me.GrpDestUso.Margin = New System.Windows.Forms.Padding(2)
        Me.GrpDestUso.Name = "GrpDestUso"
        Me.GrpDestUso.Padding = New System.Windows.Forms.Padding(2)
        Me.GrpDestUso.Size = New System.Drawing.Size(291, 67)
        Me.GrpDestUso.TabIndex = 2
        Me.GrpDestUso.TabStop = False
        Me.GrpDestUso.Text = "Destinazione d'uso"
        '
        'RbtDestPubb
        '
        Me.RbtDestPubb.AutoSize = True
        Me.RbtDestPubb.Location = New System.Drawing.Point(171, 25)
        Me.RbtDestPubb.Name = "RbtDestPubb"
        Me.RbtDestPubb.Size = New System.Drawing.Size(66, 17)
        Me.RbtDestPubb.TabIndex = 1
        Me.RbtDestPubb.Tag = "0"
        Me.RbtDestPubb.Text = "Pubblico"
        Me.RbtDestPubb.UseVisualStyleBackColor = True
        '
        'RbtDestPriv
        '
        Me.RbtDestPriv.AutoSize = True
        Me.RbtDestPriv.Location = New System.Drawing.Point(25, 25)
        Me.RbtDestPriv.Name = "RbtDestPriv"
        Me.RbtDestPriv.Size = New System.Drawing.Size(58, 17)
        Me.RbtDestPriv.TabIndex = 0
        Me.RbtDestPriv.Tag = "1"
        Me.RbtDestPriv.Text = "Privato"
        Me.RbtDestPriv.UseVisualStyleBackColor = True
        '
        'GrdUlim
        '
        Me.GrdUlim.AllowUserToAddRows = False
        Me.GrdUlim.AllowUserToDeleteRows = False
        Me.GrdUlim.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdUlim.ColumnHeadersHeight = 25
        Me.GrdUlim.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdUlim.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdUlim.DefaultCellStyle = DataGridViewCellStyle1
        Me.GrdUlim.Location = New System.Drawing.Point(12, 53)
        Me.GrdUlim.Name = "GrdUlim"
        Me.GrdUlim.ReadOnly = True
        Me.GrdUlim.RowHeadersWidth = 375
        Me.GrdUlim.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GrdUlim.Size = New System.Drawing.Size(549, 105)
        Me.GrdUlim.TabIndex = 1
        Me.GrdUlim.TabStop = False
        '
        'Column1
        '
        DataGridViewCellStyle7.Format = "F2"
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1.HeaderText = "Serramenti"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'lblZona
        '
        Me.lblZona.BackColor = System.Drawing.SystemColors.Control
        Me.lblZona.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZona.Location = New System.Drawing.Point(187, 264)
        Me.lblZona.Name = "lblZona"
        Me.lblZona.Size = New System.Drawing.Size(50, 20)
        Me.lblZona.TabIndex = 3
        Me.lblZona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(103, 268)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 13)
        Me.Label17.TabIndex = 93
        Me.Label17.Text = "Zona climatica"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.pnlNorma)
        Me.Panel1.Controls.Add(Me.pnlUte)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1079, 563)
        Me.Panel1.TabIndex = 95
        '
        'pnlNorma
        '
        Me.pnlNorma.Controls.Add(Me.pnlUlim)
        Me.pnlNorma.Controls.Add(Me.lblZona)
        Me.pnlNorma.Controls.Add(Me.Label17)
        Me.pnlNorma.Controls.Add(Me.GrpDestUso)
        Me.pnlNorma.Controls.Add(Me.GrpTipoProg)
        Me.pnlNorma.Location = New System.Drawing.Point(4, 96)
        Me.pnlNorma.Name = "pnlNorma"
        Me.pnlNorma.Size = New System.Drawing.Size(1075, 465)
        Me.pnlNorma.TabIndex = 0
        '
        'pnlUlim
        '
        Me.pnlUlim.Controls.Add(Me.cboPeriodo)
        Me.pnlUlim.Controls.Add(Me.Label1)
        Me.pnlUlim.Controls.Add(Me.GrdUlim)
        Me.pnlUlim.Location = New System.Drawing.Point(4, 296)
        Me.pnlUlim.Name = "pnlUlim"
        Me.pnlUlim.Size = New System.Drawing.Size(595, 168)
        Me.pnlUlim.TabIndex = 4
        Me.pnlUlim.Tag = """"""
        '
        'cboPeriodo
        '
        Me.cboPeriodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPeriodo.FormattingEnabled = True
        Me.cboPeriodo.Location = New System.Drawing.Point(183, 12)
        Me.cboPeriodo.Name = "cboPeriodo"
        Me.cboPeriodo.Size = New System.Drawing.Size(304, 21)
        Me.cboPeriodo.TabIndex = 0
        '
        'pnlUte
        '
        Me.pnlUte.Controls.Add(Me.GrdUlimUte)
        Me.pnlUte.Location = New System.Drawing.Point(4, 96)
        Me.pnlUte.Name = "pnlUte"
        Me.pnlUte.Size = New System.Drawing.Size(1075, 465)
        Me.pnlUte.TabIndex = 64
        '
        'GrdUlimUte
        '
        Me.GrdUlimUte.AllowUserToAddRows = False
        Me.GrdUlimUte.AllowUserToDeleteRows = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrdUlimUte.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.GrdUlimUte.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdUlimUte.ColumnHeadersHeight = 25
        Me.GrdUlimUte.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdUlimUte.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdUlimUte.DefaultCellStyle = DataGridViewCellStyle2
        Me.GrdUlimUte.Location = New System.Drawing.Point(16, 14)
        Me.GrdUlimUte.Name = "GrdUlimUte"
        Me.GrdUlimUte.RowHeadersWidth = 375
        Me.GrdUlimUte.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GrdUlimUte.Size = New System.Drawing.Size(685, 73)
        Me.GrdUlimUte.TabIndex = 2
        Me.GrdUlimUte.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Coperture"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Pareti"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Pavimenti"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FrmDatiEdif
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1079, 563)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmDatiEdif"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dati dell'edificio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpTipoProg.ResumeLayout(False)
        Me.GrpTipoProg.PerformLayout()
        Me.GrpDestUso.ResumeLayout(False)
        Me.GrpDestUso.PerformLayout()
        CType(Me.GrdUlim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlNorma.ResumeLayout(False)
        Me.pnlUlim.ResumeLayout(False)
        Me.pnlUlim.PerformLayout()
        Me.pnlUte.ResumeLayout(False)
        CType(Me.GrdUlimUte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label8 As Label
    Friend WithEvents GrpTipoProg As GroupBox
    Friend WithEvents ChkDetr As CheckBox
    Friend WithEvents RbtTipoProg3 As RadioButton
    Friend WithEvents RbtTipoProg1 As RadioButton
    Friend WithEvents RbtTipoProg0 As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents GrpDestUso As GroupBox
    Friend WithEvents RbtDestPubb As RadioButton
    Friend WithEvents RbtDestPriv As RadioButton
    Friend WithEvents GrdUlim As DataGridView
    Friend WithEvents lblZona As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RbtTipoProg5 As RadioButton
    Friend WithEvents cboPeriodo As ComboBox
    Friend WithEvents pnlUlim As Panel
    Friend WithEvents pnlUte As Panel
    Friend WithEvents pnlNorma As Panel
    Friend WithEvents GrdUlimUte As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents RbtTipoProg4 As RadioButton
    Friend WithEvents RbtTipoProg2 As RadioButton
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
End Class
