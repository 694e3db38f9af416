<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPannello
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPannello))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnNuovo = New System.Windows.Forms.Button()
        Me.BtnApri = New System.Windows.Forms.Button()
        Me.BtnSalva = New System.Windows.Forms.Button()
        Me.btnGiu = New System.Windows.Forms.Button()
        Me.btnSu = New System.Windows.Forms.Button()
        Me.grdRis = New System.Windows.Forms.DataGridView()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrdStrati = New System.Windows.Forms.DataGridView()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSucc = New System.Windows.Forms.Button()
        Me.btnPrec = New System.Windows.Forms.Button()
        Me.lblNrElem = New System.Windows.Forms.Label()
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.picGraf = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnDuplica = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnElimina = New System.Windows.Forms.Button()
        Me.btnSostituisci = New System.Windows.Forms.Button()
        Me.UpdNr = New System.Windows.Forms.NumericUpDown()
        Me.btnInserisci = New System.Windows.Forms.Button()
        Me.txtSpess = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboCat = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grpDati = New System.Windows.Forms.GroupBox()
        Me.cboAziende = New System.Windows.Forms.ComboBox()
        Me.rbtDatoAz = New System.Windows.Forms.RadioButton()
        Me.rbtDato10351n = New System.Windows.Forms.RadioButton()
        Me.rbtDato11552 = New System.Windows.Forms.RadioButton()
        Me.rbtDatoUte = New System.Windows.Forms.RadioButton()
        Me.rbtDatoBiblio = New System.Windows.Forms.RadioButton()
        Me.rbtDato6946 = New System.Windows.Forms.RadioButton()
        Me.rbtDato10355 = New System.Windows.Forms.RadioButton()
        Me.rbtDato10456 = New System.Windows.Forms.RadioButton()
        Me.rbtDato10351 = New System.Windows.Forms.RadioButton()
        Me.grdMat = New System.Windows.Forms.DataGridView()
        Me.colCat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.grdRis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdStrati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGraf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.UpdNr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDati.SuspendLayout()
        CType(Me.grdMat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Controls.Add(Me.BtnApri)
        Me.Panel1.Controls.Add(Me.BtnSalva)
        Me.Panel1.Controls.Add(Me.btnGiu)
        Me.Panel1.Controls.Add(Me.btnSu)
        Me.Panel1.Controls.Add(Me.grdRis)
        Me.Panel1.Controls.Add(Me.GrdStrati)
        Me.Panel1.Controls.Add(Me.btnSucc)
        Me.Panel1.Controls.Add(Me.btnPrec)
        Me.Panel1.Controls.Add(Me.lblNrElem)
        Me.Panel1.Controls.Add(Me.txtDescr)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.picGraf)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.cboCat)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.grpDati)
        Me.Panel1.Controls.Add(Me.grdMat)
        Me.Panel1.Controls.Add(Me.BtnNuovo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1272, 701)
        Me.Panel1.TabIndex = 0
        '
        'BtnNuovo
        '
        Me.BtnNuovo.Location = New System.Drawing.Point(20, 6)
        Me.BtnNuovo.Name = "BtnNuovo"
        Me.BtnNuovo.Size = New System.Drawing.Size(80, 40)
        Me.BtnNuovo.TabIndex = 120
        Me.BtnNuovo.Text = "Nuovo"
        Me.BtnNuovo.UseVisualStyleBackColor = True
        '
        'BtnApri
        '
        Me.BtnApri.Location = New System.Drawing.Point(106, 6)
        Me.BtnApri.Name = "BtnApri"
        Me.BtnApri.Size = New System.Drawing.Size(80, 40)
        Me.BtnApri.TabIndex = 118
        Me.BtnApri.Text = "Apri"
        Me.BtnApri.UseVisualStyleBackColor = True
        '
        'BtnSalva
        '
        Me.BtnSalva.Location = New System.Drawing.Point(192, 6)
        Me.BtnSalva.Name = "BtnSalva"
        Me.BtnSalva.Size = New System.Drawing.Size(80, 40)
        Me.BtnSalva.TabIndex = 119
        Me.BtnSalva.Text = "Salva"
        Me.BtnSalva.UseVisualStyleBackColor = True
        '
        'btnGiu
        '
        Me.btnGiu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnGiu.FlatAppearance.BorderSize = 0
        Me.btnGiu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnGiu.Image = CType(resources.GetObject("btnGiu.Image"), System.Drawing.Image)
        Me.btnGiu.Location = New System.Drawing.Point(174, 350)
        Me.btnGiu.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGiu.Name = "btnGiu"
        Me.btnGiu.Size = New System.Drawing.Size(48, 30)
        Me.btnGiu.TabIndex = 117
        Me.btnGiu.UseVisualStyleBackColor = True
        '
        'btnSu
        '
        Me.btnSu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSu.FlatAppearance.BorderSize = 0
        Me.btnSu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnSu.Image = CType(resources.GetObject("btnSu.Image"), System.Drawing.Image)
        Me.btnSu.Location = New System.Drawing.Point(174, 322)
        Me.btnSu.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSu.Name = "btnSu"
        Me.btnSu.Size = New System.Drawing.Size(48, 29)
        Me.btnSu.TabIndex = 116
        Me.btnSu.UseVisualStyleBackColor = True
        '
        'grdRis
        '
        Me.grdRis.AllowUserToAddRows = False
        Me.grdRis.AllowUserToDeleteRows = False
        Me.grdRis.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdRis.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdRis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdRis.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9})
        Me.grdRis.Location = New System.Drawing.Point(20, 602)
        Me.grdRis.Name = "grdRis"
        Me.grdRis.ReadOnly = True
        Me.grdRis.RowHeadersWidth = 150
        Me.grdRis.Size = New System.Drawing.Size(223, 212)
        Me.grdRis.TabIndex = 105
        '
        'Column9
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column9.HeaderText = "Risultati"
        Me.Column9.MinimumWidth = 8
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column9.Width = 60
        '
        'GrdStrati
        '
        Me.GrdStrati.AllowUserToAddRows = False
        Me.GrdStrati.AllowUserToDeleteRows = False
        Me.GrdStrati.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.GrdStrati.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrdStrati.ColumnHeadersHeight = 60
        Me.GrdStrati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrdStrati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn4, Me.Column12, Me.Column11, Me.Column13, Me.Column14, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn5, Me.Column15})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrdStrati.DefaultCellStyle = DataGridViewCellStyle2
        Me.GrdStrati.Location = New System.Drawing.Point(173, 321)
        Me.GrdStrati.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GrdStrati.Name = "GrdStrati"
        Me.GrdStrati.RowHeadersWidth = 50
        Me.GrdStrati.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GrdStrati.Size = New System.Drawing.Size(1073, 271)
        Me.GrdStrati.TabIndex = 101
        '
        'Column6
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column6.HeaderText = "Tipo"
        Me.Column6.MinimumWidth = 8
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 50
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descrizione"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 8
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Spessore" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "s [m]"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 8
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 75
        '
        'Column12
        '
        Me.Column12.HeaderText = "Densità" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ρ [kg/m³]"
        Me.Column12.MinimumWidth = 8
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column12.Width = 75
        '
        'Column11
        '
        Me.Column11.HeaderText = "Conduttività" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "λ [W/mK]"
        Me.Column11.MinimumWidth = 8
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column11.Width = 75
        '
        'Column13
        '
        Me.Column13.HeaderText = "Calore specifico" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cₚ [J/kgK]"
        Me.Column13.MinimumWidth = 8
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column13.Width = 75
        '
        'Column14
        '
        Me.Column14.HeaderText = "Fattore resistenza vapore" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "μ [-]"
        Me.Column14.MinimumWidth = 8
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column14.Width = 75
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Massa superficiale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "mₛ [kg/m²]"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 8
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 75
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Resistenza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "R [m²K/W]"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 8
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 75
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Spessore equivalente aria" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sd [m]"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 8
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 75
        '
        'Column15
        '
        Me.Column15.HeaderText = "Diffusività" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "α [m²/Ms]"
        Me.Column15.MinimumWidth = 8
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column15.Width = 75
        '
        'btnSucc
        '
        Me.btnSucc.BackgroundImage = CType(resources.GetObject("btnSucc.BackgroundImage"), System.Drawing.Image)
        Me.btnSucc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSucc.Enabled = False
        Me.btnSucc.Location = New System.Drawing.Point(346, 283)
        Me.btnSucc.Name = "btnSucc"
        Me.btnSucc.Size = New System.Drawing.Size(21, 21)
        Me.btnSucc.TabIndex = 114
        Me.ToolTip1.SetToolTip(Me.btnSucc, "Successivi")
        Me.btnSucc.UseVisualStyleBackColor = True
        '
        'btnPrec
        '
        Me.btnPrec.BackgroundImage = CType(resources.GetObject("btnPrec.BackgroundImage"), System.Drawing.Image)
        Me.btnPrec.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrec.Enabled = False
        Me.btnPrec.Location = New System.Drawing.Point(320, 283)
        Me.btnPrec.Name = "btnPrec"
        Me.btnPrec.Size = New System.Drawing.Size(21, 21)
        Me.btnPrec.TabIndex = 113
        Me.ToolTip1.SetToolTip(Me.btnPrec, "Precedenti")
        Me.btnPrec.UseVisualStyleBackColor = True
        '
        'lblNrElem
        '
        Me.lblNrElem.Location = New System.Drawing.Point(142, 287)
        Me.lblNrElem.Name = "lblNrElem"
        Me.lblNrElem.Size = New System.Drawing.Size(172, 13)
        Me.lblNrElem.TabIndex = 112
        Me.lblNrElem.Text = "0 elementi caricati"
        Me.lblNrElem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescr
        '
        Me.txtDescr.Location = New System.Drawing.Point(420, 17)
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.Size = New System.Drawing.Size(426, 20)
        Me.txtDescr.TabIndex = 111
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(379, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 110
        Me.Label12.Text = "Nome"
        '
        'picGraf
        '
        Me.picGraf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picGraf.Location = New System.Drawing.Point(250, 602)
        Me.picGraf.Name = "picGraf"
        Me.picGraf.Size = New System.Drawing.Size(199, 200)
        Me.picGraf.TabIndex = 103
        Me.picGraf.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.btnDuplica)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.btnElimina)
        Me.GroupBox1.Controls.Add(Me.btnSostituisci)
        Me.GroupBox1.Controls.Add(Me.UpdNr)
        Me.GroupBox1.Controls.Add(Me.btnInserisci)
        Me.GroupBox1.Controls.Add(Me.txtSpess)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 315)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(145, 278)
        Me.GroupBox1.TabIndex = 102
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Modifica stratigrafia"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(22, 159)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 13)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "Duplica"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDuplica
        '
        Me.btnDuplica.BackgroundImage = CType(resources.GetObject("btnDuplica.BackgroundImage"), System.Drawing.Image)
        Me.btnDuplica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDuplica.Location = New System.Drawing.Point(71, 149)
        Me.btnDuplica.Name = "btnDuplica"
        Me.btnDuplica.Size = New System.Drawing.Size(30, 32)
        Me.btnDuplica.TabIndex = 17
        Me.btnDuplica.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 117)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(54, 13)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Sostituisci"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(25, 199)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 13)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "Elimina"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(20, 79)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "Inserisci"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnElimina
        '
        Me.btnElimina.BackgroundImage = CType(resources.GetObject("btnElimina.BackgroundImage"), System.Drawing.Image)
        Me.btnElimina.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnElimina.Location = New System.Drawing.Point(71, 189)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(30, 32)
        Me.btnElimina.TabIndex = 13
        Me.btnElimina.UseVisualStyleBackColor = True
        '
        'btnSostituisci
        '
        Me.btnSostituisci.BackgroundImage = CType(resources.GetObject("btnSostituisci.BackgroundImage"), System.Drawing.Image)
        Me.btnSostituisci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSostituisci.Location = New System.Drawing.Point(71, 109)
        Me.btnSostituisci.Name = "btnSostituisci"
        Me.btnSostituisci.Size = New System.Drawing.Size(30, 32)
        Me.btnSostituisci.TabIndex = 12
        Me.btnSostituisci.UseVisualStyleBackColor = True
        '
        'UpdNr
        '
        Me.UpdNr.Location = New System.Drawing.Point(65, 234)
        Me.UpdNr.Name = "UpdNr"
        Me.UpdNr.Size = New System.Drawing.Size(40, 20)
        Me.UpdNr.TabIndex = 2
        Me.UpdNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.UpdNr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnInserisci
        '
        Me.btnInserisci.BackgroundImage = CType(resources.GetObject("btnInserisci.BackgroundImage"), System.Drawing.Image)
        Me.btnInserisci.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnInserisci.Location = New System.Drawing.Point(71, 69)
        Me.btnInserisci.Name = "btnInserisci"
        Me.btnInserisci.Size = New System.Drawing.Size(30, 32)
        Me.btnInserisci.TabIndex = 1
        Me.btnInserisci.UseVisualStyleBackColor = True
        '
        'txtSpess
        '
        Me.txtSpess.Location = New System.Drawing.Point(71, 33)
        Me.txtSpess.Name = "txtSpess"
        Me.txtSpess.Size = New System.Drawing.Size(45, 20)
        Me.txtSpess.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(119, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "m"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Spessore"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCat
        '
        Me.cboCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCat.FormattingEnabled = True
        Me.cboCat.Location = New System.Drawing.Point(20, 76)
        Me.cboCat.Name = "cboCat"
        Me.cboCat.Size = New System.Drawing.Size(253, 21)
        Me.cboCat.TabIndex = 99
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 98
        Me.Label3.Text = "Tipo di materiale"
        '
        'grpDati
        '
        Me.grpDati.Controls.Add(Me.cboAziende)
        Me.grpDati.Controls.Add(Me.rbtDatoAz)
        Me.grpDati.Controls.Add(Me.rbtDato10351n)
        Me.grpDati.Controls.Add(Me.rbtDato11552)
        Me.grpDati.Controls.Add(Me.rbtDatoUte)
        Me.grpDati.Controls.Add(Me.rbtDatoBiblio)
        Me.grpDati.Controls.Add(Me.rbtDato6946)
        Me.grpDati.Controls.Add(Me.rbtDato10355)
        Me.grpDati.Controls.Add(Me.rbtDato10456)
        Me.grpDati.Controls.Add(Me.rbtDato10351)
        Me.grpDati.Location = New System.Drawing.Point(20, 110)
        Me.grpDati.Name = "grpDati"
        Me.grpDati.Size = New System.Drawing.Size(347, 163)
        Me.grpDati.TabIndex = 109
        Me.grpDati.TabStop = False
        Me.grpDati.Text = "Provenienza dei dati"
        '
        'cboAziende
        '
        Me.cboAziende.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAziende.FormattingEnabled = True
        Me.cboAziende.Location = New System.Drawing.Point(158, 125)
        Me.cboAziende.Name = "cboAziende"
        Me.cboAziende.Size = New System.Drawing.Size(175, 21)
        Me.cboAziende.TabIndex = 9
        Me.cboAziende.Tag = "0"
        Me.cboAziende.Visible = False
        '
        'rbtDatoAz
        '
        Me.rbtDatoAz.AutoSize = True
        Me.rbtDatoAz.Enabled = False
        Me.rbtDatoAz.Location = New System.Drawing.Point(14, 127)
        Me.rbtDatoAz.Name = "rbtDatoAz"
        Me.rbtDatoAz.Size = New System.Drawing.Size(132, 17)
        Me.rbtDatoAz.TabIndex = 8
        Me.rbtDatoAz.TabStop = True
        Me.rbtDatoAz.Tag = "azienda"
        Me.rbtDatoAz.Text = "Materiali aziende TERMEXA"
        Me.rbtDatoAz.UseVisualStyleBackColor = True
        '
        'rbtDato10351n
        '
        Me.rbtDato10351n.AutoSize = True
        Me.rbtDato10351n.Enabled = False
        Me.rbtDato10351n.Location = New System.Drawing.Point(14, 27)
        Me.rbtDato10351n.Name = "rbtDato10351n"
        Me.rbtDato10351n.Size = New System.Drawing.Size(121, 17)
        Me.rbtDato10351n.TabIndex = 7
        Me.rbtDato10351n.TabStop = True
        Me.rbtDato10351n.Tag = "10351p2"
        Me.rbtDato10351n.Text = "UNI 10351 - prosp.2"
        Me.rbtDato10351n.UseVisualStyleBackColor = True
        '
        'rbtDato11552
        '
        Me.rbtDato11552.AutoSize = True
        Me.rbtDato11552.Enabled = False
        Me.rbtDato11552.Location = New System.Drawing.Point(14, 77)
        Me.rbtDato11552.Name = "rbtDato11552"
        Me.rbtDato11552.Size = New System.Drawing.Size(95, 17)
        Me.rbtDato11552.TabIndex = 6
        Me.rbtDato11552.TabStop = True
        Me.rbtDato11552.Tag = "11552"
        Me.rbtDato11552.Text = "UNI TR 11552"
        Me.rbtDato11552.UseVisualStyleBackColor = True
        '
        'rbtDatoUte
        '
        Me.rbtDatoUte.AutoSize = True
        Me.rbtDatoUte.Enabled = False
        Me.rbtDatoUte.Location = New System.Drawing.Point(14, 102)
        Me.rbtDatoUte.Name = "rbtDatoUte"
        Me.rbtDatoUte.Size = New System.Drawing.Size(97, 17)
        Me.rbtDatoUte.TabIndex = 5
        Me.rbtDatoUte.TabStop = True
        Me.rbtDatoUte.Tag = "ute"
        Me.rbtDatoUte.Text = "Materiali utente"
        Me.rbtDatoUte.UseVisualStyleBackColor = True
        '
        'rbtDatoBiblio
        '
        Me.rbtDatoBiblio.AutoSize = True
        Me.rbtDatoBiblio.Enabled = False
        Me.rbtDatoBiblio.Location = New System.Drawing.Point(157, 102)
        Me.rbtDatoBiblio.Name = "rbtDatoBiblio"
        Me.rbtDatoBiblio.Size = New System.Drawing.Size(87, 17)
        Me.rbtDatoBiblio.TabIndex = 4
        Me.rbtDatoBiblio.TabStop = True
        Me.rbtDatoBiblio.Tag = "letteratura"
        Me.rbtDatoBiblio.Text = "da letteratura"
        Me.rbtDatoBiblio.UseVisualStyleBackColor = True
        '
        'rbtDato6946
        '
        Me.rbtDato6946.AutoSize = True
        Me.rbtDato6946.Enabled = False
        Me.rbtDato6946.Location = New System.Drawing.Point(157, 77)
        Me.rbtDato6946.Name = "rbtDato6946"
        Me.rbtDato6946.Size = New System.Drawing.Size(110, 17)
        Me.rbtDato6946.TabIndex = 3
        Me.rbtDato6946.TabStop = True
        Me.rbtDato6946.Tag = "6946"
        Me.rbtDato6946.Text = "UNI EN ISO 6946"
        Me.rbtDato6946.UseVisualStyleBackColor = True
        '
        'rbtDato10355
        '
        Me.rbtDato10355.AutoSize = True
        Me.rbtDato10355.Enabled = False
        Me.rbtDato10355.Location = New System.Drawing.Point(14, 52)
        Me.rbtDato10355.Name = "rbtDato10355"
        Me.rbtDato10355.Size = New System.Drawing.Size(77, 17)
        Me.rbtDato10355.TabIndex = 2
        Me.rbtDato10355.TabStop = True
        Me.rbtDato10355.Tag = "10355"
        Me.rbtDato10355.Text = "UNI 10355"
        Me.rbtDato10355.UseVisualStyleBackColor = True
        '
        'rbtDato10456
        '
        Me.rbtDato10456.AutoSize = True
        Me.rbtDato10456.Enabled = False
        Me.rbtDato10456.Location = New System.Drawing.Point(157, 52)
        Me.rbtDato10456.Name = "rbtDato10456"
        Me.rbtDato10456.Size = New System.Drawing.Size(116, 17)
        Me.rbtDato10456.TabIndex = 1
        Me.rbtDato10456.TabStop = True
        Me.rbtDato10456.Tag = "10456"
        Me.rbtDato10456.Text = "UNI EN ISO 10456"
        Me.rbtDato10456.UseVisualStyleBackColor = True
        '
        'rbtDato10351
        '
        Me.rbtDato10351.AutoSize = True
        Me.rbtDato10351.Enabled = False
        Me.rbtDato10351.Location = New System.Drawing.Point(157, 27)
        Me.rbtDato10351.Name = "rbtDato10351"
        Me.rbtDato10351.Size = New System.Drawing.Size(134, 17)
        Me.rbtDato10351.TabIndex = 0
        Me.rbtDato10351.TabStop = True
        Me.rbtDato10351.Tag = "10351pA"
        Me.rbtDato10351.Text = "UNI 10351 - prosp. A.1"
        Me.rbtDato10351.UseVisualStyleBackColor = True
        '
        'grdMat
        '
        Me.grdMat.AllowUserToAddRows = False
        Me.grdMat.AllowUserToDeleteRows = False
        Me.grdMat.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdMat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdMat.ColumnHeadersHeight = 60
        Me.grdMat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdMat.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCat, Me.Column1, Me.Column17, Me.Column2, Me.Column3, Me.Column7, Me.Column8, Me.Column4, Me.Column5, Me.Column18})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMat.DefaultCellStyle = DataGridViewCellStyle5
        Me.grdMat.Location = New System.Drawing.Point(382, 61)
        Me.grdMat.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.grdMat.Name = "grdMat"
        Me.grdMat.ReadOnly = True
        Me.grdMat.RowHeadersWidth = 80
        Me.grdMat.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdMat.Size = New System.Drawing.Size(864, 243)
        Me.grdMat.TabIndex = 100
        '
        'colCat
        '
        Me.colCat.HeaderText = "Tipo"
        Me.colCat.Name = "colCat"
        Me.colCat.ReadOnly = True
        Me.colCat.Width = 50
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1.HeaderText = "Descrizione"
        Me.Column1.MinimumWidth = 100
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column17
        '
        Me.Column17.HeaderText = "Spessore" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "s [m]"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        Me.Column17.Width = 80
        '
        'Column2
        '
        Me.Column2.HeaderText = "Densità" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ρ [kg/m³]"
        Me.Column2.MinimumWidth = 8
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 80
        '
        'Column3
        '
        Me.Column3.HeaderText = "Conduttività" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "λ [W/mK]"
        Me.Column3.MinimumWidth = 8
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 80
        '
        'Column7
        '
        Me.Column7.HeaderText = "Massa superficiale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "mₛ [kg/m²]"
        Me.Column7.MinimumWidth = 8
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        Me.Column7.Width = 80
        '
        'Column8
        '
        Me.Column8.HeaderText = "Resistenza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "R [m²K/W]"
        Me.Column8.MinimumWidth = 8
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        Me.Column8.Width = 80
        '
        'Column4
        '
        Me.Column4.HeaderText = "Calore specifico" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cₚ [kcal/kgK]"
        Me.Column4.MinimumWidth = 8
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 80
        '
        'Column5
        '
        Me.Column5.HeaderText = "Fattore resistenza vapore" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "μ [-]"
        Me.Column5.MinimumWidth = 8
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 80
        '
        'Column18
        '
        Me.Column18.HeaderText = "Rigidità dinamica" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "s' [MN/m³]"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        Me.Column18.Visible = False
        Me.Column18.Width = 80
        '
        'FrmPannello
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1272, 701)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmPannello"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pannello opaco"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.grdRis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdStrati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGraf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.UpdNr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDati.ResumeLayout(False)
        Me.grpDati.PerformLayout()
        CType(Me.grdMat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnGiu As Button
    Friend WithEvents btnSu As Button
    Friend WithEvents grdRis As DataGridView
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents GrdStrati As DataGridView
    Friend WithEvents btnSucc As Button
    Friend WithEvents btnPrec As Button
    Friend WithEvents lblNrElem As Label
    Friend WithEvents txtDescr As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents picGraf As PictureBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents UpdNr As NumericUpDown
    Friend WithEvents btnInserisci As Button
    Friend WithEvents txtSpess As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents cboCat As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents grpDati As GroupBox
    Friend WithEvents cboAziende As ComboBox
    Friend WithEvents rbtDatoAz As RadioButton
    Friend WithEvents rbtDato10351n As RadioButton
    Friend WithEvents rbtDato11552 As RadioButton
    Friend WithEvents rbtDatoUte As RadioButton
    Friend WithEvents rbtDatoBiblio As RadioButton
    Friend WithEvents rbtDato6946 As RadioButton
    Friend WithEvents rbtDato10355 As RadioButton
    Friend WithEvents rbtDato10456 As RadioButton
    Friend WithEvents rbtDato10351 As RadioButton
    Friend WithEvents grdMat As DataGridView
    Friend WithEvents btnSostituisci As Button
    Friend WithEvents btnElimina As Button
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label19 As Label
    Friend WithEvents btnDuplica As Button
    Friend WithEvents colCat As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column17 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column18 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents BtnNuovo As Button
    Friend WithEvents BtnApri As Button
    Friend WithEvents BtnSalva As Button
End Class
