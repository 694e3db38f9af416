<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTelai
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
    'Non modificarla nell’editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTelai))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.grp10077 = New System.Windows.Forms.GroupBox()
        Me.rbtMatMet = New System.Windows.Forms.RadioButton()
        Me.rbtMatLeg = New System.Windows.Forms.RadioButton()
        Me.rbtMatPla = New System.Windows.Forms.RadioButton()
        Me.grpPlast = New System.Windows.Forms.GroupBox()
        Me.pnlPVC = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblPVC = New System.Windows.Forms.Label()
        Me.rbtPla3 = New System.Windows.Forms.RadioButton()
        Me.rbtPla2 = New System.Windows.Forms.RadioButton()
        Me.rbtPla1 = New System.Windows.Forms.RadioButton()
        Me.picPVC = New System.Windows.Forms.PictureBox()
        Me.grpLegno = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDlegno = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rbtLegnoTen = New System.Windows.Forms.RadioButton()
        Me.rbtLegnoDuro = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.grpMet = New System.Windows.Forms.GroupBox()
        Me.grpGeom = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblArea = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtAfdi = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtAfi = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtAfde = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtAfe = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.pnlSpessMet = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtDmet = New System.Windows.Forms.TextBox()
        Me.rbtMetCon = New System.Windows.Forms.RadioButton()
        Me.rbtMetSenza = New System.Windows.Forms.RadioButton()
        Me.txtUf = New System.Windows.Forms.TextBox()
        Me.errArea = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.GrpCalc = New System.Windows.Forms.GroupBox()
        Me.rbtNorma11300 = New System.Windows.Forms.RadioButton()
        Me.rbtNorma10077 = New System.Windows.Forms.RadioButton()
        Me.grp11300 = New System.Windows.Forms.GroupBox()
        Me.cboTelaio = New System.Windows.Forms.ComboBox()
        Me.cboTipoTelMet = New System.Windows.Forms.ComboBox()
        Me.cboTipoTelLegno = New System.Windows.Forms.ComboBox()
        Me.cboTipoTelPvc = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.chkCalcU = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PnlMat10077 = New System.Windows.Forms.Panel()
        Me.grp10077.SuspendLayout()
        Me.grpPlast.SuspendLayout()
        Me.pnlPVC.SuspendLayout()
        CType(Me.picPVC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLegno.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMet.SuspendLayout()
        Me.grpGeom.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSpessMet.SuspendLayout()
        CType(Me.errArea, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCalc.SuspendLayout()
        Me.grp11300.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMat10077.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(107, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Area"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(236, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "m²"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Trasmittanza"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(170, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "W/m²K"
        '
        'grp10077
        '
        Me.grp10077.Controls.Add(Me.rbtMatMet)
        Me.grp10077.Controls.Add(Me.rbtMatLeg)
        Me.grp10077.Controls.Add(Me.rbtMatPla)
        Me.grp10077.Location = New System.Drawing.Point(15, 257)
        Me.grp10077.Name = "grp10077"
        Me.grp10077.Size = New System.Drawing.Size(114, 112)
        Me.grp10077.TabIndex = 6
        Me.grp10077.TabStop = False
        Me.grp10077.Text = "Materiale"
        Me.grp10077.Visible = False
        '
        'rbtMatMet
        '
        Me.rbtMatMet.AutoSize = True
        Me.rbtMatMet.Location = New System.Drawing.Point(24, 73)
        Me.rbtMatMet.Name = "rbtMatMet"
        Me.rbtMatMet.Size = New System.Drawing.Size(59, 17)
        Me.rbtMatMet.TabIndex = 3
        Me.rbtMatMet.TabStop = True
        Me.rbtMatMet.Tag = ""
        Me.rbtMatMet.Text = "Metallo"
        Me.rbtMatMet.UseVisualStyleBackColor = True
        '
        'rbtMatLeg
        '
        Me.rbtMatLeg.AutoSize = True
        Me.rbtMatLeg.Location = New System.Drawing.Point(24, 50)
        Me.rbtMatLeg.Name = "rbtMatLeg"
        Me.rbtMatLeg.Size = New System.Drawing.Size(55, 17)
        Me.rbtMatLeg.TabIndex = 2
        Me.rbtMatLeg.TabStop = True
        Me.rbtMatLeg.Tag = ""
        Me.rbtMatLeg.Text = "Legno"
        Me.rbtMatLeg.UseVisualStyleBackColor = True
        '
        'rbtMatPla
        '
        Me.rbtMatPla.AutoSize = True
        Me.rbtMatPla.Location = New System.Drawing.Point(24, 27)
        Me.rbtMatPla.Name = "rbtMatPla"
        Me.rbtMatPla.Size = New System.Drawing.Size(62, 17)
        Me.rbtMatPla.TabIndex = 1
        Me.rbtMatPla.TabStop = True
        Me.rbtMatPla.Tag = ""
        Me.rbtMatPla.Text = "Plastica"
        Me.rbtMatPla.UseVisualStyleBackColor = True
        '
        'grpPlast
        '
        Me.grpPlast.Controls.Add(Me.pnlPVC)
        Me.grpPlast.Controls.Add(Me.rbtPla3)
        Me.grpPlast.Controls.Add(Me.rbtPla2)
        Me.grpPlast.Controls.Add(Me.rbtPla1)
        Me.grpPlast.Controls.Add(Me.picPVC)
        Me.grpPlast.Location = New System.Drawing.Point(11, 31)
        Me.grpPlast.Name = "grpPlast"
        Me.grpPlast.Size = New System.Drawing.Size(669, 233)
        Me.grpPlast.TabIndex = 1
        Me.grpPlast.TabStop = False
        Me.grpPlast.Text = "Plastica"
        Me.grpPlast.Visible = False
        '
        'pnlPVC
        '
        Me.pnlPVC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlPVC.Controls.Add(Me.Label18)
        Me.pnlPVC.Controls.Add(Me.lblPVC)
        Me.pnlPVC.Location = New System.Drawing.Point(24, 112)
        Me.pnlPVC.Name = "pnlPVC"
        Me.pnlPVC.Size = New System.Drawing.Size(324, 95)
        Me.pnlPVC.TabIndex = 14
        Me.pnlPVC.Visible = False
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.Location = New System.Drawing.Point(3, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(310, 66)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = resources.GetString("Label18.Text")
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPVC
        '
        Me.lblPVC.AutoSize = True
        Me.lblPVC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPVC.Location = New System.Drawing.Point(3, 3)
        Me.lblPVC.Name = "lblPVC"
        Me.lblPVC.Size = New System.Drawing.Size(210, 13)
        Me.lblPVC.TabIndex = 4
        Me.lblPVC.Text = "Camera cava nel telaio di materiale plastico"
        Me.lblPVC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbtPla3
        '
        Me.rbtPla3.AutoSize = True
        Me.rbtPla3.Location = New System.Drawing.Point(24, 73)
        Me.rbtPla3.Name = "rbtPla3"
        Me.rbtPla3.Size = New System.Drawing.Size(182, 17)
        Me.rbtPla3.TabIndex = 3
        Me.rbtPla3.TabStop = True
        Me.rbtPla3.Tag = ""
        Me.rbtPla3.Text = "PVC profili cavi (tre camere cave)"
        Me.rbtPla3.UseVisualStyleBackColor = True
        '
        'rbtPla2
        '
        Me.rbtPla2.AutoSize = True
        Me.rbtPla2.Location = New System.Drawing.Point(24, 50)
        Me.rbtPla2.Name = "rbtPla2"
        Me.rbtPla2.Size = New System.Drawing.Size(188, 17)
        Me.rbtPla2.TabIndex = 2
        Me.rbtPla2.TabStop = True
        Me.rbtPla2.Tag = ""
        Me.rbtPla2.Text = "PVC profili cavi (due camere cave)"
        Me.rbtPla2.UseVisualStyleBackColor = True
        '
        'rbtPla1
        '
        Me.rbtPla1.AutoSize = True
        Me.rbtPla1.Location = New System.Drawing.Point(24, 27)
        Me.rbtPla1.Name = "rbtPla1"
        Me.rbtPla1.Size = New System.Drawing.Size(305, 17)
        Me.rbtPla1.TabIndex = 1
        Me.rbtPla1.TabStop = True
        Me.rbtPla1.Tag = ""
        Me.rbtPla1.Text = "Poliuretano (con anima di metallo, spessore di PUR ≥ 5 mm)"
        Me.rbtPla1.UseVisualStyleBackColor = True
        '
        'picPVC
        '
        Me.picPVC.Image = Global.Apollo.My.Resources.Resources.telaioPVC
        Me.picPVC.Location = New System.Drawing.Point(399, 19)
        Me.picPVC.Name = "picPVC"
        Me.picPVC.Size = New System.Drawing.Size(138, 184)
        Me.picPVC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPVC.TabIndex = 3
        Me.picPVC.TabStop = False
        Me.picPVC.Visible = False
        '
        'grpLegno
        '
        Me.grpLegno.Controls.Add(Me.Label19)
        Me.grpLegno.Controls.Add(Me.Label31)
        Me.grpLegno.Controls.Add(Me.Label6)
        Me.grpLegno.Controls.Add(Me.txtDlegno)
        Me.grpLegno.Controls.Add(Me.Label5)
        Me.grpLegno.Controls.Add(Me.rbtLegnoTen)
        Me.grpLegno.Controls.Add(Me.rbtLegnoDuro)
        Me.grpLegno.Controls.Add(Me.PictureBox1)
        Me.grpLegno.Location = New System.Drawing.Point(11, 31)
        Me.grpLegno.Name = "grpLegno"
        Me.grpLegno.Size = New System.Drawing.Size(669, 501)
        Me.grpLegno.TabIndex = 2
        Me.grpLegno.TabStop = False
        Me.grpLegno.Text = "Legno"
        Me.grpLegno.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(131, 113)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(8, 12)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "f"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(123, 108)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(13, 13)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "d"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(209, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "mm"
        '
        'txtDlegno
        '
        Me.txtDlegno.Location = New System.Drawing.Point(145, 105)
        Me.txtDlegno.Name = "txtDlegno"
        Me.txtDlegno.Size = New System.Drawing.Size(58, 20)
        Me.txtDlegno.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Spessore del telaio" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbtLegnoTen
        '
        Me.rbtLegnoTen.AutoSize = True
        Me.rbtLegnoTen.Location = New System.Drawing.Point(24, 60)
        Me.rbtLegnoTen.Name = "rbtLegnoTen"
        Me.rbtLegnoTen.Size = New System.Drawing.Size(367, 30)
        Me.rbtLegnoTen.TabIndex = 5
        Me.rbtLegnoTen.TabStop = True
        Me.rbtLegnoTen.Tag = ""
        Me.rbtLegnoTen.Text = "Legno tenero (densità 500 kg/m³ – pino, abete, larice, douglas, hemlock)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " λ = 0,13" & _
            " W/mK"
        Me.rbtLegnoTen.UseVisualStyleBackColor = True
        '
        'rbtLegnoDuro
        '
        Me.rbtLegnoDuro.AutoSize = True
        Me.rbtLegnoDuro.Location = New System.Drawing.Point(24, 27)
        Me.rbtLegnoDuro.Name = "rbtLegnoDuro"
        Me.rbtLegnoDuro.Size = New System.Drawing.Size(288, 30)
        Me.rbtLegnoDuro.TabIndex = 4
        Me.rbtLegnoDuro.TabStop = True
        Me.rbtLegnoDuro.Tag = ""
        Me.rbtLegnoDuro.Text = "Legno duro (densità 700 kg/m³ – rovere, mogano, iroko)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "λ = 0,18 W/mK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rbtLegnoDuro.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.Apollo.My.Resources.Resources.telaioLegno
        Me.PictureBox1.Location = New System.Drawing.Point(15, 116)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(479, 379)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'grpMet
        '
        Me.grpMet.Controls.Add(Me.grpGeom)
        Me.grpMet.Controls.Add(Me.PictureBox2)
        Me.grpMet.Controls.Add(Me.pnlSpessMet)
        Me.grpMet.Controls.Add(Me.rbtMetCon)
        Me.grpMet.Controls.Add(Me.rbtMetSenza)
        Me.grpMet.Location = New System.Drawing.Point(11, 31)
        Me.grpMet.Name = "grpMet"
        Me.grpMet.Size = New System.Drawing.Size(669, 501)
        Me.grpMet.TabIndex = 3
        Me.grpMet.TabStop = False
        Me.grpMet.Text = "Metallo"
        Me.grpMet.Visible = False
        '
        'grpGeom
        '
        Me.grpGeom.Controls.Add(Me.Label28)
        Me.grpGeom.Controls.Add(Me.lblArea)
        Me.grpGeom.Controls.Add(Me.Label13)
        Me.grpGeom.Controls.Add(Me.Label29)
        Me.grpGeom.Controls.Add(Me.Label26)
        Me.grpGeom.Controls.Add(Me.txtAfdi)
        Me.grpGeom.Controls.Add(Me.Label14)
        Me.grpGeom.Controls.Add(Me.Label11)
        Me.grpGeom.Controls.Add(Me.Label24)
        Me.grpGeom.Controls.Add(Me.Label1)
        Me.grpGeom.Controls.Add(Me.Label27)
        Me.grpGeom.Controls.Add(Me.Label22)
        Me.grpGeom.Controls.Add(Me.txtAfi)
        Me.grpGeom.Controls.Add(Me.Label21)
        Me.grpGeom.Controls.Add(Me.Label2)
        Me.grpGeom.Controls.Add(Me.Label12)
        Me.grpGeom.Controls.Add(Me.Label9)
        Me.grpGeom.Controls.Add(Me.Label25)
        Me.grpGeom.Controls.Add(Me.txtAfde)
        Me.grpGeom.Controls.Add(Me.Label20)
        Me.grpGeom.Controls.Add(Me.Label10)
        Me.grpGeom.Controls.Add(Me.Label8)
        Me.grpGeom.Controls.Add(Me.Label23)
        Me.grpGeom.Controls.Add(Me.txtAfe)
        Me.grpGeom.Controls.Add(Me.Label7)
        Me.grpGeom.Location = New System.Drawing.Point(12, 177)
        Me.grpGeom.Name = "grpGeom"
        Me.grpGeom.Size = New System.Drawing.Size(274, 174)
        Me.grpGeom.TabIndex = 2
        Me.grpGeom.TabStop = False
        Me.grpGeom.Text = "Geomeria telaio"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(152, 147)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(18, 12)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "f,di"
        '
        'lblArea
        '
        Me.lblArea.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblArea.Location = New System.Drawing.Point(180, 29)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(50, 20)
        Me.lblArea.TabIndex = 4
        Me.lblArea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(236, 142)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "m²"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(142, 142)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(14, 13)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "A"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(152, 93)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(21, 12)
        Me.Label26.TabIndex = 19
        Me.Label26.Text = "f,de"
        '
        'txtAfdi
        '
        Me.txtAfdi.Location = New System.Drawing.Point(180, 138)
        Me.txtAfdi.Name = "txtAfdi"
        Me.txtAfdi.Size = New System.Drawing.Size(50, 20)
        Me.txtAfdi.TabIndex = 10
        Me.txtAfdi.Tag = "4"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(21, 142)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(115, 13)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Area sviluppata interna"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(236, 115)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "m²"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(152, 120)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(10, 12)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "fi"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(142, 115)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 13)
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "A"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(152, 66)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 12)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "fe"
        '
        'txtAfi
        '
        Me.txtAfi.Location = New System.Drawing.Point(180, 111)
        Me.txtAfi.Name = "txtAfi"
        Me.txtAfi.Size = New System.Drawing.Size(50, 20)
        Me.txtAfi.TabIndex = 7
        Me.txtAfi.Tag = "3"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(152, 38)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(8, 12)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "f"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(25, 115)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Area proiettata interna"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(236, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "m²"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(142, 88)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 13)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "A"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAfde
        '
        Me.txtAfde.Location = New System.Drawing.Point(180, 84)
        Me.txtAfde.Name = "txtAfde"
        Me.txtAfde.Size = New System.Drawing.Size(50, 20)
        Me.txtAfde.TabIndex = 4
        Me.txtAfde.Tag = "2"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(142, 33)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 13)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "A"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(118, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Area sviluppata esterna"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(236, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "m²"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(142, 61)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 13)
        Me.Label23.TabIndex = 14
        Me.Label23.Text = "A"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAfe
        '
        Me.txtAfe.Location = New System.Drawing.Point(180, 57)
        Me.txtAfe.Name = "txtAfe"
        Me.txtAfe.Size = New System.Drawing.Size(50, 20)
        Me.txtAfe.TabIndex = 1
        Me.txtAfe.Tag = "1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Area proiettata esterna"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.Apollo.My.Resources.Resources.telaioMetallo
        Me.PictureBox2.Location = New System.Drawing.Point(294, 15)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(371, 477)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'pnlSpessMet
        '
        Me.pnlSpessMet.Controls.Add(Me.Label16)
        Me.pnlSpessMet.Controls.Add(Me.Label15)
        Me.pnlSpessMet.Controls.Add(Me.txtDmet)
        Me.pnlSpessMet.Location = New System.Drawing.Point(18, 85)
        Me.pnlSpessMet.Name = "pnlSpessMet"
        Me.pnlSpessMet.Size = New System.Drawing.Size(268, 56)
        Me.pnlSpessMet.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(230, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "mm"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(56, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 26)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Distanza minima fra le sezioni di metallo"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDmet
        '
        Me.txtDmet.Location = New System.Drawing.Point(174, 20)
        Me.txtDmet.Name = "txtDmet"
        Me.txtDmet.Size = New System.Drawing.Size(50, 20)
        Me.txtDmet.TabIndex = 1
        '
        'rbtMetCon
        '
        Me.rbtMetCon.AutoSize = True
        Me.rbtMetCon.Location = New System.Drawing.Point(24, 50)
        Me.rbtMetCon.Name = "rbtMetCon"
        Me.rbtMetCon.Size = New System.Drawing.Size(145, 17)
        Me.rbtMetCon.TabIndex = 7
        Me.rbtMetCon.TabStop = True
        Me.rbtMetCon.Tag = ""
        Me.rbtMetCon.Text = "Metallo con taglio termico"
        Me.rbtMetCon.UseVisualStyleBackColor = True
        '
        'rbtMetSenza
        '
        Me.rbtMetSenza.AutoSize = True
        Me.rbtMetSenza.Location = New System.Drawing.Point(24, 27)
        Me.rbtMetSenza.Name = "rbtMetSenza"
        Me.rbtMetSenza.Size = New System.Drawing.Size(155, 17)
        Me.rbtMetSenza.TabIndex = 6
        Me.rbtMetSenza.TabStop = True
        Me.rbtMetSenza.Tag = ""
        Me.rbtMetSenza.Text = "Metallo senza taglio termico"
        Me.rbtMetSenza.UseVisualStyleBackColor = True
        '
        'txtUf
        '
        Me.txtUf.Location = New System.Drawing.Point(114, 142)
        Me.txtUf.Name = "txtUf"
        Me.txtUf.Size = New System.Drawing.Size(50, 20)
        Me.txtUf.TabIndex = 0
        '
        'errArea
        '
        Me.errArea.ContainerControl = Me
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(30, 108)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Nome"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescr
        '
        Me.txtDescr.Location = New System.Drawing.Point(71, 105)
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.Size = New System.Drawing.Size(403, 20)
        Me.txtDescr.TabIndex = 11
        '
        'GrpCalc
        '
        Me.GrpCalc.Controls.Add(Me.rbtNorma11300)
        Me.GrpCalc.Controls.Add(Me.rbtNorma10077)
        Me.GrpCalc.Location = New System.Drawing.Point(15, 167)
        Me.GrpCalc.Name = "GrpCalc"
        Me.GrpCalc.Size = New System.Drawing.Size(327, 74)
        Me.GrpCalc.TabIndex = 12
        Me.GrpCalc.TabStop = False
        '
        'rbtNorma11300
        '
        Me.rbtNorma11300.AutoSize = True
        Me.rbtNorma11300.Location = New System.Drawing.Point(25, 42)
        Me.rbtNorma11300.Name = "rbtNorma11300"
        Me.rbtNorma11300.Size = New System.Drawing.Size(185, 17)
        Me.rbtNorma11300.TabIndex = 1
        Me.rbtNorma11300.TabStop = True
        Me.rbtNorma11300.Tag = "1"
        Me.rbtNorma11300.Text = "Calcolo secondo UNI TS 11300-1"
        Me.rbtNorma11300.UseVisualStyleBackColor = True
        '
        'rbtNorma10077
        '
        Me.rbtNorma10077.AutoSize = True
        Me.rbtNorma10077.Location = New System.Drawing.Point(25, 19)
        Me.rbtNorma10077.Name = "rbtNorma10077"
        Me.rbtNorma10077.Size = New System.Drawing.Size(207, 17)
        Me.rbtNorma10077.TabIndex = 0
        Me.rbtNorma10077.TabStop = True
        Me.rbtNorma10077.Tag = "2"
        Me.rbtNorma10077.Text = "Calcolo secondo UNI EN ISO 10077-1"
        Me.rbtNorma10077.UseVisualStyleBackColor = True
        '
        'grp11300
        '
        Me.grp11300.Controls.Add(Me.cboTelaio)
        Me.grp11300.Controls.Add(Me.cboTipoTelMet)
        Me.grp11300.Controls.Add(Me.cboTipoTelLegno)
        Me.grp11300.Controls.Add(Me.cboTipoTelPvc)
        Me.grp11300.ForeColor = System.Drawing.Color.Black
        Me.grp11300.Location = New System.Drawing.Point(15, 257)
        Me.grp11300.Name = "grp11300"
        Me.grp11300.Size = New System.Drawing.Size(595, 95)
        Me.grp11300.TabIndex = 13
        Me.grp11300.TabStop = False
        Me.grp11300.Text = "Tipo di telaio"
        Me.grp11300.Visible = False
        '
        'cboTelaio
        '
        Me.cboTelaio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTelaio.FormattingEnabled = True
        Me.cboTelaio.Items.AddRange(New Object() {"Poliuretano con anima di metallo e spessore di PUR ≥ 5 mm", "PVC - profilo vuoto", "Legno duro (rovere, mogano, iroko)", "Legno tenero (pino, abete, larice, douglas, hemlock)", "Metallo senza taglio termico", "Metallo con taglio termico"})
        Me.cboTelaio.Location = New System.Drawing.Point(15, 25)
        Me.cboTelaio.Name = "cboTelaio"
        Me.cboTelaio.Size = New System.Drawing.Size(337, 21)
        Me.cboTelaio.TabIndex = 0
        '
        'cboTipoTelMet
        '
        Me.cboTipoTelMet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipoTelMet.FormattingEnabled = True
        Me.cboTipoTelMet.Items.AddRange(New Object() {"dimensione sezione: 45-55mm, lunghezza barrette taglio termico: 14-16mm", "dimensione sezione: 60-70mm, lunghezza barrette taglio termico: 22-28mm", "dimensione sezione: 70-75mm, lunghezza barrette taglio termico: 30-36mm", "dimensione sezione: 70-75mm, lunghezza barrette taglio termico: 36-42mm, riemp" & _
                    "imento della cavità tramita schiuma", "dimensione sezione: 90mm, lunghezza barrette taglio termico: 52-58mm, riemp" & _
                    "imento della cavità tramita schiuma"})
        Me.cboTipoTelMet.Location = New System.Drawing.Point(15, 54)
        Me.cboTipoTelMet.Name = "cboTipoTelMet"
        Me.cboTipoTelMet.Size = New System.Drawing.Size(568, 21)
        Me.cboTipoTelMet.TabIndex = 15
        Me.cboTipoTelMet.Visible = False
        '
        'cboTipoTelLegno
        '
        Me.cboTipoTelLegno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipoTelLegno.FormattingEnabled = True
        Me.cboTipoTelLegno.Items.AddRange(New Object() {"spessore 50 mm", "spessore 60 mm", "spessore 70 mm", "spessore 90 mm"})
        Me.cboTipoTelLegno.Location = New System.Drawing.Point(15, 54)
        Me.cboTipoTelLegno.Name = "cboTipoTelLegno"
        Me.cboTipoTelLegno.Size = New System.Drawing.Size(337, 21)
        Me.cboTipoTelLegno.TabIndex = 14
        Me.cboTipoTelLegno.Visible = False
        '
        'cboTipoTelPvc
        '
        Me.cboTipoTelPvc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTipoTelPvc.FormattingEnabled = True
        Me.cboTipoTelPvc.Items.AddRange(New Object() {"con due camere cave", "con tre camere cave", "con cinque camere cave", "con sei camere cave"})
        Me.cboTipoTelPvc.Location = New System.Drawing.Point(15, 54)
        Me.cboTipoTelPvc.Name = "cboTipoTelPvc"
        Me.cboTipoTelPvc.Size = New System.Drawing.Size(337, 21)
        Me.cboTipoTelPvc.TabIndex = 13
        Me.cboTipoTelPvc.Visible = False
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.chkCalcU)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.PictureBox7)
        Me.Panel1.Controls.Add(Me.GrpCalc)
        Me.Panel1.Controls.Add(Me.txtDescr)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txtUf)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.grp10077)
        Me.Panel1.Controls.Add(Me.grp11300)
        Me.Panel1.Controls.Add(Me.PnlMat10077)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1086, 699)
        Me.Panel1.TabIndex = 14
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(334, 152)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(8, 12)
        Me.Label34.TabIndex = 116
        Me.Label34.Text = "f"
        '
        'chkCalcU
        '
        Me.chkCalcU.AutoSize = True
        Me.chkCalcU.Location = New System.Drawing.Point(270, 145)
        Me.chkCalcU.Name = "chkCalcU"
        Me.chkCalcU.Size = New System.Drawing.Size(72, 17)
        Me.chkCalcU.TabIndex = 115
        Me.chkCalcU.Text = "Calcola U"
        Me.chkCalcU.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(100, 151)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(8, 12)
        Me.Label32.TabIndex = 23
        Me.Label32.Text = "f"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(90, 146)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 13)
        Me.Label33.TabIndex = 22
        Me.Label33.Text = "U"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(90, 47)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(77, 25)
        Me.Label30.TabIndex = 108
        Me.Label30.Text = "Telaio"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = Global.Apollo.My.Resources.Resources.Frame
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.InitialImage = Nothing
        Me.PictureBox7.Location = New System.Drawing.Point(20, 21)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 107
        Me.PictureBox7.TabStop = False
        '
        'PnlMat10077
        '
        Me.PnlMat10077.Controls.Add(Me.grpPlast)
        Me.PnlMat10077.Controls.Add(Me.grpLegno)
        Me.PnlMat10077.Controls.Add(Me.grpMet)
        Me.PnlMat10077.Location = New System.Drawing.Point(349, 136)
        Me.PnlMat10077.Name = "PnlMat10077"
        Me.PnlMat10077.Size = New System.Drawing.Size(699, 551)
        Me.PnlMat10077.TabIndex = 109
        '
        'FrmTelai
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1086, 699)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmTelai"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Telaio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grp10077.ResumeLayout(False)
        Me.grp10077.PerformLayout()
        Me.grpPlast.ResumeLayout(False)
        Me.grpPlast.PerformLayout()
        Me.pnlPVC.ResumeLayout(False)
        Me.pnlPVC.PerformLayout()
        CType(Me.picPVC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLegno.ResumeLayout(False)
        Me.grpLegno.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMet.ResumeLayout(False)
        Me.grpMet.PerformLayout()
        Me.grpGeom.ResumeLayout(False)
        Me.grpGeom.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSpessMet.ResumeLayout(False)
        Me.pnlSpessMet.PerformLayout()
        CType(Me.errArea, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCalc.ResumeLayout(False)
        Me.GrpCalc.PerformLayout()
        Me.grp11300.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMat10077.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents grp10077 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtMatMet As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMatLeg As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMatPla As System.Windows.Forms.RadioButton
    Friend WithEvents grpPlast As System.Windows.Forms.GroupBox
    Friend WithEvents rbtPla3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPla2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtPla1 As System.Windows.Forms.RadioButton
    Friend WithEvents grpLegno As System.Windows.Forms.GroupBox
    Friend WithEvents rbtLegnoTen As System.Windows.Forms.RadioButton
    Friend WithEvents rbtLegnoDuro As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDlegno As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grpMet As System.Windows.Forms.GroupBox
    Friend WithEvents grpGeom As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtAfdi As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAfi As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtAfde As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAfe As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rbtMetCon As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMetSenza As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtDmet As System.Windows.Forms.TextBox
    Friend WithEvents txtUf As System.Windows.Forms.TextBox
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents pnlSpessMet As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents errArea As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtDescr As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GrpCalc As System.Windows.Forms.GroupBox
    Friend WithEvents rbtNorma11300 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNorma10077 As System.Windows.Forms.RadioButton
    Friend WithEvents grp11300 As System.Windows.Forms.GroupBox
    Friend WithEvents cboTelaio As System.Windows.Forms.ComboBox
    Friend WithEvents cboTipoTelLegno As System.Windows.Forms.ComboBox
    Friend WithEvents cboTipoTelPvc As System.Windows.Forms.ComboBox
    Friend WithEvents cboTipoTelMet As System.Windows.Forms.ComboBox
    Friend WithEvents picPVC As System.Windows.Forms.PictureBox
    Friend WithEvents pnlPVC As System.Windows.Forms.Panel
    Friend WithEvents lblPVC As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents PnlMat10077 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents chkCalcU As System.Windows.Forms.CheckBox
End Class
