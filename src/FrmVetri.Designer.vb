<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVetri
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVetri))
        Me.grpNrVetri = New System.Windows.Forms.GroupBox()
        Me.rbtVetri3 = New System.Windows.Forms.RadioButton()
        Me.rbtVetri2 = New System.Windows.Forms.RadioButton()
        Me.rbtVetri1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIncl = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.grdSerr = New System.Windows.Forms.DataGridView()
        Me.spess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.resist = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fatttrasp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fattrifls = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fraRis = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chkCalcG = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chkCalcU = New System.Windows.Forms.CheckBox()
        Me.lblQ = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblTauE = New System.Windows.Forms.Label()
        Me.txtUg = New System.Windows.Forms.TextBox()
        Me.txtG = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.fraVetri = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtVetriAziende = New System.Windows.Forms.RadioButton()
        Me.rbtVetriUte = New System.Windows.Forms.RadioButton()
        Me.rbtVetriBiblio = New System.Windows.Forms.RadioButton()
        Me.btnAggiungi = New System.Windows.Forms.Button()
        Me.btnArch = New System.Windows.Forms.Button()
        Me.grdVetri = New System.Windows.Forms.DataGridView()
        Me.colDescr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSpess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTau = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRho = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLambda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEpsi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEpse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlInterc = New System.Windows.Forms.GroupBox()
        Me.grpResInterc = New System.Windows.Forms.GroupBox()
        Me.rbtCalcRes = New System.Windows.Forms.RadioButton()
        Me.rbtInsRes = New System.Windows.Forms.RadioButton()
        Me.pnlResInterc = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtResInterc = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.grpGas = New System.Windows.Forms.GroupBox()
        Me.rbtGasKrypton = New System.Windows.Forms.RadioButton()
        Me.rbtGasSF6 = New System.Windows.Forms.RadioButton()
        Me.rbtGasArgon = New System.Windows.Forms.RadioButton()
        Me.rbtGasAria = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnAggInterc = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtSpessInterc = New System.Windows.Forms.TextBox()
        Me.errVetri = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.picVetri = New System.Windows.Forms.PictureBox()
        Me.imlVetri = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSalva = New System.Windows.Forms.Button()
        Me.BtnApri = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.BtnNuovo = New System.Windows.Forms.Button()
        Me.grpNrVetri.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdSerr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRis.SuspendLayout()
        Me.fraVetri.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdVetri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInterc.SuspendLayout()
        Me.grpResInterc.SuspendLayout()
        Me.pnlResInterc.SuspendLayout()
        Me.grpGas.SuspendLayout()
        CType(Me.errVetri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVetri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpNrVetri
        '
        Me.grpNrVetri.Controls.Add(Me.rbtVetri3)
        Me.grpNrVetri.Controls.Add(Me.rbtVetri2)
        Me.grpNrVetri.Controls.Add(Me.rbtVetri1)
        Me.grpNrVetri.Location = New System.Drawing.Point(15, 146)
        Me.grpNrVetri.Name = "grpNrVetri"
        Me.grpNrVetri.Size = New System.Drawing.Size(90, 112)
        Me.grpNrVetri.TabIndex = 10
        Me.grpNrVetri.TabStop = False
        Me.grpNrVetri.Text = "Numero vetri"
        '
        'rbtVetri3
        '
        Me.rbtVetri3.AutoSize = True
        Me.rbtVetri3.Location = New System.Drawing.Point(27, 79)
        Me.rbtVetri3.Name = "rbtVetri3"
        Me.rbtVetri3.Size = New System.Drawing.Size(31, 17)
        Me.rbtVetri3.TabIndex = 3
        Me.rbtVetri3.TabStop = True
        Me.rbtVetri3.Tag = "3"
        Me.rbtVetri3.Text = "3"
        Me.rbtVetri3.UseVisualStyleBackColor = True
        '
        'rbtVetri2
        '
        Me.rbtVetri2.AutoSize = True
        Me.rbtVetri2.Location = New System.Drawing.Point(27, 52)
        Me.rbtVetri2.Name = "rbtVetri2"
        Me.rbtVetri2.Size = New System.Drawing.Size(31, 17)
        Me.rbtVetri2.TabIndex = 2
        Me.rbtVetri2.TabStop = True
        Me.rbtVetri2.Tag = "2"
        Me.rbtVetri2.Text = "2"
        Me.rbtVetri2.UseVisualStyleBackColor = True
        '
        'rbtVetri1
        '
        Me.rbtVetri1.AutoSize = True
        Me.rbtVetri1.Location = New System.Drawing.Point(27, 24)
        Me.rbtVetri1.Name = "rbtVetri1"
        Me.rbtVetri1.Size = New System.Drawing.Size(31, 17)
        Me.rbtVetri1.TabIndex = 1
        Me.rbtVetri1.TabStop = True
        Me.rbtVetri1.Tag = "1"
        Me.rbtVetri1.Text = "1"
        Me.rbtVetri1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Inclinazione serramento"
        '
        'txtIncl
        '
        Me.txtIncl.Location = New System.Drawing.Point(135, 26)
        Me.txtIncl.Name = "txtIncl"
        Me.txtIncl.Size = New System.Drawing.Size(36, 20)
        Me.txtIncl.TabIndex = 0
        Me.txtIncl.Text = "90"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(177, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "°"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "(tra 0° e 90°, rispetto all'orizzontale)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtIncl)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(115, 146)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(199, 112)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Inclinazione vetro"
        '
        'grdSerr
        '
        Me.grdSerr.AllowUserToAddRows = False
        Me.grdSerr.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(199, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(199, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.grdSerr.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdSerr.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdSerr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdSerr.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSerr.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.spess, Me.resist, Me.fatttrasp, Me.fattrifls, Me.Column1, Me.Column2, Me.Column3})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdSerr.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdSerr.Location = New System.Drawing.Point(15, 274)
        Me.grdSerr.MultiSelect = False
        Me.grdSerr.Name = "grdSerr"
        Me.grdSerr.ReadOnly = True
        Me.grdSerr.RowHeadersWidth = 125
        Me.grdSerr.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdSerr.Size = New System.Drawing.Size(634, 256)
        Me.grdSerr.TabIndex = 6
        '
        'spess
        '
        Me.spess.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Format = "F0"
        Me.spess.DefaultCellStyle = DataGridViewCellStyle3
        Me.spess.HeaderText = "s" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm]"
        Me.spess.Name = "spess"
        Me.spess.ReadOnly = True
        Me.spess.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.spess.ToolTipText = "Spessore"
        Me.spess.Width = 70
        '
        'resist
        '
        Me.resist.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Format = "F3"
        Me.resist.DefaultCellStyle = DataGridViewCellStyle4
        Me.resist.HeaderText = "R" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m²K/W]"
        Me.resist.Name = "resist"
        Me.resist.ReadOnly = True
        Me.resist.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.resist.ToolTipText = "Resistenza"
        Me.resist.Width = 70
        '
        'fatttrasp
        '
        Me.fatttrasp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Format = "F2"
        Me.fatttrasp.DefaultCellStyle = DataGridViewCellStyle5
        Me.fatttrasp.HeaderText = "τ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.fatttrasp.Name = "fatttrasp"
        Me.fatttrasp.ReadOnly = True
        Me.fatttrasp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.fatttrasp.ToolTipText = "Fattore di trasmissione solare"
        Me.fatttrasp.Width = 70
        '
        'fattrifls
        '
        Me.fattrifls.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Format = "F2"
        Me.fattrifls.DefaultCellStyle = DataGridViewCellStyle6
        Me.fattrifls.HeaderText = "ρ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.fattrifls.Name = "fattrifls"
        Me.fattrifls.ReadOnly = True
        Me.fattrifls.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.fattrifls.ToolTipText = "Fattore di riflessione"
        Me.fattrifls.Width = 70
        '
        'Column1
        '
        DataGridViewCellStyle7.Format = "F2"
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1.HeaderText = "λ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[W/mK]"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.ToolTipText = "Conduttività"
        Me.Column1.Width = 70
        '
        'Column2
        '
        DataGridViewCellStyle8.Format = "F3"
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column2.HeaderText = "εᵢ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.ToolTipText = "Emissività lato interno"
        Me.Column2.Width = 70
        '
        'Column3
        '
        DataGridViewCellStyle9.Format = "F3"
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column3.HeaderText = "εₑ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.ToolTipText = "Emissività lato esterno"
        Me.Column3.Width = 70
        '
        'fraRis
        '
        Me.fraRis.Controls.Add(Me.Label21)
        Me.fraRis.Controls.Add(Me.Label16)
        Me.fraRis.Controls.Add(Me.Label18)
        Me.fraRis.Controls.Add(Me.Label9)
        Me.fraRis.Controls.Add(Me.Label14)
        Me.fraRis.Controls.Add(Me.Label32)
        Me.fraRis.Controls.Add(Me.Label33)
        Me.fraRis.Controls.Add(Me.Label12)
        Me.fraRis.Controls.Add(Me.chkCalcG)
        Me.fraRis.Controls.Add(Me.Label11)
        Me.fraRis.Controls.Add(Me.chkCalcU)
        Me.fraRis.Controls.Add(Me.lblQ)
        Me.fraRis.Controls.Add(Me.Label20)
        Me.fraRis.Controls.Add(Me.lblTauE)
        Me.fraRis.Controls.Add(Me.txtUg)
        Me.fraRis.Controls.Add(Me.txtG)
        Me.fraRis.Controls.Add(Me.Label5)
        Me.fraRis.Controls.Add(Me.Label7)
        Me.fraRis.Controls.Add(Me.Label4)
        Me.fraRis.Controls.Add(Me.Label6)
        Me.fraRis.Location = New System.Drawing.Point(324, 146)
        Me.fraRis.Name = "fraRis"
        Me.fraRis.Size = New System.Drawing.Size(692, 112)
        Me.fraRis.TabIndex = 7
        Me.fraRis.TabStop = False
        Me.fraRis.Text = "Risultati"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(164, 75)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(7, 12)
        Me.Label21.TabIndex = 116
        Me.Label21.Text = "i"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(650, 75)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 12)
        Me.Label16.TabIndex = 115
        Me.Label16.Text = "gl,n"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(652, 35)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(10, 12)
        Me.Label18.TabIndex = 114
        Me.Label18.Text = "g"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(438, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 12)
        Me.Label9.TabIndex = 113
        Me.Label9.Text = "gl,n"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(430, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 112
        Me.Label14.Text = "g"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(438, 35)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(10, 12)
        Me.Label32.TabIndex = 110
        Me.Label32.Text = "g"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(428, 30)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 13)
        Me.Label33.TabIndex = 109
        Me.Label33.Text = "U"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(156, 70)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 111
        Me.Label12.Text = "q"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCalcG
        '
        Me.chkCalcG.AutoSize = True
        Me.chkCalcG.Location = New System.Drawing.Point(588, 68)
        Me.chkCalcG.Name = "chkCalcG"
        Me.chkCalcG.Size = New System.Drawing.Size(70, 17)
        Me.chkCalcG.TabIndex = 17
        Me.chkCalcG.Text = "Calcola g"
        Me.chkCalcG.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(156, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 13)
        Me.Label11.TabIndex = 110
        Me.Label11.Text = "τ"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCalcU
        '
        Me.chkCalcU.AutoSize = True
        Me.chkCalcU.Location = New System.Drawing.Point(588, 28)
        Me.chkCalcU.Name = "chkCalcU"
        Me.chkCalcU.Size = New System.Drawing.Size(72, 17)
        Me.chkCalcU.TabIndex = 16
        Me.chkCalcU.Text = "Calcola U"
        Me.chkCalcU.UseVisualStyleBackColor = True
        '
        'lblQ
        '
        Me.lblQ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblQ.Location = New System.Drawing.Point(177, 66)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.Size = New System.Drawing.Size(50, 20)
        Me.lblQ.TabIndex = 11
        Me.lblQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(241, 63)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(181, 26)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "Trasmittanza di energia solare totale per incidenza normale"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTauE
        '
        Me.lblTauE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTauE.Location = New System.Drawing.Point(177, 26)
        Me.lblTauE.Name = "lblTauE"
        Me.lblTauE.Size = New System.Drawing.Size(50, 20)
        Me.lblTauE.TabIndex = 10
        Me.lblTauE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUg
        '
        Me.txtUg.Location = New System.Drawing.Point(463, 26)
        Me.txtUg.Name = "txtUg"
        Me.txtUg.Size = New System.Drawing.Size(50, 20)
        Me.txtUg.TabIndex = 8
        '
        'txtG
        '
        Me.txtG.Location = New System.Drawing.Point(464, 66)
        Me.txtG.Name = "txtG"
        Me.txtG.Size = New System.Drawing.Size(49, 20)
        Me.txtG.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(519, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "W/m²K"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 26)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Fattore di scambio termico secondario verso l'interno"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(355, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Trasmittanza"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(39, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 26)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Fattore di trasmissione solare diretta"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fraVetri
        '
        Me.fraVetri.Controls.Add(Me.GroupBox1)
        Me.fraVetri.Controls.Add(Me.btnAggiungi)
        Me.fraVetri.Controls.Add(Me.btnArch)
        Me.fraVetri.Controls.Add(Me.grdVetri)
        Me.fraVetri.Location = New System.Drawing.Point(15, 546)
        Me.fraVetri.Name = "fraVetri"
        Me.fraVetri.Size = New System.Drawing.Size(1001, 376)
        Me.fraVetri.TabIndex = 1
        Me.fraVetri.TabStop = False
        Me.fraVetri.Text = "Caratteristiche del vetro"
        Me.fraVetri.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtVetriAziende)
        Me.GroupBox1.Controls.Add(Me.rbtVetriUte)
        Me.GroupBox1.Controls.Add(Me.rbtVetriBiblio)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 60)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Provenienza del dato"
        '
        'rbtVetriAziende
        '
        Me.rbtVetriAziende.AutoSize = True
        Me.rbtVetriAziende.Location = New System.Drawing.Point(251, 26)
        Me.rbtVetriAziende.Name = "rbtVetriAziende"
        Me.rbtVetriAziende.Size = New System.Drawing.Size(91, 17)
        Me.rbtVetriAziende.TabIndex = 2
        Me.rbtVetriAziende.TabStop = True
        Me.rbtVetriAziende.Tag = "azienda"
        Me.rbtVetriAziende.Text = "Aziende ZENVOZO"
        Me.rbtVetriAziende.UseVisualStyleBackColor = True
        Me.rbtVetriAziende.Visible = False
        '
        'rbtVetriUte
        '
        Me.rbtVetriUte.AutoSize = True
        Me.rbtVetriUte.Location = New System.Drawing.Point(171, 26)
        Me.rbtVetriUte.Name = "rbtVetriUte"
        Me.rbtVetriUte.Size = New System.Drawing.Size(57, 17)
        Me.rbtVetriUte.TabIndex = 1
        Me.rbtVetriUte.TabStop = True
        Me.rbtVetriUte.Tag = "ute"
        Me.rbtVetriUte.Text = "Utente"
        Me.rbtVetriUte.UseVisualStyleBackColor = True
        '
        'rbtVetriBiblio
        '
        Me.rbtVetriBiblio.AutoSize = True
        Me.rbtVetriBiblio.Location = New System.Drawing.Point(59, 26)
        Me.rbtVetriBiblio.Name = "rbtVetriBiblio"
        Me.rbtVetriBiblio.Size = New System.Drawing.Size(87, 17)
        Me.rbtVetriBiblio.TabIndex = 0
        Me.rbtVetriBiblio.TabStop = True
        Me.rbtVetriBiblio.Tag = "biblio"
        Me.rbtVetriBiblio.Text = "da letteratura"
        Me.rbtVetriBiblio.UseVisualStyleBackColor = True
        '
        'btnAggiungi
        '
        Me.btnAggiungi.Location = New System.Drawing.Point(468, 37)
        Me.btnAggiungi.Name = "btnAggiungi"
        Me.btnAggiungi.Size = New System.Drawing.Size(80, 40)
        Me.btnAggiungi.TabIndex = 16
        Me.btnAggiungi.Text = "Inserisci"
        Me.btnAggiungi.UseVisualStyleBackColor = True
        '
        'btnArch
        '
        Me.btnArch.Location = New System.Drawing.Point(554, 37)
        Me.btnArch.Name = "btnArch"
        Me.btnArch.Size = New System.Drawing.Size(80, 40)
        Me.btnArch.TabIndex = 8
        Me.btnArch.Text = "Archivio"
        Me.btnArch.UseVisualStyleBackColor = True
        '
        'grdVetri
        '
        Me.grdVetri.AllowUserToAddRows = False
        Me.grdVetri.AllowUserToDeleteRows = False
        Me.grdVetri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdVetri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdVetri.ColumnHeadersHeight = 35
        Me.grdVetri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdVetri.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDescr, Me.colSpess, Me.colTau, Me.colRho, Me.colLambda, Me.colEpsi, Me.colEpse})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdVetri.DefaultCellStyle = DataGridViewCellStyle10
        Me.grdVetri.Location = New System.Drawing.Point(11, 94)
        Me.grdVetri.Name = "grdVetri"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdVetri.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.grdVetri.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdVetri.Size = New System.Drawing.Size(776, 276)
        Me.grdVetri.TabIndex = 19
        '
        'colDescr
        '
        Me.colDescr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colDescr.DefaultCellStyle = DataGridViewCellStyle12
        Me.colDescr.HeaderText = "Descrizione"
        Me.colDescr.Name = "colDescr"
        Me.colDescr.ReadOnly = True
        '
        'colSpess
        '
        DataGridViewCellStyle13.Format = "F0"
        Me.colSpess.DefaultCellStyle = DataGridViewCellStyle13
        Me.colSpess.HeaderText = "s" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm]"
        Me.colSpess.Name = "colSpess"
        Me.colSpess.ReadOnly = True
        Me.colSpess.ToolTipText = "Spessore"
        Me.colSpess.Width = 70
        '
        'colTau
        '
        DataGridViewCellStyle14.Format = "F2"
        Me.colTau.DefaultCellStyle = DataGridViewCellStyle14
        Me.colTau.HeaderText = "τ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.colTau.Name = "colTau"
        Me.colTau.ReadOnly = True
        Me.colTau.ToolTipText = "Fattore di trasparenza"
        Me.colTau.Width = 70
        '
        'colRho
        '
        DataGridViewCellStyle15.Format = "F2"
        Me.colRho.DefaultCellStyle = DataGridViewCellStyle15
        Me.colRho.HeaderText = "ρ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.colRho.Name = "colRho"
        Me.colRho.ReadOnly = True
        Me.colRho.ToolTipText = "Fattore di riflessione"
        Me.colRho.Width = 70
        '
        'colLambda
        '
        DataGridViewCellStyle16.Format = "F2"
        Me.colLambda.DefaultCellStyle = DataGridViewCellStyle16
        Me.colLambda.HeaderText = "λ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[W/mK]"
        Me.colLambda.Name = "colLambda"
        Me.colLambda.ReadOnly = True
        Me.colLambda.ToolTipText = "Conduttività"
        Me.colLambda.Width = 70
        '
        'colEpsi
        '
        DataGridViewCellStyle17.Format = "F3"
        Me.colEpsi.DefaultCellStyle = DataGridViewCellStyle17
        Me.colEpsi.HeaderText = "εᵢ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.colEpsi.Name = "colEpsi"
        Me.colEpsi.ReadOnly = True
        Me.colEpsi.ToolTipText = "Emissività lato interno"
        Me.colEpsi.Width = 70
        '
        'colEpse
        '
        DataGridViewCellStyle18.Format = "F3"
        Me.colEpse.DefaultCellStyle = DataGridViewCellStyle18
        Me.colEpse.HeaderText = "εₑ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.colEpse.Name = "colEpse"
        Me.colEpse.ReadOnly = True
        Me.colEpse.ToolTipText = "Emissività lato esterno"
        Me.colEpse.Width = 70
        '
        'pnlInterc
        '
        Me.pnlInterc.Controls.Add(Me.grpResInterc)
        Me.pnlInterc.Controls.Add(Me.Label17)
        Me.pnlInterc.Controls.Add(Me.btnAggInterc)
        Me.pnlInterc.Controls.Add(Me.Label19)
        Me.pnlInterc.Controls.Add(Me.txtSpessInterc)
        Me.pnlInterc.Location = New System.Drawing.Point(15, 546)
        Me.pnlInterc.Name = "pnlInterc"
        Me.pnlInterc.Size = New System.Drawing.Size(281, 226)
        Me.pnlInterc.TabIndex = 9
        Me.pnlInterc.TabStop = False
        Me.pnlInterc.Text = "Caratteristiche dell'intercapedine"
        Me.pnlInterc.Visible = False
        '
        'grpResInterc
        '
        Me.grpResInterc.Controls.Add(Me.rbtCalcRes)
        Me.grpResInterc.Controls.Add(Me.rbtInsRes)
        Me.grpResInterc.Controls.Add(Me.grpGas)
        Me.grpResInterc.Controls.Add(Me.pnlResInterc)
        Me.grpResInterc.Location = New System.Drawing.Point(17, 76)
        Me.grpResInterc.Name = "grpResInterc"
        Me.grpResInterc.Size = New System.Drawing.Size(243, 130)
        Me.grpResInterc.TabIndex = 21
        Me.grpResInterc.TabStop = False
        Me.grpResInterc.Text = "Resistenza"
        '
        'rbtCalcRes
        '
        Me.rbtCalcRes.AutoSize = True
        Me.rbtCalcRes.Location = New System.Drawing.Point(14, 51)
        Me.rbtCalcRes.Name = "rbtCalcRes"
        Me.rbtCalcRes.Size = New System.Drawing.Size(110, 17)
        Me.rbtCalcRes.TabIndex = 22
        Me.rbtCalcRes.TabStop = True
        Me.rbtCalcRes.Tag = "2"
        Me.rbtCalcRes.Text = "Calcola resistenza"
        Me.rbtCalcRes.UseVisualStyleBackColor = True
        '
        'rbtInsRes
        '
        Me.rbtInsRes.AutoSize = True
        Me.rbtInsRes.Location = New System.Drawing.Point(14, 28)
        Me.rbtInsRes.Name = "rbtInsRes"
        Me.rbtInsRes.Size = New System.Drawing.Size(113, 17)
        Me.rbtInsRes.TabIndex = 21
        Me.rbtInsRes.TabStop = True
        Me.rbtInsRes.Tag = "1"
        Me.rbtInsRes.Text = "Inserisci resistenza"
        Me.rbtInsRes.UseVisualStyleBackColor = True
        '
        'pnlResInterc
        '
        Me.pnlResInterc.Controls.Add(Me.Label13)
        Me.pnlResInterc.Controls.Add(Me.txtResInterc)
        Me.pnlResInterc.Controls.Add(Me.Label15)
        Me.pnlResInterc.Location = New System.Drawing.Point(7, 77)
        Me.pnlResInterc.Name = "pnlResInterc"
        Me.pnlResInterc.Size = New System.Drawing.Size(194, 30)
        Me.pnlResInterc.TabIndex = 20
        Me.pnlResInterc.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(138, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "m²K/W"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtResInterc
        '
        Me.txtResInterc.Location = New System.Drawing.Point(82, 5)
        Me.txtResInterc.Name = "txtResInterc"
        Me.txtResInterc.Size = New System.Drawing.Size(50, 20)
        Me.txtResInterc.TabIndex = 12
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(17, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 13)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Resistenza"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpGas
        '
        Me.grpGas.Controls.Add(Me.rbtGasKrypton)
        Me.grpGas.Controls.Add(Me.rbtGasSF6)
        Me.grpGas.Controls.Add(Me.rbtGasArgon)
        Me.grpGas.Controls.Add(Me.rbtGasAria)
        Me.grpGas.Location = New System.Drawing.Point(7, 76)
        Me.grpGas.Name = "grpGas"
        Me.grpGas.Size = New System.Drawing.Size(226, 43)
        Me.grpGas.TabIndex = 14
        Me.grpGas.TabStop = False
        Me.grpGas.Visible = False
        '
        'rbtGasKrypton
        '
        Me.rbtGasKrypton.AutoSize = True
        Me.rbtGasKrypton.Location = New System.Drawing.Point(159, 17)
        Me.rbtGasKrypton.Name = "rbtGasKrypton"
        Me.rbtGasKrypton.Size = New System.Drawing.Size(61, 17)
        Me.rbtGasKrypton.TabIndex = 3
        Me.rbtGasKrypton.TabStop = True
        Me.rbtGasKrypton.Tag = "4"
        Me.rbtGasKrypton.Text = "Krypton"
        Me.rbtGasKrypton.UseVisualStyleBackColor = True
        '
        'rbtGasSF6
        '
        Me.rbtGasSF6.AutoSize = True
        Me.rbtGasSF6.Location = New System.Drawing.Point(111, 17)
        Me.rbtGasSF6.Name = "rbtGasSF6"
        Me.rbtGasSF6.Size = New System.Drawing.Size(44, 17)
        Me.rbtGasSF6.TabIndex = 2
        Me.rbtGasSF6.TabStop = True
        Me.rbtGasSF6.Tag = "3"
        Me.rbtGasSF6.Text = "SF6"
        Me.rbtGasSF6.UseVisualStyleBackColor = True
        '
        'rbtGasArgon
        '
        Me.rbtGasArgon.AutoSize = True
        Me.rbtGasArgon.Location = New System.Drawing.Point(54, 17)
        Me.rbtGasArgon.Name = "rbtGasArgon"
        Me.rbtGasArgon.Size = New System.Drawing.Size(53, 17)
        Me.rbtGasArgon.TabIndex = 1
        Me.rbtGasArgon.TabStop = True
        Me.rbtGasArgon.Tag = "2"
        Me.rbtGasArgon.Text = "Argon"
        Me.rbtGasArgon.UseVisualStyleBackColor = True
        '
        'rbtGasAria
        '
        Me.rbtGasAria.AutoSize = True
        Me.rbtGasAria.Location = New System.Drawing.Point(7, 17)
        Me.rbtGasAria.Name = "rbtGasAria"
        Me.rbtGasAria.Size = New System.Drawing.Size(43, 17)
        Me.rbtGasAria.TabIndex = 0
        Me.rbtGasAria.TabStop = True
        Me.rbtGasAria.Tag = "1"
        Me.rbtGasAria.Text = "Aria"
        Me.rbtGasAria.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(125, 41)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "mm"
        '
        'btnAggInterc
        '
        Me.btnAggInterc.Enabled = False
        Me.btnAggInterc.Location = New System.Drawing.Point(180, 27)
        Me.btnAggInterc.Name = "btnAggInterc"
        Me.btnAggInterc.Size = New System.Drawing.Size(80, 40)
        Me.btnAggInterc.TabIndex = 19
        Me.btnAggInterc.Text = "Inserisci"
        Me.btnAggInterc.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 41)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 13)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Spessore"
        '
        'txtSpessInterc
        '
        Me.txtSpessInterc.Location = New System.Drawing.Point(69, 37)
        Me.txtSpessInterc.Name = "txtSpessInterc"
        Me.txtSpessInterc.Size = New System.Drawing.Size(50, 20)
        Me.txtSpessInterc.TabIndex = 9
        '
        'errVetri
        '
        Me.errVetri.ContainerControl = Me
        '
        'txtDescr
        '
        Me.txtDescr.Location = New System.Drawing.Point(71, 105)
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.Size = New System.Drawing.Size(403, 20)
        Me.txtDescr.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(30, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Nome"
        '
        'picVetri
        '
        Me.picVetri.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picVetri.Location = New System.Drawing.Point(760, 274)
        Me.picVetri.Name = "picVetri"
        Me.picVetri.Size = New System.Drawing.Size(256, 256)
        Me.picVetri.TabIndex = 14
        Me.picVetri.TabStop = False
        '
        'imlVetri
        '
        Me.imlVetri.ImageStream = CType(resources.GetObject("imlVetri.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlVetri.TransparentColor = System.Drawing.Color.Transparent
        Me.imlVetri.Images.SetKeyName(0, "vetro1.jpg")
        Me.imlVetri.Images.SetKeyName(1, "vetro2.jpg")
        Me.imlVetri.Images.SetKeyName(2, "vetro3.jpg")
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.BtnSalva)
        Me.Panel1.Controls.Add(Me.BtnApri)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.PictureBox7)
        Me.Panel1.Controls.Add(Me.picVetri)
        Me.Panel1.Controls.Add(Me.txtDescr)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.fraRis)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.grpNrVetri)
        Me.Panel1.Controls.Add(Me.grdSerr)
        Me.Panel1.Controls.Add(Me.BtnNuovo)
        Me.Panel1.Controls.Add(Me.pnlInterc)
        Me.Panel1.Controls.Add(Me.fraVetri)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1032, 933)
        Me.Panel1.TabIndex = 15
        '
        'BtnSalva
        '
        Me.BtnSalva.Location = New System.Drawing.Point(655, 366)
        Me.BtnSalva.Name = "BtnSalva"
        Me.BtnSalva.Size = New System.Drawing.Size(80, 40)
        Me.BtnSalva.TabIndex = 110
        Me.BtnSalva.Text = "Salva"
        Me.BtnSalva.UseVisualStyleBackColor = True
        '
        'BtnApri
        '
        Me.BtnApri.Location = New System.Drawing.Point(655, 320)
        Me.BtnApri.Name = "BtnApri"
        Me.BtnApri.Size = New System.Drawing.Size(80, 40)
        Me.BtnApri.TabIndex = 109
        Me.BtnApri.Text = "Apri"
        Me.BtnApri.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(90, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(198, 25)
        Me.Label10.TabIndex = 108
        Me.Label10.Text = "Superficie vetrata"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.Glass
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.InitialImage = Nothing
        Me.PictureBox7.Location = New System.Drawing.Point(20, 21)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 107
        Me.PictureBox7.TabStop = False
        '
        'BtnNuovo
        '
        Me.BtnNuovo.Location = New System.Drawing.Point(655, 274)
        Me.BtnNuovo.Name = "BtnNuovo"
        Me.BtnNuovo.Size = New System.Drawing.Size(80, 40)
        Me.BtnNuovo.TabIndex = 111
        Me.BtnNuovo.Text = "Nuovo"
        Me.BtnNuovo.UseVisualStyleBackColor = True
        '
        'FrmVetri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1032, 933)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmVetri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Superficie vetrata"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpNrVetri.ResumeLayout(False)
        Me.grpNrVetri.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.grdSerr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRis.ResumeLayout(False)
        Me.fraRis.PerformLayout()
        Me.fraVetri.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdVetri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInterc.ResumeLayout(False)
        Me.pnlInterc.PerformLayout()
        Me.grpResInterc.ResumeLayout(False)
        Me.grpResInterc.PerformLayout()
        Me.pnlResInterc.ResumeLayout(False)
        Me.pnlResInterc.PerformLayout()
        Me.grpGas.ResumeLayout(False)
        Me.grpGas.PerformLayout()
        CType(Me.errVetri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVetri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpNrVetri As System.Windows.Forms.GroupBox
    Friend WithEvents rbtVetri3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtVetri2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtVetri1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIncl As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents grdSerr As System.Windows.Forms.DataGridView
    Friend WithEvents fraRis As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtG As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents fraVetri As System.Windows.Forms.GroupBox
    Friend WithEvents btnArch As System.Windows.Forms.Button
    Friend WithEvents btnAggiungi As System.Windows.Forms.Button
    Friend WithEvents pnlInterc As System.Windows.Forms.GroupBox
    Friend WithEvents grpGas As System.Windows.Forms.GroupBox
    Friend WithEvents rbtGasKrypton As System.Windows.Forms.RadioButton
    Friend WithEvents rbtGasSF6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtGasArgon As System.Windows.Forms.RadioButton
    Friend WithEvents rbtGasAria As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtResInterc As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtSpessInterc As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnAggInterc As System.Windows.Forms.Button
    Friend WithEvents txtUg As System.Windows.Forms.TextBox
    Friend WithEvents errVetri As System.Windows.Forms.ErrorProvider
    Friend WithEvents pnlResInterc As System.Windows.Forms.Panel
    Friend WithEvents grpResInterc As System.Windows.Forms.GroupBox
    Friend WithEvents rbtCalcRes As System.Windows.Forms.RadioButton
    Friend WithEvents rbtInsRes As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblQ As System.Windows.Forms.Label
    Friend WithEvents lblTauE As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtVetriBiblio As System.Windows.Forms.RadioButton
    Friend WithEvents rbtVetriAziende As System.Windows.Forms.RadioButton
    Friend WithEvents rbtVetriUte As System.Windows.Forms.RadioButton
    Friend WithEvents txtDescr As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents picVetri As System.Windows.Forms.PictureBox
    Friend WithEvents imlVetri As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents BtnSalva As System.Windows.Forms.Button
    Friend WithEvents BtnApri As System.Windows.Forms.Button
    Friend WithEvents BtnNuovo As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chkCalcG As System.Windows.Forms.CheckBox
    Friend WithEvents chkCalcU As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents spess As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resist As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fatttrasp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fattrifls As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grdVetri As System.Windows.Forms.DataGridView
    Friend WithEvents colDescr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSpess As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTau As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRho As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLambda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEpsi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEpse As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
