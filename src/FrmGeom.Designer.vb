<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGeom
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGeom))
        Me.imlFin0 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFin = New System.Windows.Forms.PictureBox()
        Me.pnlL = New System.Windows.Forms.Panel()
        Me.lblHg = New System.Windows.Forms.Label()
        Me.lblHg_ped = New System.Windows.Forms.Label()
        Me.lblLg_ped = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.pnlHg2 = New System.Windows.Forms.Panel()
        Me.txtHg2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblHg2 = New System.Windows.Forms.Label()
        Me.lblHg2_ped = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtHg1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLg = New System.Windows.Forms.TextBox()
        Me.lblLg = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtHw = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtLw = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtAw = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlAg = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtLunghG = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtAg = New System.Windows.Forms.TextBox()
        Me.pnlAp = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtLunghP = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtAp = New System.Windows.Forms.TextBox()
        Me.lblAf = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.imlFin1 = New System.Windows.Forms.ImageList(Me.components)
        Me.imlFin2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.imgFin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlL.SuspendLayout()
        Me.pnlHg2.SuspendLayout()
        Me.pnlAg.SuspendLayout()
        Me.pnlAp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imlFin0
        '
        Me.imlFin0.ImageStream = CType(resources.GetObject("imlFin0.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlFin0.TransparentColor = System.Drawing.Color.Transparent
        Me.imlFin0.Images.SetKeyName(0, "a1.jpg")
        Me.imlFin0.Images.SetKeyName(1, "a2.jpg")
        Me.imlFin0.Images.SetKeyName(2, "a3.jpg")
        Me.imlFin0.Images.SetKeyName(3, "a4.jpg")
        Me.imlFin0.Images.SetKeyName(4, "b1.jpg")
        Me.imlFin0.Images.SetKeyName(5, "b2.jpg")
        Me.imlFin0.Images.SetKeyName(6, "b3.jpg")
        Me.imlFin0.Images.SetKeyName(7, "b4.jpg")
        Me.imlFin0.Images.SetKeyName(8, "b5.jpg")
        '
        'imgFin
        '
        Me.imgFin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.imgFin.Location = New System.Drawing.Point(15, 147)
        Me.imgFin.Name = "imgFin"
        Me.imgFin.Size = New System.Drawing.Size(239, 230)
        Me.imgFin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgFin.TabIndex = 0
        Me.imgFin.TabStop = False
        '
        'pnlL
        '
        Me.pnlL.Controls.Add(Me.lblHg_ped)
        Me.pnlL.Controls.Add(Me.lblLg_ped)
        Me.pnlL.Controls.Add(Me.Label19)
        Me.pnlL.Controls.Add(Me.Label20)
        Me.pnlL.Controls.Add(Me.lblHg)
        Me.pnlL.Controls.Add(Me.pnlHg2)
        Me.pnlL.Controls.Add(Me.Label7)
        Me.pnlL.Controls.Add(Me.txtHg1)
        Me.pnlL.Controls.Add(Me.Label5)
        Me.pnlL.Controls.Add(Me.txtLg)
        Me.pnlL.Controls.Add(Me.lblLg)
        Me.pnlL.Controls.Add(Me.Label3)
        Me.pnlL.Controls.Add(Me.txtHw)
        Me.pnlL.Controls.Add(Me.Label4)
        Me.pnlL.Controls.Add(Me.Label2)
        Me.pnlL.Controls.Add(Me.txtLw)
        Me.pnlL.Controls.Add(Me.Label1)
        Me.pnlL.Location = New System.Drawing.Point(296, 147)
        Me.pnlL.Name = "pnlL"
        Me.pnlL.Size = New System.Drawing.Size(157, 190)
        Me.pnlL.TabIndex = 1
        '
        'lblHg
        '
        Me.lblHg.AutoSize = True
        Me.lblHg.Location = New System.Drawing.Point(28, 113)
        Me.lblHg.Name = "lblHg"
        Me.lblHg.Size = New System.Drawing.Size(15, 13)
        Me.lblHg.TabIndex = 9
        Me.lblHg.Text = "H"
        Me.lblHg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblHg, "Altezza della lastra vetrata")
        '
        'lblHg_ped
        '
        Me.lblHg_ped.AutoSize = True
        Me.lblHg_ped.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHg_ped.Location = New System.Drawing.Point(39, 117)
        Me.lblHg_ped.Name = "lblHg_ped"
        Me.lblHg_ped.Size = New System.Drawing.Size(10, 12)
        Me.lblHg_ped.TabIndex = 111
        Me.lblHg_ped.Text = "g"
        Me.lblHg_ped.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLg_ped
        '
        Me.lblLg_ped.AutoSize = True
        Me.lblLg_ped.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLg_ped.Location = New System.Drawing.Point(39, 88)
        Me.lblLg_ped.Name = "lblLg_ped"
        Me.lblLg_ped.Size = New System.Drawing.Size(10, 12)
        Me.lblLg_ped.TabIndex = 110
        Me.lblLg_ped.Text = "g"
        Me.lblLg_ped.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(39, 59)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 12)
        Me.Label19.TabIndex = 109
        Me.Label19.Text = "w"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlHg2
        '
        Me.pnlHg2.Controls.Add(Me.lblHg2_ped)
        Me.pnlHg2.Controls.Add(Me.lblHg2)
        Me.pnlHg2.Controls.Add(Me.txtHg2)
        Me.pnlHg2.Controls.Add(Me.Label9)
        Me.pnlHg2.Location = New System.Drawing.Point(4, 135)
        Me.pnlHg2.Name = "pnlHg2"
        Me.pnlHg2.Size = New System.Drawing.Size(141, 30)
        Me.pnlHg2.TabIndex = 15
        '
        'txtHg2
        '
        Me.txtHg2.Location = New System.Drawing.Point(53, 3)
        Me.txtHg2.Name = "txtHg2"
        Me.txtHg2.Size = New System.Drawing.Size(50, 20)
        Me.txtHg2.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(109, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "m"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHg2
        '
        Me.lblHg2.AutoSize = True
        Me.lblHg2.Location = New System.Drawing.Point(24, 7)
        Me.lblHg2.Name = "lblHg2"
        Me.lblHg2.Size = New System.Drawing.Size(15, 13)
        Me.lblHg2.TabIndex = 12
        Me.lblHg2.Text = "H"
        Me.lblHg2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHg2_ped
        '
        Me.lblHg2_ped.AutoSize = True
        Me.lblHg2_ped.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHg2_ped.Location = New System.Drawing.Point(35, 11)
        Me.lblHg2_ped.Name = "lblHg2_ped"
        Me.lblHg2_ped.Size = New System.Drawing.Size(15, 12)
        Me.lblHg2_ped.TabIndex = 110
        Me.lblHg2_ped.Text = "g2"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(113, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "m"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHg1
        '
        Me.txtHg1.Location = New System.Drawing.Point(57, 109)
        Me.txtHg1.Name = "txtHg1"
        Me.txtHg1.Size = New System.Drawing.Size(50, 20)
        Me.txtHg1.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(113, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "m"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLg
        '
        Me.txtLg.Location = New System.Drawing.Point(57, 80)
        Me.txtLg.Name = "txtLg"
        Me.txtLg.Size = New System.Drawing.Size(50, 20)
        Me.txtLg.TabIndex = 7
        '
        'lblLg
        '
        Me.lblLg.AutoSize = True
        Me.lblLg.Location = New System.Drawing.Point(30, 84)
        Me.lblLg.Name = "lblLg"
        Me.lblLg.Size = New System.Drawing.Size(13, 13)
        Me.lblLg.TabIndex = 6
        Me.lblLg.Text = "L"
        Me.lblLg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblLg, "Larghezza della lastra vetrata")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(113, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "m"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHw
        '
        Me.txtHw.Location = New System.Drawing.Point(57, 51)
        Me.txtHw.Name = "txtHw"
        Me.txtHw.Size = New System.Drawing.Size(50, 20)
        Me.txtHw.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "H"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label4, "Altezza del serramento")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(113, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "m"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLw
        '
        Me.txtLw.Location = New System.Drawing.Point(57, 21)
        Me.txtLw.Name = "txtLw"
        Me.txtLw.Size = New System.Drawing.Size(50, 20)
        Me.txtLw.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "L"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label1, "Larghezza del serramento")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(39, 29)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 12)
        Me.Label20.TabIndex = 108
        Me.Label20.Text = "w"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(746, 172)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "m²"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(576, 172)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "m²"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAw
        '
        Me.txtAw.Location = New System.Drawing.Point(520, 168)
        Me.txtAw.Name = "txtAw"
        Me.txtAw.Size = New System.Drawing.Size(50, 20)
        Me.txtAw.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(491, 172)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "A"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label14, "Area del serramento")
        '
        'pnlAg
        '
        Me.pnlAg.Controls.Add(Me.Label31)
        Me.pnlAg.Controls.Add(Me.Label30)
        Me.pnlAg.Controls.Add(Me.Label24)
        Me.pnlAg.Controls.Add(Me.Label29)
        Me.pnlAg.Controls.Add(Me.Label21)
        Me.pnlAg.Controls.Add(Me.txtLunghG)
        Me.pnlAg.Controls.Add(Me.Label23)
        Me.pnlAg.Controls.Add(Me.txtAg)
        Me.pnlAg.Location = New System.Drawing.Point(466, 194)
        Me.pnlAg.Name = "pnlAg"
        Me.pnlAg.Size = New System.Drawing.Size(157, 68)
        Me.pnlAg.TabIndex = 12
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(30, 37)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(9, 13)
        Me.Label24.TabIndex = 115
        Me.Label24.Text = "l"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label24, "Lunghezza della giunzione vetro/telaio")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(25, 8)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(14, 13)
        Me.Label29.TabIndex = 113
        Me.Label29.Text = "A"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label29, "Area della lastra vetrata")
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(36, 41)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(10, 12)
        Me.Label31.TabIndex = 116
        Me.Label31.Text = "g"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(110, 37)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(15, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "m"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(36, 12)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(10, 12)
        Me.Label30.TabIndex = 114
        Me.Label30.Text = "g"
        '
        'txtLunghG
        '
        Me.txtLunghG.Location = New System.Drawing.Point(54, 33)
        Me.txtLunghG.Name = "txtLunghG"
        Me.txtLunghG.Size = New System.Drawing.Size(50, 20)
        Me.txtLunghG.TabIndex = 4
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(110, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(18, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "m²"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAg
        '
        Me.txtAg.Location = New System.Drawing.Point(54, 4)
        Me.txtAg.Name = "txtAg"
        Me.txtAg.Size = New System.Drawing.Size(50, 20)
        Me.txtAg.TabIndex = 1
        '
        'pnlAp
        '
        Me.pnlAp.Controls.Add(Me.Label33)
        Me.pnlAp.Controls.Add(Me.Label18)
        Me.pnlAp.Controls.Add(Me.Label16)
        Me.pnlAp.Controls.Add(Me.Label12)
        Me.pnlAp.Controls.Add(Me.Label15)
        Me.pnlAp.Controls.Add(Me.txtLunghP)
        Me.pnlAp.Controls.Add(Me.Label17)
        Me.pnlAp.Controls.Add(Me.txtAp)
        Me.pnlAp.Location = New System.Drawing.Point(636, 194)
        Me.pnlAp.Name = "pnlAp"
        Me.pnlAp.Size = New System.Drawing.Size(157, 68)
        Me.pnlAp.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(32, 37)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(9, 13)
        Me.Label16.TabIndex = 115
        Me.Label16.Text = "l"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label16, "Lunghezza della giunzione pannello/telaio")
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(38, 41)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(10, 12)
        Me.Label33.TabIndex = 116
        Me.Label33.Text = "p"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(27, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 13)
        Me.Label12.TabIndex = 113
        Me.Label12.Text = "A"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label12, "Area del pannello opaco")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(38, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(10, 12)
        Me.Label18.TabIndex = 114
        Me.Label18.Text = "p"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(110, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 13)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "m"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLunghP
        '
        Me.txtLunghP.Location = New System.Drawing.Point(54, 33)
        Me.txtLunghP.Name = "txtLunghP"
        Me.txtLunghP.Size = New System.Drawing.Size(50, 20)
        Me.txtLunghP.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(110, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "m²"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAp
        '
        Me.txtAp.Location = New System.Drawing.Point(54, 4)
        Me.txtAp.Name = "txtAp"
        Me.txtAp.Size = New System.Drawing.Size(50, 20)
        Me.txtAp.TabIndex = 1
        '
        'lblAf
        '
        Me.lblAf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAf.Location = New System.Drawing.Point(690, 168)
        Me.lblAf.Name = "lblAf"
        Me.lblAf.Size = New System.Drawing.Size(50, 20)
        Me.lblAf.TabIndex = 14
        Me.lblAf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(30, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Nome"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescr
        '
        Me.txtDescr.Location = New System.Drawing.Point(71, 105)
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.Size = New System.Drawing.Size(403, 20)
        Me.txtDescr.TabIndex = 16
        '
        'imlFin1
        '
        Me.imlFin1.ImageStream = CType(resources.GetObject("imlFin1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlFin1.TransparentColor = System.Drawing.Color.Transparent
        Me.imlFin1.Images.SetKeyName(0, "c1.jpg")
        Me.imlFin1.Images.SetKeyName(1, "c2.jpg")
        Me.imlFin1.Images.SetKeyName(2, "c3.jpg")
        Me.imlFin1.Images.SetKeyName(3, "c4.jpg")
        Me.imlFin1.Images.SetKeyName(4, "c5.jpg")
        '
        'imlFin2
        '
        Me.imlFin2.ImageStream = CType(resources.GetObject("imlFin2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlFin2.TransparentColor = System.Drawing.Color.Transparent
        Me.imlFin2.Images.SetKeyName(0, "d1.jpg")
        Me.imlFin2.Images.SetKeyName(1, "d2.jpg")
        Me.imlFin2.Images.SetKeyName(2, "d5.jpg")
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.PictureBox7)
        Me.Panel1.Controls.Add(Me.txtDescr)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lblAf)
        Me.Panel1.Controls.Add(Me.pnlAp)
        Me.Panel1.Controls.Add(Me.pnlAg)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.txtAw)
        Me.Panel1.Controls.Add(Me.pnlL)
        Me.Panel1.Controls.Add(Me.imgFin)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(866, 609)
        Me.Panel1.TabIndex = 17
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(502, 176)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(13, 12)
        Me.Label28.TabIndex = 112
        Me.Label28.Text = "w"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(90, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(170, 25)
        Me.Label10.TabIndex = 106
        Me.Label10.Text = "Dati geometrici"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.Drawing
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.InitialImage = Nothing
        Me.PictureBox7.Location = New System.Drawing.Point(20, 21)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 97
        Me.PictureBox7.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(663, 172)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 13)
        Me.Label22.TabIndex = 113
        Me.Label22.Text = "A"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label22, "Area del telaio")
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(674, 176)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(8, 12)
        Me.Label32.TabIndex = 114
        Me.Label32.Text = "f"
        '
        'FrmGeom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(866, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmGeom"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dati geometrici"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.imgFin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlL.ResumeLayout(False)
        Me.pnlL.PerformLayout()
        Me.pnlHg2.ResumeLayout(False)
        Me.pnlHg2.PerformLayout()
        Me.pnlAg.ResumeLayout(False)
        Me.pnlAg.PerformLayout()
        Me.pnlAp.ResumeLayout(False)
        Me.pnlAp.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents imlFin0 As System.Windows.Forms.ImageList
    Friend WithEvents imgFin As System.Windows.Forms.PictureBox
    Friend WithEvents pnlL As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlHg2 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtHg2 As System.Windows.Forms.TextBox
    Friend WithEvents lblHg2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtHg1 As System.Windows.Forms.TextBox
    Friend WithEvents lblHg As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtLg As System.Windows.Forms.TextBox
    Friend WithEvents lblLg As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtHw As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLw As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtAw As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnlAg As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents pnlAp As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblAf As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtDescr As System.Windows.Forms.TextBox
    Friend WithEvents imlFin1 As System.Windows.Forms.ImageList
    Friend WithEvents imlFin2 As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtLunghP As System.Windows.Forms.TextBox
    Friend WithEvents txtAp As System.Windows.Forms.TextBox
    Friend WithEvents txtLunghG As System.Windows.Forms.TextBox
    Friend WithEvents txtAg As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblHg_ped As System.Windows.Forms.Label
    Friend WithEvents lblLg_ped As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblHg2_ped As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label32 As Label
End Class
