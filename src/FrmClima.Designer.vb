<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmClima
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClima))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAlt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblGG = New System.Windows.Forms.Label()
        Me.lblTprog = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblIms = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblTmeR = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblZona = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblDrisc = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblTme = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.rbtNorma94 = New System.Windows.Forms.RadioButton()
        Me.rbtNorma16 = New System.Windows.Forms.RadioButton()
        Me.grpGG = New System.Windows.Forms.GroupBox()
        Me.rbtGGdpr = New System.Windows.Forms.RadioButton()
        Me.rbtGGnorma = New System.Windows.Forms.RadioButton()
        Me.grpClima = New System.Windows.Forms.GroupBox()
        Me.RbtClimaUte = New System.Windows.Forms.RadioButton()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LblRhoA = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblVento = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.BtnRad = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtLongSec = New System.Windows.Forms.TextBox()
        Me.pnlNorma = New System.Windows.Forms.Panel()
        Me.TxtLatSec = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CboFuso = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtLongPr = New System.Windows.Forms.TextBox()
        Me.txtLongGr = New System.Windows.Forms.TextBox()
        Me.txtLatPr = New System.Windows.Forms.TextBox()
        Me.txtLatGr = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlProv = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboProv2 = New System.Windows.Forms.ComboBox()
        Me.cboProv = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cboComune = New System.Windows.Forms.ComboBox()
        Me.lblProv = New System.Windows.Forms.Label()
        Me.UcClima1 = New it.anit.base.UcClima()
        Me.PnlLoc = New System.Windows.Forms.Panel()
        Me.BtnDbUte = New System.Windows.Forms.Button()
        Me.BtnImporta = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cboLoc = New System.Windows.Forms.ComboBox()
        Me.cmsImporta = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MeseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnnoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.grpGG.SuspendLayout()
        Me.grpClima.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlNorma.SuspendLayout()
        Me.pnlProv.SuspendLayout()
        Me.PnlLoc.SuspendLayout()
        Me.cmsImporta.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(292, 243)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Altitudine s.l.m."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAlt
        '
        Me.txtAlt.Location = New System.Drawing.Point(379, 239)
        Me.txtAlt.Name = "txtAlt"
        Me.txtAlt.Size = New System.Drawing.Size(50, 20)
        Me.txtAlt.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(435, 243)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "m"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(214, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Gradi giorno"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGG
        '
        Me.lblGG.BackColor = System.Drawing.SystemColors.Control
        Me.lblGG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGG.Location = New System.Drawing.Point(287, 9)
        Me.lblGG.Name = "lblGG"
        Me.lblGG.Size = New System.Drawing.Size(50, 20)
        Me.lblGG.TabIndex = 6
        Me.lblGG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTprog
        '
        Me.lblTprog.BackColor = System.Drawing.SystemColors.Control
        Me.lblTprog.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTprog.Location = New System.Drawing.Point(99, 9)
        Me.lblTprog.Name = "lblTprog"
        Me.lblTprog.Size = New System.Drawing.Size(50, 20)
        Me.lblTprog.TabIndex = 10
        Me.lblTprog.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(24, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 27)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Temperatura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "di progetto"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(155, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "°C"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(553, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "W/m²"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIms
        '
        Me.lblIms.BackColor = System.Drawing.SystemColors.Control
        Me.lblIms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIms.Location = New System.Drawing.Point(497, 66)
        Me.lblIms.Name = "lblIms"
        Me.lblIms.Size = New System.Drawing.Size(50, 20)
        Me.lblIms.TabIndex = 13
        Me.lblIms.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(380, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(111, 60)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Irradianza media del mese di massima insolazione"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(155, 127)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "°C"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTmeR
        '
        Me.lblTmeR.BackColor = System.Drawing.SystemColors.Control
        Me.lblTmeR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTmeR.Location = New System.Drawing.Point(99, 123)
        Me.lblTmeR.Name = "lblTmeR"
        Me.lblTmeR.Size = New System.Drawing.Size(50, 20)
        Me.lblTmeR.TabIndex = 19
        Me.lblTmeR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(2, 110)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(91, 46)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Temperatura media stagione di riscaldamento"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblZona
        '
        Me.lblZona.BackColor = System.Drawing.SystemColors.Control
        Me.lblZona.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZona.Location = New System.Drawing.Point(287, 66)
        Me.lblZona.Name = "lblZona"
        Me.lblZona.Size = New System.Drawing.Size(50, 20)
        Me.lblZona.TabIndex = 25
        Me.lblZona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(203, 70)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 13)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "Zona climatica"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(553, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 13)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "giorni"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDrisc
        '
        Me.lblDrisc.BackColor = System.Drawing.SystemColors.Control
        Me.lblDrisc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDrisc.Location = New System.Drawing.Point(497, 9)
        Me.lblDrisc.Name = "lblDrisc"
        Me.lblDrisc.Size = New System.Drawing.Size(50, 20)
        Me.lblDrisc.TabIndex = 27
        Me.lblDrisc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(379, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 27)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "Durata della stagione di riscaldamento"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(155, 70)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 13)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "°C"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTme
        '
        Me.lblTme.BackColor = System.Drawing.SystemColors.Control
        Me.lblTme.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTme.Location = New System.Drawing.Point(99, 66)
        Me.lblTme.Name = "lblTme"
        Me.lblTme.Size = New System.Drawing.Size(50, 20)
        Me.lblTme.TabIndex = 36
        Me.lblTme.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(15, 63)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 27)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "Temperatura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "media annuale"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbtNorma94
        '
        Me.rbtNorma94.AutoSize = True
        Me.rbtNorma94.Location = New System.Drawing.Point(16, 43)
        Me.rbtNorma94.Name = "rbtNorma94"
        Me.rbtNorma94.Size = New System.Drawing.Size(104, 17)
        Me.rbtNorma94.TabIndex = 65
        Me.rbtNorma94.TabStop = True
        Me.rbtNorma94.Tag = "0"
        Me.rbtNorma94.Text = "UNI 10349:1994"
        Me.rbtNorma94.UseVisualStyleBackColor = True
        '
        'rbtNorma16
        '
        Me.rbtNorma16.AutoSize = True
        Me.rbtNorma16.Location = New System.Drawing.Point(16, 20)
        Me.rbtNorma16.Name = "rbtNorma16"
        Me.rbtNorma16.Size = New System.Drawing.Size(104, 17)
        Me.rbtNorma16.TabIndex = 64
        Me.rbtNorma16.TabStop = True
        Me.rbtNorma16.Tag = "1"
        Me.rbtNorma16.Text = "UNI 10349:2016"
        Me.rbtNorma16.UseVisualStyleBackColor = True
        '
        'grpGG
        '
        Me.grpGG.Controls.Add(Me.rbtGGdpr)
        Me.grpGG.Controls.Add(Me.rbtGGnorma)
        Me.grpGG.Location = New System.Drawing.Point(733, 12)
        Me.grpGG.Name = "grpGG"
        Me.grpGG.Size = New System.Drawing.Size(136, 90)
        Me.grpGG.TabIndex = 1
        Me.grpGG.TabStop = False
        Me.grpGG.Text = "Fonte dei gradi giorno"
        '
        'rbtGGdpr
        '
        Me.rbtGGdpr.AutoSize = True
        Me.rbtGGdpr.Location = New System.Drawing.Point(16, 27)
        Me.rbtGGdpr.Name = "rbtGGdpr"
        Me.rbtGGdpr.Size = New System.Drawing.Size(86, 17)
        Me.rbtGGdpr.TabIndex = 65
        Me.rbtGGdpr.TabStop = True
        Me.rbtGGdpr.Tag = "0"
        Me.rbtGGdpr.Text = "DPR 412/93"
        Me.rbtGGdpr.UseVisualStyleBackColor = True
        '
        'rbtGGnorma
        '
        Me.rbtGGnorma.AutoSize = True
        Me.rbtGGnorma.Location = New System.Drawing.Point(16, 50)
        Me.rbtGGnorma.Name = "rbtGGnorma"
        Me.rbtGGnorma.Size = New System.Drawing.Size(104, 17)
        Me.rbtGGnorma.TabIndex = 64
        Me.rbtGGnorma.TabStop = True
        Me.rbtGGnorma.Tag = "1"
        Me.rbtGGnorma.Text = "UNI 10349:2016"
        Me.rbtGGnorma.UseVisualStyleBackColor = True
        '
        'grpClima
        '
        Me.grpClima.Controls.Add(Me.RbtClimaUte)
        Me.grpClima.Controls.Add(Me.rbtNorma94)
        Me.grpClima.Controls.Add(Me.rbtNorma16)
        Me.grpClima.Location = New System.Drawing.Point(539, 9)
        Me.grpClima.Name = "grpClima"
        Me.grpClima.Size = New System.Drawing.Size(151, 93)
        Me.grpClima.TabIndex = 0
        Me.grpClima.TabStop = False
        Me.grpClima.Text = "Fonte dei dati climatici"
        '
        'RbtClimaUte
        '
        Me.RbtClimaUte.AutoSize = True
        Me.RbtClimaUte.Enabled = False
        Me.RbtClimaUte.Location = New System.Drawing.Point(16, 66)
        Me.RbtClimaUte.Name = "RbtClimaUte"
        Me.RbtClimaUte.Size = New System.Drawing.Size(118, 17)
        Me.RbtClimaUte.TabIndex = 78
        Me.RbtClimaUte.TabStop = True
        Me.RbtClimaUte.Tag = "-1"
        Me.RbtClimaUte.Text = "Importazione utente"
        Me.RbtClimaUte.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.InitialImage = Nothing
        Me.PictureBox7.Location = New System.Drawing.Point(20, 21)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 96
        Me.PictureBox7.TabStop = False
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(343, 127)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 101
        Me.Label16.Text = "kg/m³"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRhoA
        '
        Me.LblRhoA.BackColor = System.Drawing.SystemColors.Control
        Me.LblRhoA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblRhoA.Location = New System.Drawing.Point(287, 123)
        Me.LblRhoA.Name = "LblRhoA"
        Me.LblRhoA.Size = New System.Drawing.Size(50, 20)
        Me.LblRhoA.TabIndex = 100
        Me.LblRhoA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(200, 127)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 13)
        Me.Label15.TabIndex = 99
        Me.Label15.Text = "Densità dell'aria"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(553, 127)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 104
        Me.Label12.Text = "m/s"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVento
        '
        Me.lblVento.BackColor = System.Drawing.SystemColors.Control
        Me.lblVento.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVento.Location = New System.Drawing.Point(497, 123)
        Me.lblVento.Name = "lblVento"
        Me.lblVento.Size = New System.Drawing.Size(50, 20)
        Me.lblVento.TabIndex = 103
        Me.lblVento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(391, 120)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 27)
        Me.Label19.TabIndex = 102
        Me.Label19.Text = "Velocità del vento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "media annuale"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(90, 47)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(226, 25)
        Me.Label21.TabIndex = 105
        Me.Label21.Text = "Dati climatici esterni"
        '
        'BtnRad
        '
        Me.BtnRad.Location = New System.Drawing.Point(349, 39)
        Me.BtnRad.Name = "BtnRad"
        Me.BtnRad.Size = New System.Drawing.Size(80, 40)
        Me.BtnRad.TabIndex = 106
        Me.BtnRad.Text = "Visualizza"
        Me.BtnRad.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.TxtLongSec)
        Me.Panel1.Controls.Add(Me.pnlNorma)
        Me.Panel1.Controls.Add(Me.TxtLatSec)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.BtnRad)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.CboFuso)
        Me.Panel1.Controls.Add(Me.PictureBox7)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.grpClima)
        Me.Panel1.Controls.Add(Me.txtLongPr)
        Me.Panel1.Controls.Add(Me.grpGG)
        Me.Panel1.Controls.Add(Me.txtLongGr)
        Me.Panel1.Controls.Add(Me.txtLatPr)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtLatGr)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.txtAlt)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.pnlProv)
        Me.Panel1.Controls.Add(Me.UcClima1)
        Me.Panel1.Controls.Add(Me.PnlLoc)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1127, 561)
        Me.Panel1.TabIndex = 107
        '
        'TxtLongSec
        '
        Me.TxtLongSec.Location = New System.Drawing.Point(476, 153)
        Me.TxtLongSec.Name = "TxtLongSec"
        Me.TxtLongSec.Size = New System.Drawing.Size(20, 20)
        Me.TxtLongSec.TabIndex = 8
        '
        'pnlNorma
        '
        Me.pnlNorma.Controls.Add(Me.Label12)
        Me.pnlNorma.Controls.Add(Me.lblVento)
        Me.pnlNorma.Controls.Add(Me.Label19)
        Me.pnlNorma.Controls.Add(Me.Label16)
        Me.pnlNorma.Controls.Add(Me.LblRhoA)
        Me.pnlNorma.Controls.Add(Me.Label15)
        Me.pnlNorma.Controls.Add(Me.Label20)
        Me.pnlNorma.Controls.Add(Me.lblTme)
        Me.pnlNorma.Controls.Add(Me.Label23)
        Me.pnlNorma.Controls.Add(Me.Label13)
        Me.pnlNorma.Controls.Add(Me.lblDrisc)
        Me.pnlNorma.Controls.Add(Me.Label18)
        Me.pnlNorma.Controls.Add(Me.lblZona)
        Me.pnlNorma.Controls.Add(Me.Label17)
        Me.pnlNorma.Controls.Add(Me.Label11)
        Me.pnlNorma.Controls.Add(Me.lblTmeR)
        Me.pnlNorma.Controls.Add(Me.Label14)
        Me.pnlNorma.Controls.Add(Me.Label8)
        Me.pnlNorma.Controls.Add(Me.lblIms)
        Me.pnlNorma.Controls.Add(Me.Label10)
        Me.pnlNorma.Controls.Add(Me.Label4)
        Me.pnlNorma.Controls.Add(Me.lblTprog)
        Me.pnlNorma.Controls.Add(Me.Label7)
        Me.pnlNorma.Controls.Add(Me.lblGG)
        Me.pnlNorma.Controls.Add(Me.Label5)
        Me.pnlNorma.Location = New System.Drawing.Point(516, 116)
        Me.pnlNorma.Name = "pnlNorma"
        Me.pnlNorma.Size = New System.Drawing.Size(593, 160)
        Me.pnlNorma.TabIndex = 124
        '
        'TxtLatSec
        '
        Me.TxtLatSec.Location = New System.Drawing.Point(476, 125)
        Me.TxtLatSec.Name = "TxtLatSec"
        Me.TxtLatSec.Size = New System.Drawing.Size(20, 20)
        Me.TxtLatSec.TabIndex = 5
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(497, 129)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(11, 13)
        Me.Label22.TabIndex = 142
        Me.Label22.Text = "''"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(497, 157)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(11, 13)
        Me.Label25.TabIndex = 143
        Me.Label25.Text = "''"
        '
        'CboFuso
        '
        Me.CboFuso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFuso.FormattingEnabled = True
        Me.CboFuso.Location = New System.Drawing.Point(379, 196)
        Me.CboFuso.Name = "CboFuso"
        Me.CboFuso.Size = New System.Drawing.Size(50, 21)
        Me.CboFuso.TabIndex = 9
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(307, 193)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(66, 26)
        Me.Label30.TabIndex = 140
        Me.Label30.Text = "Fuso orario UTC"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLongPr
        '
        Me.txtLongPr.Location = New System.Drawing.Point(443, 153)
        Me.txtLongPr.Name = "txtLongPr"
        Me.txtLongPr.Size = New System.Drawing.Size(21, 20)
        Me.txtLongPr.TabIndex = 7
        '
        'txtLongGr
        '
        Me.txtLongGr.Location = New System.Drawing.Point(379, 153)
        Me.txtLongGr.Name = "txtLongGr"
        Me.txtLongGr.Size = New System.Drawing.Size(50, 20)
        Me.txtLongGr.TabIndex = 6
        '
        'txtLatPr
        '
        Me.txtLatPr.Location = New System.Drawing.Point(443, 125)
        Me.txtLatPr.Name = "txtLatPr"
        Me.txtLatPr.Size = New System.Drawing.Size(21, 20)
        Me.txtLatPr.TabIndex = 4
        '
        'txtLatGr
        '
        Me.txtLatGr.Location = New System.Drawing.Point(379, 125)
        Me.txtLatGr.Name = "txtLatGr"
        Me.txtLatGr.Size = New System.Drawing.Size(50, 20)
        Me.txtLatGr.TabIndex = 3
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(432, 129)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(11, 13)
        Me.Label32.TabIndex = 132
        Me.Label32.Text = "°"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(432, 157)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(11, 13)
        Me.Label33.TabIndex = 134
        Me.Label33.Text = "°"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(466, 129)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(9, 13)
        Me.Label34.TabIndex = 133
        Me.Label34.Text = "'"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(466, 157)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(9, 13)
        Me.Label35.TabIndex = 135
        Me.Label35.Text = "'"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(318, 129)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 13)
        Me.Label24.TabIndex = 131
        Me.Label24.Text = "Latitudine"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(304, 157)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 130
        Me.Label6.Text = "Longitudine"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlProv
        '
        Me.pnlProv.Controls.Add(Me.Label9)
        Me.pnlProv.Controls.Add(Me.cboProv2)
        Me.pnlProv.Controls.Add(Me.cboProv)
        Me.pnlProv.Controls.Add(Me.Label28)
        Me.pnlProv.Controls.Add(Me.cboComune)
        Me.pnlProv.Controls.Add(Me.lblProv)
        Me.pnlProv.Location = New System.Drawing.Point(7, 99)
        Me.pnlProv.Name = "pnlProv"
        Me.pnlProv.Size = New System.Drawing.Size(270, 171)
        Me.pnlProv.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 122)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(257, 13)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "Provincia di riferimento per il calcolo dei dati climatici"
        '
        'cboProv2
        '
        Me.cboProv2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProv2.FormattingEnabled = True
        Me.cboProv2.Location = New System.Drawing.Point(13, 138)
        Me.cboProv2.Name = "cboProv2"
        Me.cboProv2.Size = New System.Drawing.Size(243, 21)
        Me.cboProv2.TabIndex = 61
        '
        'cboProv
        '
        Me.cboProv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProv.FormattingEnabled = True
        Me.cboProv.Location = New System.Drawing.Point(13, 24)
        Me.cboProv.Name = "cboProv"
        Me.cboProv.Size = New System.Drawing.Size(243, 21)
        Me.cboProv.TabIndex = 0
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(10, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(135, 13)
        Me.Label28.TabIndex = 47
        Me.Label28.Text = "Provincia di appartenenza"
        '
        'cboComune
        '
        Me.cboComune.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboComune.FormattingEnabled = True
        Me.cboComune.Location = New System.Drawing.Point(13, 81)
        Me.cboComune.Name = "cboComune"
        Me.cboComune.Size = New System.Drawing.Size(243, 21)
        Me.cboComune.TabIndex = 1
        '
        'lblProv
        '
        Me.lblProv.Location = New System.Drawing.Point(10, 65)
        Me.lblProv.Name = "lblProv"
        Me.lblProv.Size = New System.Drawing.Size(246, 13)
        Me.lblProv.TabIndex = 0
        Me.lblProv.Text = "Comune di"
        '
        'UcClima1
        '
        Me.UcClima1.Location = New System.Drawing.Point(20, 292)
        Me.UcClima1.Name = "UcClima1"
        Me.UcClima1.Size = New System.Drawing.Size(1063, 412)
        Me.UcClima1.TabIndex = 144
        '
        'PnlLoc
        '
        Me.PnlLoc.Controls.Add(Me.BtnDbUte)
        Me.PnlLoc.Controls.Add(Me.BtnImporta)
        Me.PnlLoc.Controls.Add(Me.Label29)
        Me.PnlLoc.Controls.Add(Me.cboLoc)
        Me.PnlLoc.Location = New System.Drawing.Point(7, 99)
        Me.PnlLoc.Name = "PnlLoc"
        Me.PnlLoc.Size = New System.Drawing.Size(270, 171)
        Me.PnlLoc.TabIndex = 2
        '
        'BtnDbUte
        '
        Me.BtnDbUte.Location = New System.Drawing.Point(176, 51)
        Me.BtnDbUte.Name = "BtnDbUte"
        Me.BtnDbUte.Size = New System.Drawing.Size(80, 40)
        Me.BtnDbUte.TabIndex = 64
        Me.BtnDbUte.Text = "Archivio"
        Me.BtnDbUte.UseVisualStyleBackColor = True
        '
        'BtnImporta
        '
        Me.BtnImporta.Location = New System.Drawing.Point(13, 51)
        Me.BtnImporta.Name = "BtnImporta"
        Me.BtnImporta.Size = New System.Drawing.Size(80, 40)
        Me.BtnImporta.TabIndex = 74
        Me.BtnImporta.Text = "Importa"
        Me.BtnImporta.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 8)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(44, 13)
        Me.Label29.TabIndex = 63
        Me.Label29.Text = "Località"
        '
        'cboLoc
        '
        Me.cboLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLoc.FormattingEnabled = True
        Me.cboLoc.Location = New System.Drawing.Point(13, 24)
        Me.cboLoc.Name = "cboLoc"
        Me.cboLoc.Size = New System.Drawing.Size(243, 21)
        Me.cboLoc.TabIndex = 62
        '
        'cmsImporta
        '
        Me.cmsImporta.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.cmsImporta.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MeseToolStripMenuItem, Me.AnnoToolStripMenuItem})
        Me.cmsImporta.Name = "cmsImporta"
        Me.cmsImporta.Size = New System.Drawing.Size(186, 48)
        '
        'MeseToolStripMenuItem
        '
        Me.MeseToolStripMenuItem.Name = "MeseToolStripMenuItem"
        Me.MeseToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.MeseToolStripMenuItem.Text = "Dati climatici mensili"
        '
        'AnnoToolStripMenuItem
        '
        Me.AnnoToolStripMenuItem.Name = "AnnoToolStripMenuItem"
        Me.AnnoToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AnnoToolStripMenuItem.Text = "Dati climatici annuali"
        '
        'FrmClima
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1127, 561)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = My.Resources.Resources.apollo
        Me.Name = "FrmClima"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dati climatici"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpGG.ResumeLayout(False)
        Me.grpGG.PerformLayout()
        Me.grpClima.ResumeLayout(False)
        Me.grpClima.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlNorma.ResumeLayout(False)
        Me.pnlNorma.PerformLayout()
        Me.pnlProv.ResumeLayout(False)
        Me.PnlLoc.ResumeLayout(False)
        Me.PnlLoc.PerformLayout()
        Me.cmsImporta.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAlt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblGG As System.Windows.Forms.Label
    Friend WithEvents lblTprog As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblIms As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblTmeR As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblZona As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblDrisc As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblTme As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents rbtNorma94 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNorma16 As System.Windows.Forms.RadioButton
    Friend WithEvents grpGG As System.Windows.Forms.GroupBox
    Friend WithEvents rbtGGdpr As System.Windows.Forms.RadioButton
    Friend WithEvents rbtGGnorma As System.Windows.Forms.RadioButton
    Friend WithEvents grpClima As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LblRhoA As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblVento As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents BtnRad As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RbtClimaUte As RadioButton
    Friend WithEvents pnlProv As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents cboProv2 As ComboBox
    Friend WithEvents cboProv As ComboBox
    Friend WithEvents Label28 As Label
    Friend WithEvents cboComune As ComboBox
    Friend WithEvents lblProv As Label
    Friend WithEvents PnlLoc As Panel
    Friend WithEvents BtnDbUte As Button
    Friend WithEvents BtnImporta As Button
    Friend WithEvents Label29 As Label
    Friend WithEvents cboLoc As ComboBox
    Friend WithEvents cmsImporta As ContextMenuStrip
    Friend WithEvents MeseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AnnoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents pnlNorma As Panel
    Friend WithEvents TxtLongSec As TextBox
    Friend WithEvents TxtLatSec As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents CboFuso As ComboBox
    Friend WithEvents Label30 As Label
    Friend WithEvents txtLongPr As TextBox
    Friend WithEvents txtLongGr As TextBox
    Friend WithEvents txtLatPr As TextBox
    Friend WithEvents txtLatGr As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents UcClima1 As it.anit.base.UcClima
End Class
