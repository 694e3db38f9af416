<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmRadI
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpAnno = New System.Windows.Forms.TabPage()
        Me.ChrCli = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.RbtGrafIrrNord = New System.Windows.Forms.RadioButton()
        Me.RbtGrafIrrEO = New System.Windows.Forms.RadioButton()
        Me.RbtGrafIrrSud = New System.Windows.Forms.RadioButton()
        Me.RbtGrafIrrOrizz = New System.Windows.Forms.RadioButton()
        Me.RbtGrafUrel = New System.Windows.Forms.RadioButton()
        Me.RbtGrafPress = New System.Windows.Forms.RadioButton()
        Me.RbtGrafTemp = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pnlDate = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtpFin = New System.Windows.Forms.DateTimePicker()
        Me.DtpIni = New System.Windows.Forms.DateTimePicker()
        Me.rbtAnno = New System.Windows.Forms.RadioButton()
        Me.rbtRisc = New System.Windows.Forms.RadioButton()
        Me.rbtEstate = New System.Windows.Forms.RadioButton()
        Me.rbtUte = New System.Windows.Forms.RadioButton()
        Me.TabRad = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ChrTemp = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.pnlVert = New System.Windows.Forms.Panel()
        Me.RbtOrientOrizz = New System.Windows.Forms.RadioButton()
        Me.rbtOrientSO = New System.Windows.Forms.RadioButton()
        Me.rbtOrientO = New System.Windows.Forms.RadioButton()
        Me.rbtOrientNO = New System.Windows.Forms.RadioButton()
        Me.rbtOrientN = New System.Windows.Forms.RadioButton()
        Me.rbtOrientNE = New System.Windows.Forms.RadioButton()
        Me.rbtOrientE = New System.Windows.Forms.RadioButton()
        Me.rbtOrientSE = New System.Windows.Forms.RadioButton()
        Me.rbtOrientS = New System.Windows.Forms.RadioButton()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ChkRadTot = New System.Windows.Forms.CheckBox()
        Me.PnlNero = New System.Windows.Forms.Panel()
        Me.ChkRadDir = New System.Windows.Forms.CheckBox()
        Me.PnlVerde = New System.Windows.Forms.Panel()
        Me.ChkRadDiff = New System.Windows.Forms.CheckBox()
        Me.PnlRosso = New System.Windows.Forms.Panel()
        Me.ChrRad = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TtpGrafico = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpAnno.SuspendLayout()
        CType(Me.ChrCli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        Me.TabRad.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.ChrTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.pnlVert.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChrRad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(804, 731)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(804, 731)
        Me.Panel2.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpAnno)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(7, 5)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(791, 720)
        Me.TabControl1.TabIndex = 2
        '
        'tpAnno
        '
        Me.tpAnno.Controls.Add(Me.ChrCli)
        Me.tpAnno.Controls.Add(Me.RbtGrafIrrNord)
        Me.tpAnno.Controls.Add(Me.RbtGrafIrrEO)
        Me.tpAnno.Controls.Add(Me.RbtGrafIrrSud)
        Me.tpAnno.Controls.Add(Me.RbtGrafIrrOrizz)
        Me.tpAnno.Controls.Add(Me.RbtGrafUrel)
        Me.tpAnno.Controls.Add(Me.RbtGrafPress)
        Me.tpAnno.Controls.Add(Me.RbtGrafTemp)
        Me.tpAnno.Location = New System.Drawing.Point(4, 22)
        Me.tpAnno.Margin = New System.Windows.Forms.Padding(2)
        Me.tpAnno.Name = "tpAnno"
        Me.tpAnno.Padding = New System.Windows.Forms.Padding(2)
        Me.tpAnno.Size = New System.Drawing.Size(783, 694)
        Me.tpAnno.TabIndex = 0
        Me.tpAnno.Text = "Dati mensili"
        Me.tpAnno.UseVisualStyleBackColor = True
        '
        'ChrCli
        '
        Me.ChrCli.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ChrCli.Location = New System.Drawing.Point(19, 229)
        Me.ChrCli.Margin = New System.Windows.Forms.Padding(2)
        Me.ChrCli.Name = "ChrCli"
        Me.ChrCli.Size = New System.Drawing.Size(755, 304)
        Me.ChrCli.TabIndex = 15
        '
        'RbtGrafIrrNord
        '
        Me.RbtGrafIrrNord.AutoSize = True
        Me.RbtGrafIrrNord.Location = New System.Drawing.Point(19, 185)
        Me.RbtGrafIrrNord.Margin = New System.Windows.Forms.Padding(2)
        Me.RbtGrafIrrNord.Name = "RbtGrafIrrNord"
        Me.RbtGrafIrrNord.Size = New System.Drawing.Size(151, 17)
        Me.RbtGrafIrrNord.TabIndex = 14
        Me.RbtGrafIrrNord.Tag = "6"
        Me.RbtGrafIrrNord.Text = "Irradiazione nord [kWh/m²]"
        Me.RbtGrafIrrNord.UseVisualStyleBackColor = True
        '
        'RbtGrafIrrEO
        '
        Me.RbtGrafIrrEO.AutoSize = True
        Me.RbtGrafIrrEO.Location = New System.Drawing.Point(19, 159)
        Me.RbtGrafIrrEO.Margin = New System.Windows.Forms.Padding(2)
        Me.RbtGrafIrrEO.Name = "RbtGrafIrrEO"
        Me.RbtGrafIrrEO.Size = New System.Drawing.Size(173, 17)
        Me.RbtGrafIrrEO.TabIndex = 13
        Me.RbtGrafIrrEO.Tag = "5"
        Me.RbtGrafIrrEO.Text = "Irradiazione est-ovest [kWh/m²]"
        Me.RbtGrafIrrEO.UseVisualStyleBackColor = True
        '
        'RbtGrafIrrSud
        '
        Me.RbtGrafIrrSud.AutoSize = True
        Me.RbtGrafIrrSud.Location = New System.Drawing.Point(19, 133)
        Me.RbtGrafIrrSud.Margin = New System.Windows.Forms.Padding(2)
        Me.RbtGrafIrrSud.Name = "RbtGrafIrrSud"
        Me.RbtGrafIrrSud.Size = New System.Drawing.Size(147, 17)
        Me.RbtGrafIrrSud.TabIndex = 12
        Me.RbtGrafIrrSud.Tag = "4"
        Me.RbtGrafIrrSud.Text = "Irradiazione sud [kWh/m²]"
        Me.RbtGrafIrrSud.UseVisualStyleBackColor = True
        '
        'RbtGrafIrrOrizz
        '
        Me.RbtGrafIrrOrizz.AutoSize = True
        Me.RbtGrafIrrOrizz.Location = New System.Drawing.Point(19, 107)
        Me.RbtGrafIrrOrizz.Margin = New System.Windows.Forms.Padding(2)
        Me.RbtGrafIrrOrizz.Name = "RbtGrafIrrOrizz"
        Me.RbtGrafIrrOrizz.Size = New System.Drawing.Size(180, 17)
        Me.RbtGrafIrrOrizz.TabIndex = 11
        Me.RbtGrafIrrOrizz.Tag = "3"
        Me.RbtGrafIrrOrizz.Text = "Irradiazione orizzontale [kWh/m²]"
        Me.RbtGrafIrrOrizz.UseVisualStyleBackColor = True
        '
        'RbtGrafUrel
        '
        Me.RbtGrafUrel.AutoSize = True
        Me.RbtGrafUrel.Location = New System.Drawing.Point(19, 81)
        Me.RbtGrafUrel.Margin = New System.Windows.Forms.Padding(2)
        Me.RbtGrafUrel.Name = "RbtGrafUrel"
        Me.RbtGrafUrel.Size = New System.Drawing.Size(114, 17)
        Me.RbtGrafUrel.TabIndex = 10
        Me.RbtGrafUrel.Tag = "2"
        Me.RbtGrafUrel.Text = "Umidità relativa [%]"
        Me.RbtGrafUrel.UseVisualStyleBackColor = True
        '
        'RbtGrafPress
        '
        Me.RbtGrafPress.AutoSize = True
        Me.RbtGrafPress.Location = New System.Drawing.Point(19, 55)
        Me.RbtGrafPress.Margin = New System.Windows.Forms.Padding(2)
        Me.RbtGrafPress.Name = "RbtGrafPress"
        Me.RbtGrafPress.Size = New System.Drawing.Size(93, 17)
        Me.RbtGrafPress.TabIndex = 9
        Me.RbtGrafPress.Tag = "1"
        Me.RbtGrafPress.Text = "Pressione [Pa]"
        Me.RbtGrafPress.UseVisualStyleBackColor = True
        '
        'RbtGrafTemp
        '
        Me.RbtGrafTemp.AutoSize = True
        Me.RbtGrafTemp.Location = New System.Drawing.Point(19, 29)
        Me.RbtGrafTemp.Margin = New System.Windows.Forms.Padding(2)
        Me.RbtGrafTemp.Name = "RbtGrafTemp"
        Me.RbtGrafTemp.Size = New System.Drawing.Size(105, 17)
        Me.RbtGrafTemp.TabIndex = 7
        Me.RbtGrafTemp.Tag = "0"
        Me.RbtGrafTemp.Text = "Temperatura [°C]"
        Me.RbtGrafTemp.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.TabRad)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(783, 694)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Dati orari"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnlDate)
        Me.GroupBox1.Controls.Add(Me.rbtAnno)
        Me.GroupBox1.Controls.Add(Me.rbtRisc)
        Me.GroupBox1.Controls.Add(Me.rbtEstate)
        Me.GroupBox1.Controls.Add(Me.rbtUte)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(462, 98)
        Me.GroupBox1.TabIndex = 55
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Periodo"
        '
        'pnlDate
        '
        Me.pnlDate.Controls.Add(Me.Label6)
        Me.pnlDate.Controls.Add(Me.Label5)
        Me.pnlDate.Controls.Add(Me.DtpFin)
        Me.pnlDate.Controls.Add(Me.DtpIni)
        Me.pnlDate.Location = New System.Drawing.Point(272, 16)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(171, 58)
        Me.pnlDate.TabIndex = 40
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "al"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "dal"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpFin
        '
        Me.DtpFin.CustomFormat = "dd MMMM"
        Me.DtpFin.Enabled = False
        Me.DtpFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpFin.Location = New System.Drawing.Point(45, 29)
        Me.DtpFin.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpFin.MinDate = New Date(2014, 1, 1, 0, 0, 0, 0)
        Me.DtpFin.Name = "DtpFin"
        Me.DtpFin.Size = New System.Drawing.Size(102, 20)
        Me.DtpFin.TabIndex = 32
        Me.DtpFin.Value = New Date(2015, 12, 31, 0, 0, 0, 0)
        '
        'DtpIni
        '
        Me.DtpIni.CustomFormat = "dd MMMM"
        Me.DtpIni.Enabled = False
        Me.DtpIni.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpIni.Location = New System.Drawing.Point(45, 3)
        Me.DtpIni.MaxDate = New Date(2015, 12, 31, 0, 0, 0, 0)
        Me.DtpIni.MinDate = New Date(2014, 1, 1, 0, 0, 0, 0)
        Me.DtpIni.Name = "DtpIni"
        Me.DtpIni.Size = New System.Drawing.Size(102, 20)
        Me.DtpIni.TabIndex = 31
        Me.DtpIni.Value = New Date(2015, 1, 1, 0, 0, 0, 0)
        '
        'rbtAnno
        '
        Me.rbtAnno.AutoSize = True
        Me.rbtAnno.Checked = True
        Me.rbtAnno.Location = New System.Drawing.Point(14, 22)
        Me.rbtAnno.Name = "rbtAnno"
        Me.rbtAnno.Size = New System.Drawing.Size(79, 17)
        Me.rbtAnno.TabIndex = 0
        Me.rbtAnno.TabStop = True
        Me.rbtAnno.Text = "Anno intero"
        Me.rbtAnno.UseVisualStyleBackColor = True
        '
        'rbtRisc
        '
        Me.rbtRisc.AutoSize = True
        Me.rbtRisc.Location = New System.Drawing.Point(14, 68)
        Me.rbtRisc.Name = "rbtRisc"
        Me.rbtRisc.Size = New System.Drawing.Size(140, 17)
        Me.rbtRisc.TabIndex = 2
        Me.rbtRisc.TabStop = True
        Me.rbtRisc.Text = "Periodo di riscaldamento"
        Me.rbtRisc.UseVisualStyleBackColor = True
        '
        'rbtEstate
        '
        Me.rbtEstate.AutoSize = True
        Me.rbtEstate.Location = New System.Drawing.Point(14, 45)
        Me.rbtEstate.Name = "rbtEstate"
        Me.rbtEstate.Size = New System.Drawing.Size(55, 17)
        Me.rbtEstate.TabIndex = 1
        Me.rbtEstate.TabStop = True
        Me.rbtEstate.Text = "Estate"
        Me.rbtEstate.UseVisualStyleBackColor = True
        '
        'rbtUte
        '
        Me.rbtUte.AutoSize = True
        Me.rbtUte.Location = New System.Drawing.Point(183, 22)
        Me.rbtUte.Name = "rbtUte"
        Me.rbtUte.Size = New System.Drawing.Size(83, 17)
        Me.rbtUte.TabIndex = 3
        Me.rbtUte.Text = "Scelta libera"
        Me.rbtUte.UseVisualStyleBackColor = True
        '
        'TabRad
        '
        Me.TabRad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabRad.Controls.Add(Me.TabPage3)
        Me.TabRad.Controls.Add(Me.TabPage4)
        Me.TabRad.Location = New System.Drawing.Point(7, 109)
        Me.TabRad.Name = "TabRad"
        Me.TabRad.SelectedIndex = 0
        Me.TabRad.Size = New System.Drawing.Size(770, 579)
        Me.TabRad.TabIndex = 54
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ChrTemp)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(762, 553)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Temperatura"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ChrTemp
        '
        Me.ChrTemp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ChrTemp.Location = New System.Drawing.Point(7, 6)
        Me.ChrTemp.Name = "ChrTemp"
        Me.ChrTemp.Size = New System.Drawing.Size(750, 544)
        Me.ChrTemp.TabIndex = 120
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.pnlVert)
        Me.TabPage4.Controls.Add(Me.ChkRadTot)
        Me.TabPage4.Controls.Add(Me.PnlNero)
        Me.TabPage4.Controls.Add(Me.ChkRadDir)
        Me.TabPage4.Controls.Add(Me.PnlVerde)
        Me.TabPage4.Controls.Add(Me.ChkRadDiff)
        Me.TabPage4.Controls.Add(Me.PnlRosso)
        Me.TabPage4.Controls.Add(Me.ChrRad)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(762, 553)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Radiazione"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'pnlVert
        '
        Me.pnlVert.Controls.Add(Me.RbtOrientOrizz)
        Me.pnlVert.Controls.Add(Me.rbtOrientSO)
        Me.pnlVert.Controls.Add(Me.rbtOrientO)
        Me.pnlVert.Controls.Add(Me.rbtOrientNO)
        Me.pnlVert.Controls.Add(Me.rbtOrientN)
        Me.pnlVert.Controls.Add(Me.rbtOrientNE)
        Me.pnlVert.Controls.Add(Me.rbtOrientE)
        Me.pnlVert.Controls.Add(Me.rbtOrientSE)
        Me.pnlVert.Controls.Add(Me.rbtOrientS)
        Me.pnlVert.Controls.Add(Me.PictureBox3)
        Me.pnlVert.Location = New System.Drawing.Point(6, 6)
        Me.pnlVert.Name = "pnlVert"
        Me.pnlVert.Size = New System.Drawing.Size(246, 128)
        Me.pnlVert.TabIndex = 41
        '
        'RbtOrientOrizz
        '
        Me.RbtOrientOrizz.AutoSize = True
        Me.RbtOrientOrizz.Checked = True
        Me.RbtOrientOrizz.Location = New System.Drawing.Point(165, 101)
        Me.RbtOrientOrizz.Name = "RbtOrientOrizz"
        Me.RbtOrientOrizz.Size = New System.Drawing.Size(77, 17)
        Me.RbtOrientOrizz.TabIndex = 0
        Me.RbtOrientOrizz.TabStop = True
        Me.RbtOrientOrizz.Tag = "0"
        Me.RbtOrientOrizz.Text = "Orizzontale"
        Me.RbtOrientOrizz.UseVisualStyleBackColor = True
        '
        'rbtOrientSO
        '
        Me.rbtOrientSO.AutoSize = True
        Me.rbtOrientSO.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtOrientSO.Location = New System.Drawing.Point(12, 88)
        Me.rbtOrientSO.Name = "rbtOrientSO"
        Me.rbtOrientSO.Size = New System.Drawing.Size(40, 17)
        Me.rbtOrientSO.TabIndex = 8
        Me.rbtOrientSO.Tag = "45"
        Me.rbtOrientSO.Text = "SO"
        Me.rbtOrientSO.UseVisualStyleBackColor = True
        '
        'rbtOrientO
        '
        Me.rbtOrientO.AutoSize = True
        Me.rbtOrientO.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtOrientO.Location = New System.Drawing.Point(4, 52)
        Me.rbtOrientO.Name = "rbtOrientO"
        Me.rbtOrientO.Size = New System.Drawing.Size(33, 17)
        Me.rbtOrientO.TabIndex = 7
        Me.rbtOrientO.Tag = "90"
        Me.rbtOrientO.Text = "O"
        Me.rbtOrientO.UseVisualStyleBackColor = True
        '
        'rbtOrientNO
        '
        Me.rbtOrientNO.AutoSize = True
        Me.rbtOrientNO.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbtOrientNO.Location = New System.Drawing.Point(11, 19)
        Me.rbtOrientNO.Name = "rbtOrientNO"
        Me.rbtOrientNO.Size = New System.Drawing.Size(41, 17)
        Me.rbtOrientNO.TabIndex = 6
        Me.rbtOrientNO.Tag = "135"
        Me.rbtOrientNO.Text = "NO"
        Me.rbtOrientNO.UseVisualStyleBackColor = True
        '
        'rbtOrientN
        '
        Me.rbtOrientN.AutoSize = True
        Me.rbtOrientN.Location = New System.Drawing.Point(73, 3)
        Me.rbtOrientN.Name = "rbtOrientN"
        Me.rbtOrientN.Size = New System.Drawing.Size(33, 17)
        Me.rbtOrientN.TabIndex = 5
        Me.rbtOrientN.Tag = "180"
        Me.rbtOrientN.Text = "N"
        Me.rbtOrientN.UseVisualStyleBackColor = True
        '
        'rbtOrientNE
        '
        Me.rbtOrientNE.AutoSize = True
        Me.rbtOrientNE.Location = New System.Drawing.Point(111, 19)
        Me.rbtOrientNE.Name = "rbtOrientNE"
        Me.rbtOrientNE.Size = New System.Drawing.Size(40, 17)
        Me.rbtOrientNE.TabIndex = 4
        Me.rbtOrientNE.Tag = "-135"
        Me.rbtOrientNE.Text = "NE"
        Me.rbtOrientNE.UseVisualStyleBackColor = True
        '
        'rbtOrientE
        '
        Me.rbtOrientE.AutoSize = True
        Me.rbtOrientE.Location = New System.Drawing.Point(123, 52)
        Me.rbtOrientE.Name = "rbtOrientE"
        Me.rbtOrientE.Size = New System.Drawing.Size(32, 17)
        Me.rbtOrientE.TabIndex = 3
        Me.rbtOrientE.Tag = "-90"
        Me.rbtOrientE.Text = "E"
        Me.rbtOrientE.UseVisualStyleBackColor = True
        '
        'rbtOrientSE
        '
        Me.rbtOrientSE.AutoSize = True
        Me.rbtOrientSE.Location = New System.Drawing.Point(111, 88)
        Me.rbtOrientSE.Name = "rbtOrientSE"
        Me.rbtOrientSE.Size = New System.Drawing.Size(39, 17)
        Me.rbtOrientSE.TabIndex = 2
        Me.rbtOrientSE.Tag = "-45"
        Me.rbtOrientSE.Text = "SE"
        Me.rbtOrientSE.UseVisualStyleBackColor = True
        '
        'rbtOrientS
        '
        Me.rbtOrientS.AutoSize = True
        Me.rbtOrientS.Location = New System.Drawing.Point(73, 101)
        Me.rbtOrientS.Name = "rbtOrientS"
        Me.rbtOrientS.Size = New System.Drawing.Size(32, 17)
        Me.rbtOrientS.TabIndex = 1
        Me.rbtOrientS.Tag = "0"
        Me.rbtOrientS.Text = "S"
        Me.rbtOrientS.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.orient
        Me.PictureBox3.Location = New System.Drawing.Point(35, 16)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(89, 87)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'ChkRadTot
        '
        Me.ChkRadTot.AutoSize = True
        Me.ChkRadTot.Checked = True
        Me.ChkRadTot.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkRadTot.Location = New System.Drawing.Point(265, 87)
        Me.ChkRadTot.Name = "ChkRadTot"
        Me.ChkRadTot.Size = New System.Drawing.Size(152, 17)
        Me.ChkRadTot.TabIndex = 51
        Me.ChkRadTot.Tag = "serieRadOra"
        Me.ChkRadTot.Text = "Radiazione totale orientata"
        Me.ChkRadTot.UseVisualStyleBackColor = True
        '
        'PnlNero
        '
        Me.PnlNero.BackColor = System.Drawing.Color.Black
        Me.PnlNero.Location = New System.Drawing.Point(262, 40)
        Me.PnlNero.Name = "PnlNero"
        Me.PnlNero.Size = New System.Drawing.Size(225, 2)
        Me.PnlNero.TabIndex = 43
        '
        'ChkRadDir
        '
        Me.ChkRadDir.AutoSize = True
        Me.ChkRadDir.Location = New System.Drawing.Point(265, 55)
        Me.ChkRadDir.Name = "ChkRadDir"
        Me.ChkRadDir.Size = New System.Drawing.Size(209, 17)
        Me.ChkRadDir.TabIndex = 50
        Me.ChkRadDir.Tag = "serieRadDir"
        Me.ChkRadDir.Text = "Radiazione diretta sul piano orizzontale"
        Me.ChkRadDir.UseVisualStyleBackColor = True
        '
        'PnlVerde
        '
        Me.PnlVerde.BackColor = System.Drawing.Color.Green
        Me.PnlVerde.Location = New System.Drawing.Point(262, 73)
        Me.PnlVerde.Name = "PnlVerde"
        Me.PnlVerde.Size = New System.Drawing.Size(225, 2)
        Me.PnlVerde.TabIndex = 45
        '
        'ChkRadDiff
        '
        Me.ChkRadDiff.AutoSize = True
        Me.ChkRadDiff.Location = New System.Drawing.Point(265, 22)
        Me.ChkRadDiff.Name = "ChkRadDiff"
        Me.ChkRadDiff.Size = New System.Drawing.Size(113, 17)
        Me.ChkRadDiff.TabIndex = 49
        Me.ChkRadDiff.Tag = "serieRadDiff"
        Me.ChkRadDiff.Text = "Radiazione diffusa"
        Me.ChkRadDiff.UseVisualStyleBackColor = True
        '
        'PnlRosso
        '
        Me.PnlRosso.BackColor = System.Drawing.Color.Red
        Me.PnlRosso.Location = New System.Drawing.Point(262, 105)
        Me.PnlRosso.Name = "PnlRosso"
        Me.PnlRosso.Size = New System.Drawing.Size(225, 2)
        Me.PnlRosso.TabIndex = 47
        '
        'ChrRad
        '
        Me.ChrRad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ChrRad.Location = New System.Drawing.Point(7, 144)
        Me.ChrRad.Name = "ChrRad"
        Me.ChrRad.Size = New System.Drawing.Size(750, 406)
        Me.ChrRad.TabIndex = 121
        '
        'TtpGrafico
        '
        Me.TtpGrafico.OwnerDraw = True
        '
        'FrmRadI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(804, 731)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = My.Resources.Resources.apollo
        Me.Name = "FrmRadI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visualizzazione dati climatici"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpAnno.ResumeLayout(False)
        Me.tpAnno.PerformLayout()
        CType(Me.ChrCli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        Me.TabRad.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.ChrTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.pnlVert.ResumeLayout(False)
        Me.pnlVert.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChrRad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents tpAnno As TabPage
    Friend WithEvents ChrCli As DataVisualization.Charting.Chart
    Friend WithEvents RbtGrafIrrNord As RadioButton
    Friend WithEvents RbtGrafIrrEO As RadioButton
    Friend WithEvents RbtGrafIrrSud As RadioButton
    Friend WithEvents RbtGrafIrrOrizz As RadioButton
    Friend WithEvents RbtGrafUrel As RadioButton
    Friend WithEvents RbtGrafPress As RadioButton
    Friend WithEvents RbtGrafTemp As RadioButton
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents pnlDate As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents DtpFin As DateTimePicker
    Friend WithEvents DtpIni As DateTimePicker
    Friend WithEvents rbtAnno As RadioButton
    Friend WithEvents rbtRisc As RadioButton
    Friend WithEvents rbtEstate As RadioButton
    Friend WithEvents rbtUte As RadioButton
    Friend WithEvents TabRad As TabControl
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents ChrTemp As DataVisualization.Charting.Chart
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents pnlVert As Panel
    Friend WithEvents RbtOrientOrizz As RadioButton
    Friend WithEvents rbtOrientSO As RadioButton
    Friend WithEvents rbtOrientO As RadioButton
    Friend WithEvents rbtOrientNO As RadioButton
    Friend WithEvents rbtOrientN As RadioButton
    Friend WithEvents rbtOrientNE As RadioButton
    Friend WithEvents rbtOrientE As RadioButton
    Friend WithEvents rbtOrientSE As RadioButton
    Friend WithEvents rbtOrientS As RadioButton
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents ChkRadTot As CheckBox
    Friend WithEvents PnlNero As Panel
    Friend WithEvents ChkRadDir As CheckBox
    Friend WithEvents PnlVerde As Panel
    Friend WithEvents ChkRadDiff As CheckBox
    Friend WithEvents PnlRosso As Panel
    Friend WithEvents ChrRad As DataVisualization.Charting.Chart
    Friend WithEvents TtpGrafico As ToolTip
End Class
