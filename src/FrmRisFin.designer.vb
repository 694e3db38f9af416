<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRisFin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRisFin))
        Me.grpRif = New System.Windows.Forms.GroupBox()
        Me.lblGG = New System.Windows.Forms.Label()
        Me.lblZC = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblLoc = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PnlGlim = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblConfrGglsh = New System.Windows.Forms.Label()
        Me.lblGglShRif = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.BtnInfo = New System.Windows.Forms.Button()
        Me.lblGglsh = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.grpU = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.pnlUlim = New System.Windows.Forms.Panel()
        Me.lbl_w = New System.Windows.Forms.Label()
        Me.lblConfrUlim = New System.Windows.Forms.Label()
        Me.pnlUdetr = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblConfrUdetr = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblUdetr = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblUlim = New System.Windows.Forms.Label()
        Me.lblUlimDescr = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblU = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.grpLegenda = New System.Windows.Forms.GroupBox()
        Me.LblBreak2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LblNVerif0 = New System.Windows.Forms.Label()
        Me.LblVerif1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.grpRif.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PnlGlim.SuspendLayout()
        Me.grpU.SuspendLayout()
        Me.pnlUlim.SuspendLayout()
        Me.pnlUdetr.SuspendLayout()
        Me.grpLegenda.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpRif
        '
        Me.grpRif.Controls.Add(Me.lblGG)
        Me.grpRif.Controls.Add(Me.lblZC)
        Me.grpRif.Controls.Add(Me.Label5)
        Me.grpRif.Controls.Add(Me.lblLoc)
        Me.grpRif.Controls.Add(Me.Label7)
        Me.grpRif.Controls.Add(Me.Label2)
        Me.grpRif.Location = New System.Drawing.Point(20, 104)
        Me.grpRif.Name = "grpRif"
        Me.grpRif.Size = New System.Drawing.Size(594, 143)
        Me.grpRif.TabIndex = 2
        Me.grpRif.TabStop = False
        Me.grpRif.Text = "Dati dell'edificio"
        '
        'lblGG
        '
        Me.lblGG.BackColor = System.Drawing.SystemColors.Control
        Me.lblGG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGG.Location = New System.Drawing.Point(310, 61)
        Me.lblGG.Name = "lblGG"
        Me.lblGG.Size = New System.Drawing.Size(50, 21)
        Me.lblGG.TabIndex = 12
        Me.lblGG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZC
        '
        Me.lblZC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZC.Location = New System.Drawing.Point(310, 95)
        Me.lblZC.Name = "lblZC"
        Me.lblZC.Size = New System.Drawing.Size(50, 21)
        Me.lblZC.TabIndex = 11
        Me.lblZC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(228, 99)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Zona climatica"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLoc
        '
        Me.lblLoc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLoc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLoc.Location = New System.Drawing.Point(310, 27)
        Me.lblLoc.Name = "lblLoc"
        Me.lblLoc.Size = New System.Drawing.Size(166, 21)
        Me.lblLoc.TabIndex = 9
        Me.lblLoc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(260, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Località"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(240, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Gradi giorno"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.grpU)
        Me.Panel1.Controls.Add(Me.grpLegenda)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.grpRif)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1008, 644)
        Me.Panel1.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PnlGlim)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.BtnInfo)
        Me.GroupBox1.Controls.Add(Me.lblGglsh)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 428)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(594, 143)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Trasmittanza di energia solare totale con schermature attive g       "
        '
        'PnlGlim
        '
        Me.PnlGlim.Controls.Add(Me.Label21)
        Me.PnlGlim.Controls.Add(Me.lblConfrGglsh)
        Me.PnlGlim.Controls.Add(Me.lblGglShRif)
        Me.PnlGlim.Controls.Add(Me.Label19)
        Me.PnlGlim.Location = New System.Drawing.Point(151, 77)
        Me.PnlGlim.Name = "PnlGlim"
        Me.PnlGlim.Size = New System.Drawing.Size(324, 36)
        Me.PnlGlim.TabIndex = 123
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(32, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 12)
        Me.Label21.TabIndex = 122
        Me.Label21.Text = "tot"
        '
        'lblConfrGglsh
        '
        Me.lblConfrGglsh.Font = New System.Drawing.Font("Wingdings", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConfrGglsh.ForeColor = System.Drawing.Color.Black
        Me.lblConfrGglsh.Location = New System.Drawing.Point(274, 5)
        Me.lblConfrGglsh.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblConfrGglsh.Name = "lblConfrGglsh"
        Me.lblConfrGglsh.Size = New System.Drawing.Size(19, 19)
        Me.lblConfrGglsh.TabIndex = 44
        Me.lblConfrGglsh.Text = "q"
        Me.lblConfrGglsh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGglShRif
        '
        Me.lblGglShRif.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGglShRif.Location = New System.Drawing.Point(159, 4)
        Me.lblGglShRif.Name = "lblGglShRif"
        Me.lblGglShRif.Size = New System.Drawing.Size(50, 21)
        Me.lblGglShRif.TabIndex = 5
        Me.lblGglShRif.Text = "0,350"
        Me.lblGglShRif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(24, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(129, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "g      limite (requisiti minimi)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(231, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(16, 12)
        Me.Label20.TabIndex = 121
        Me.Label20.Text = "tot"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(297, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 12)
        Me.Label18.TabIndex = 120
        Me.Label18.Text = "tot"
        '
        'BtnInfo
        '
        Me.BtnInfo.BackColor = System.Drawing.Color.White
        Me.BtnInfo.BackgroundImage = CType(resources.GetObject("BtnInfo.BackgroundImage"), System.Drawing.Image)
        Me.BtnInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnInfo.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnInfo.FlatAppearance.BorderSize = 0
        Me.BtnInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnInfo.Location = New System.Drawing.Point(490, 40)
        Me.BtnInfo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnInfo.Name = "BtnInfo"
        Me.BtnInfo.Size = New System.Drawing.Size(34, 34)
        Me.BtnInfo.TabIndex = 58
        Me.BtnInfo.UseVisualStyleBackColor = False
        '
        'lblGglsh
        '
        Me.lblGglsh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGglsh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGglsh.Location = New System.Drawing.Point(310, 47)
        Me.lblGglsh.Name = "lblGglsh"
        Me.lblGglsh.Size = New System.Drawing.Size(50, 21)
        Me.lblGglsh.TabIndex = 9
        Me.lblGglsh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(223, 51)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "g      di progetto"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpU
        '
        Me.grpU.Controls.Add(Me.Label1)
        Me.grpU.Controls.Add(Me.Label15)
        Me.grpU.Controls.Add(Me.pnlUlim)
        Me.grpU.Controls.Add(Me.Label4)
        Me.grpU.Controls.Add(Me.lblU)
        Me.grpU.Controls.Add(Me.Label17)
        Me.grpU.Location = New System.Drawing.Point(20, 266)
        Me.grpU.Name = "grpU"
        Me.grpU.Size = New System.Drawing.Size(594, 143)
        Me.grpU.TabIndex = 94
        Me.grpU.TabStop = False
        Me.grpU.Text = "Trasmittanza termica U  "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(234, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 12)
        Me.Label1.TabIndex = 119
        Me.Label1.Text = "w"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(116, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 12)
        Me.Label15.TabIndex = 120
        Me.Label15.Text = "w"
        '
        'pnlUlim
        '
        Me.pnlUlim.Controls.Add(Me.lbl_w)
        Me.pnlUlim.Controls.Add(Me.lblConfrUlim)
        Me.pnlUlim.Controls.Add(Me.pnlUdetr)
        Me.pnlUlim.Controls.Add(Me.Label3)
        Me.pnlUlim.Controls.Add(Me.lblUlim)
        Me.pnlUlim.Controls.Add(Me.lblUlimDescr)
        Me.pnlUlim.Location = New System.Drawing.Point(12, 53)
        Me.pnlUlim.Name = "pnlUlim"
        Me.pnlUlim.Size = New System.Drawing.Size(512, 75)
        Me.pnlUlim.TabIndex = 44
        '
        'lbl_w
        '
        Me.lbl_w.AutoSize = True
        Me.lbl_w.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_w.Location = New System.Drawing.Point(213, 16)
        Me.lbl_w.Name = "lbl_w"
        Me.lbl_w.Size = New System.Drawing.Size(13, 12)
        Me.lbl_w.TabIndex = 119
        Me.lbl_w.Text = "w"
        '
        'lblConfrUlim
        '
        Me.lblConfrUlim.Font = New System.Drawing.Font("Wingdings", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConfrUlim.ForeColor = System.Drawing.Color.Black
        Me.lblConfrUlim.Location = New System.Drawing.Point(413, 8)
        Me.lblConfrUlim.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblConfrUlim.Name = "lblConfrUlim"
        Me.lblConfrUlim.Size = New System.Drawing.Size(19, 19)
        Me.lblConfrUlim.TabIndex = 42
        Me.lblConfrUlim.Text = "q"
        Me.lblConfrUlim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlUdetr
        '
        Me.pnlUdetr.Controls.Add(Me.Label10)
        Me.pnlUdetr.Controls.Add(Me.lblConfrUdetr)
        Me.pnlUdetr.Controls.Add(Me.Label16)
        Me.pnlUdetr.Controls.Add(Me.lblUdetr)
        Me.pnlUdetr.Controls.Add(Me.Label6)
        Me.pnlUdetr.Location = New System.Drawing.Point(48, 35)
        Me.pnlUdetr.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlUdetr.Name = "pnlUdetr"
        Me.pnlUdetr.Size = New System.Drawing.Size(442, 34)
        Me.pnlUdetr.TabIndex = 24
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(141, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 12)
        Me.Label10.TabIndex = 120
        Me.Label10.Text = "w"
        '
        'lblConfrUdetr
        '
        Me.lblConfrUdetr.Font = New System.Drawing.Font("Wingdings", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblConfrUdetr.ForeColor = System.Drawing.Color.Black
        Me.lblConfrUdetr.Location = New System.Drawing.Point(365, 8)
        Me.lblConfrUdetr.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblConfrUdetr.Name = "lblConfrUdetr"
        Me.lblConfrUdetr.Size = New System.Drawing.Size(19, 19)
        Me.lblConfrUdetr.TabIndex = 43
        Me.lblConfrUdetr.Text = "q"
        Me.lblConfrUdetr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(306, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 13)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "W/m²K"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUdetr
        '
        Me.lblUdetr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUdetr.Location = New System.Drawing.Point(250, 7)
        Me.lblUdetr.Name = "lblUdetr"
        Me.lblUdetr.Size = New System.Drawing.Size(50, 21)
        Me.lblUdetr.TabIndex = 21
        Me.lblUdetr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(42, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(202, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Trasmittanza U     bonus (detrazioni)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(354, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "W/m²K"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUlim
        '
        Me.lblUlim.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUlim.Location = New System.Drawing.Point(298, 7)
        Me.lblUlim.Name = "lblUlim"
        Me.lblUlim.Size = New System.Drawing.Size(50, 21)
        Me.lblUlim.TabIndex = 17
        Me.lblUlim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUlimDescr
        '
        Me.lblUlimDescr.Location = New System.Drawing.Point(66, 11)
        Me.lblUlimDescr.Name = "lblUlimDescr"
        Me.lblUlimDescr.Size = New System.Drawing.Size(226, 13)
        Me.lblUlimDescr.TabIndex = 16
        Me.lblUlimDescr.Text = "Trasmittanza U     di riferimento"
        Me.lblUlimDescr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(366, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "W/m²K"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblU
        '
        Me.lblU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblU.Location = New System.Drawing.Point(310, 27)
        Me.lblU.Name = "lblU"
        Me.lblU.Size = New System.Drawing.Size(50, 21)
        Me.lblU.TabIndex = 8
        Me.lblU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(161, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(143, 13)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "Trasmittanza U     di progetto"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpLegenda
        '
        Me.grpLegenda.Controls.Add(Me.LblBreak2)
        Me.grpLegenda.Controls.Add(Me.Label14)
        Me.grpLegenda.Controls.Add(Me.LblNVerif0)
        Me.grpLegenda.Controls.Add(Me.LblVerif1)
        Me.grpLegenda.Controls.Add(Me.Label12)
        Me.grpLegenda.Controls.Add(Me.Label13)
        Me.grpLegenda.Location = New System.Drawing.Point(640, 104)
        Me.grpLegenda.Margin = New System.Windows.Forms.Padding(2)
        Me.grpLegenda.Name = "grpLegenda"
        Me.grpLegenda.Padding = New System.Windows.Forms.Padding(2)
        Me.grpLegenda.Size = New System.Drawing.Size(287, 143)
        Me.grpLegenda.TabIndex = 66
        Me.grpLegenda.TabStop = False
        Me.grpLegenda.Text = "Legenda"
        '
        'LblBreak2
        '
        Me.LblBreak2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBreak2.ForeColor = System.Drawing.Color.Black
        Me.LblBreak2.Location = New System.Drawing.Point(21, 96)
        Me.LblBreak2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblBreak2.Name = "LblBreak2"
        Me.LblBreak2.Size = New System.Drawing.Size(22, 19)
        Me.LblBreak2.TabIndex = 43
        Me.LblBreak2.Text = "x"
        Me.LblBreak2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(47, 31)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 13)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "Verifica superata"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNVerif0
        '
        Me.LblNVerif0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNVerif0.ForeColor = System.Drawing.Color.Black
        Me.LblNVerif0.Location = New System.Drawing.Point(21, 62)
        Me.LblNVerif0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblNVerif0.Name = "LblNVerif0"
        Me.LblNVerif0.Size = New System.Drawing.Size(22, 19)
        Me.LblNVerif0.TabIndex = 42
        Me.LblNVerif0.Text = "x"
        Me.LblNVerif0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblVerif1
        '
        Me.LblVerif1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVerif1.ForeColor = System.Drawing.Color.Black
        Me.LblVerif1.Location = New System.Drawing.Point(21, 28)
        Me.LblVerif1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblVerif1.Name = "LblVerif1"
        Me.LblVerif1.Size = New System.Drawing.Size(22, 19)
        Me.LblVerif1.TabIndex = 41
        Me.LblVerif1.Text = "x"
        Me.LblVerif1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(47, 99)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 13)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Verifica non richiesta"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(47, 65)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(107, 13)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Verifica non superata"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Test
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(20, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox1.TabIndex = 65
        Me.PictureBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(90, 47)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 25)
        Me.Label8.TabIndex = 64
        Me.Label8.Text = "Risultati"
        '
        'FrmRisFin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1008, 644)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmRisFin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Risultati"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpRif.ResumeLayout(False)
        Me.grpRif.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PnlGlim.ResumeLayout(False)
        Me.PnlGlim.PerformLayout()
        Me.grpU.ResumeLayout(False)
        Me.grpU.PerformLayout()
        Me.pnlUlim.ResumeLayout(False)
        Me.pnlUlim.PerformLayout()
        Me.pnlUdetr.ResumeLayout(False)
        Me.pnlUdetr.PerformLayout()
        Me.grpLegenda.ResumeLayout(False)
        Me.grpLegenda.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpRif As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lblZC As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblLoc As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label8 As Label
    Friend WithEvents grpLegenda As GroupBox
    Friend WithEvents LblBreak2 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents LblNVerif0 As Label
    Friend WithEvents LblVerif1 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents grpU As GroupBox
    Friend WithEvents pnlUlim As Panel
    Friend WithEvents lblConfrUlim As Label
    Friend WithEvents pnlUdetr As Panel
    Friend WithEvents lblConfrUdetr As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents lblUdetr As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblUlim As Label
    Friend WithEvents lblUlimDescr As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblU As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lblConfrGglsh As Label
    Friend WithEvents lblGglsh As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lblGglShRif As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents BtnInfo As Button
    Friend WithEvents lblGG As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lbl_w As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents PnlGlim As Panel
End Class
