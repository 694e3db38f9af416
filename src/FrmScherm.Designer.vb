<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmScherm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmScherm))
        Me.grp11300 = New System.Windows.Forms.GroupBox()
        Me.grp11300Besterna = New System.Windows.Forms.GroupBox()
        Me.rbtTendaEst = New System.Windows.Forms.RadioButton()
        Me.rbtTendaInt = New System.Windows.Forms.RadioButton()
        Me.txtRid = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.cboTrasm = New System.Windows.Forms.ComboBox()
        Me.cboTenda = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblGgln = New System.Windows.Forms.Label()
        Me.lblGglSh = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GrpCalc = New System.Windows.Forms.GroupBox()
        Me.rbtTipoCalc2 = New System.Windows.Forms.RadioButton()
        Me.rbtTipoCalc1 = New System.Windows.Forms.RadioButton()
        Me.grp13363 = New System.Windows.Forms.GroupBox()
        Me.txtRho = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTau = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboColore = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboTrasm13363 = New System.Windows.Forms.ComboBox()
        Me.grp13363Besterna = New System.Windows.Forms.GroupBox()
        Me.rbtSchermIntegr = New System.Windows.Forms.RadioButton()
        Me.rbtSchermEst = New System.Windows.Forms.RadioButton()
        Me.rbtSchermInt = New System.Windows.Forms.RadioButton()
        Me.chkScherm = New System.Windows.Forms.CheckBox()
        Me.pnlScherm = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblFshut = New System.Windows.Forms.Label()
        Me.BtnInfo = New System.Windows.Forms.Button()
        Me.lblGgl = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.picScherm = New System.Windows.Forms.PictureBox()
        Me.imlScherm = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.lbl_gln = New System.Windows.Forms.Label()
        Me.lbl_gl = New System.Windows.Forms.Label()
        Me.lbl_glsh = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.grp11300.SuspendLayout()
        Me.grp11300Besterna.SuspendLayout()
        Me.GrpCalc.SuspendLayout()
        Me.grp13363.SuspendLayout()
        Me.grp13363Besterna.SuspendLayout()
        Me.pnlScherm.SuspendLayout()
        CType(Me.picScherm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.pnlInfo.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grp11300
        '
        Me.grp11300.Controls.Add(Me.grp11300Besterna)
        Me.grp11300.Controls.Add(Me.txtRid)
        Me.grp11300.Controls.Add(Me.Label58)
        Me.grp11300.Controls.Add(Me.Label59)
        Me.grp11300.Controls.Add(Me.cboTrasm)
        Me.grp11300.Controls.Add(Me.cboTenda)
        Me.grp11300.ForeColor = System.Drawing.Color.Black
        Me.grp11300.Location = New System.Drawing.Point(15, 86)
        Me.grp11300.Name = "grp11300"
        Me.grp11300.Size = New System.Drawing.Size(456, 144)
        Me.grp11300.TabIndex = 34
        Me.grp11300.TabStop = False
        Me.grp11300.Text = "Calcolo UNI TS 11300-1"
        Me.grp11300.Visible = False
        '
        'grp11300Besterna
        '
        Me.grp11300Besterna.Controls.Add(Me.rbtTendaEst)
        Me.grp11300Besterna.Controls.Add(Me.rbtTendaInt)
        Me.grp11300Besterna.Location = New System.Drawing.Point(167, 63)
        Me.grp11300Besterna.Name = "grp11300Besterna"
        Me.grp11300Besterna.Size = New System.Drawing.Size(117, 68)
        Me.grp11300Besterna.TabIndex = 10
        Me.grp11300Besterna.TabStop = False
        Me.grp11300Besterna.Text = "Posizione"
        '
        'rbtTendaEst
        '
        Me.rbtTendaEst.AutoSize = True
        Me.rbtTendaEst.Location = New System.Drawing.Point(24, 40)
        Me.rbtTendaEst.Name = "rbtTendaEst"
        Me.rbtTendaEst.Size = New System.Drawing.Size(61, 17)
        Me.rbtTendaEst.TabIndex = 1
        Me.rbtTendaEst.Tag = ""
        Me.rbtTendaEst.Text = "Esterna"
        Me.rbtTendaEst.UseVisualStyleBackColor = True
        '
        'rbtTendaInt
        '
        Me.rbtTendaInt.AutoSize = True
        Me.rbtTendaInt.Location = New System.Drawing.Point(24, 17)
        Me.rbtTendaInt.Name = "rbtTendaInt"
        Me.rbtTendaInt.Size = New System.Drawing.Size(58, 17)
        Me.rbtTendaInt.TabIndex = 0
        Me.rbtTendaInt.Tag = ""
        Me.rbtTendaInt.Text = "Interna"
        Me.rbtTendaInt.UseVisualStyleBackColor = True
        '
        'txtRid
        '
        Me.txtRid.Location = New System.Drawing.Point(362, 79)
        Me.txtRid.Name = "txtRid"
        Me.txtRid.Size = New System.Drawing.Size(50, 20)
        Me.txtRid.TabIndex = 9
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(310, 63)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(96, 13)
        Me.Label58.TabIndex = 8
        Me.Label58.Text = "Fattore di riduzione"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(33, 63)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(68, 13)
        Me.Label59.TabIndex = 7
        Me.Label59.Text = "Trasmissione"
        '
        'cboTrasm
        '
        Me.cboTrasm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTrasm.FormattingEnabled = True
        Me.cboTrasm.Items.AddRange(New Object() {"Bassa", "Media", "Alta"})
        Me.cboTrasm.Location = New System.Drawing.Point(55, 79)
        Me.cboTrasm.Name = "cboTrasm"
        Me.cboTrasm.Size = New System.Drawing.Size(70, 21)
        Me.cboTrasm.TabIndex = 6
        '
        'cboTenda
        '
        Me.cboTenda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTenda.FormattingEnabled = True
        Me.cboTenda.Items.AddRange(New Object() {"Nessuna tenda", "Veneziane bianche", "Tende bianche", "Tessuti colorati", "Tessuti rivestiti di alluminio"})
        Me.cboTenda.Location = New System.Drawing.Point(19, 25)
        Me.cboTenda.Name = "cboTenda"
        Me.cboTenda.Size = New System.Drawing.Size(407, 21)
        Me.cboTenda.TabIndex = 5
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(33, 249)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(282, 13)
        Me.Label32.TabIndex = 29
        Me.Label32.Text = "Trasmittanza di energia solare totale per incidenza normale"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGgln
        '
        Me.lblGgln.BackColor = System.Drawing.SystemColors.Control
        Me.lblGgln.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGgln.Location = New System.Drawing.Point(377, 245)
        Me.lblGgln.Name = "lblGgln"
        Me.lblGgln.Size = New System.Drawing.Size(50, 20)
        Me.lblGgln.TabIndex = 45
        Me.lblGgln.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGglSh
        '
        Me.lblGglSh.BackColor = System.Drawing.SystemColors.Control
        Me.lblGglSh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGglSh.Location = New System.Drawing.Point(377, 338)
        Me.lblGglSh.Name = "lblGglSh"
        Me.lblGglSh.Size = New System.Drawing.Size(50, 20)
        Me.lblGglSh.TabIndex = 0
        Me.lblGglSh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(168, 280)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(147, 13)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Trasmittanza di energia solare"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpCalc
        '
        Me.GrpCalc.Controls.Add(Me.rbtTipoCalc2)
        Me.GrpCalc.Controls.Add(Me.rbtTipoCalc1)
        Me.GrpCalc.Location = New System.Drawing.Point(15, 9)
        Me.GrpCalc.Name = "GrpCalc"
        Me.GrpCalc.Size = New System.Drawing.Size(456, 65)
        Me.GrpCalc.TabIndex = 50
        Me.GrpCalc.TabStop = False
        Me.GrpCalc.Text = "Tipo di calcolo"
        '
        'rbtTipoCalc2
        '
        Me.rbtTipoCalc2.AutoSize = True
        Me.rbtTipoCalc2.Location = New System.Drawing.Point(218, 28)
        Me.rbtTipoCalc2.Name = "rbtTipoCalc2"
        Me.rbtTipoCalc2.Size = New System.Drawing.Size(150, 17)
        Me.rbtTipoCalc2.TabIndex = 2
        Me.rbtTipoCalc2.Tag = "2"
        Me.rbtTipoCalc2.Text = "Secondo UNI EN 13363-1"
        Me.rbtTipoCalc2.UseVisualStyleBackColor = True
        '
        'rbtTipoCalc1
        '
        Me.rbtTipoCalc1.AutoSize = True
        Me.rbtTipoCalc1.Location = New System.Drawing.Point(36, 28)
        Me.rbtTipoCalc1.Name = "rbtTipoCalc1"
        Me.rbtTipoCalc1.Size = New System.Drawing.Size(149, 17)
        Me.rbtTipoCalc1.TabIndex = 1
        Me.rbtTipoCalc1.Tag = "1"
        Me.rbtTipoCalc1.Text = "Secondo UNI TS 11300-1"
        Me.rbtTipoCalc1.UseVisualStyleBackColor = True
        '
        'grp13363
        '
        Me.grp13363.Controls.Add(Me.txtRho)
        Me.grp13363.Controls.Add(Me.Label9)
        Me.grp13363.Controls.Add(Me.txtTau)
        Me.grp13363.Controls.Add(Me.Label8)
        Me.grp13363.Controls.Add(Me.Label7)
        Me.grp13363.Controls.Add(Me.cboColore)
        Me.grp13363.Controls.Add(Me.Label3)
        Me.grp13363.Controls.Add(Me.cboTrasm13363)
        Me.grp13363.Controls.Add(Me.grp13363Besterna)
        Me.grp13363.Location = New System.Drawing.Point(15, 86)
        Me.grp13363.Name = "grp13363"
        Me.grp13363.Size = New System.Drawing.Size(456, 144)
        Me.grp13363.TabIndex = 0
        Me.grp13363.TabStop = False
        Me.grp13363.Text = "Calcolo UNI EN 13363-1"
        Me.grp13363.Visible = False
        '
        'txtRho
        '
        Me.txtRho.Location = New System.Drawing.Point(362, 87)
        Me.txtRho.Name = "txtRho"
        Me.txtRho.Size = New System.Drawing.Size(50, 20)
        Me.txtRho.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(301, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Fattore di riflessione"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTau
        '
        Me.txtTau.Location = New System.Drawing.Point(362, 38)
        Me.txtTau.Name = "txtTau"
        Me.txtTau.Size = New System.Drawing.Size(50, 20)
        Me.txtTau.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(301, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(111, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Fattore di trasmissione"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(191, 71)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Colore"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboColore
        '
        Me.cboColore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboColore.FormattingEnabled = True
        Me.cboColore.Items.AddRange(New Object() {"Bianco", "Pastello", "Scuro", "Nero"})
        Me.cboColore.Location = New System.Drawing.Point(203, 87)
        Me.cboColore.Name = "cboColore"
        Me.cboColore.Size = New System.Drawing.Size(70, 21)
        Me.cboColore.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(191, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Trasmissione"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTrasm13363
        '
        Me.cboTrasm13363.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTrasm13363.FormattingEnabled = True
        Me.cboTrasm13363.Items.AddRange(New Object() {"Opaca", "Media", "Alta"})
        Me.cboTrasm13363.Location = New System.Drawing.Point(203, 38)
        Me.cboTrasm13363.Name = "cboTrasm13363"
        Me.cboTrasm13363.Size = New System.Drawing.Size(70, 21)
        Me.cboTrasm13363.TabIndex = 8
        '
        'grp13363Besterna
        '
        Me.grp13363Besterna.Controls.Add(Me.rbtSchermIntegr)
        Me.grp13363Besterna.Controls.Add(Me.rbtSchermEst)
        Me.grp13363Besterna.Controls.Add(Me.rbtSchermInt)
        Me.grp13363Besterna.Location = New System.Drawing.Point(14, 22)
        Me.grp13363Besterna.Name = "grp13363Besterna"
        Me.grp13363Besterna.Size = New System.Drawing.Size(147, 105)
        Me.grp13363Besterna.TabIndex = 61
        Me.grp13363Besterna.TabStop = False
        Me.grp13363Besterna.Text = "Posizione"
        '
        'rbtSchermIntegr
        '
        Me.rbtSchermIntegr.AutoSize = True
        Me.rbtSchermIntegr.Location = New System.Drawing.Point(22, 69)
        Me.rbtSchermIntegr.Name = "rbtSchermIntegr"
        Me.rbtSchermIntegr.Size = New System.Drawing.Size(67, 17)
        Me.rbtSchermIntegr.TabIndex = 2
        Me.rbtSchermIntegr.Tag = ""
        Me.rbtSchermIntegr.Text = "Integrata"
        Me.rbtSchermIntegr.UseVisualStyleBackColor = True
        '
        'rbtSchermEst
        '
        Me.rbtSchermEst.AutoSize = True
        Me.rbtSchermEst.Location = New System.Drawing.Point(22, 44)
        Me.rbtSchermEst.Name = "rbtSchermEst"
        Me.rbtSchermEst.Size = New System.Drawing.Size(61, 17)
        Me.rbtSchermEst.TabIndex = 1
        Me.rbtSchermEst.Tag = ""
        Me.rbtSchermEst.Text = "Esterna"
        Me.rbtSchermEst.UseVisualStyleBackColor = True
        '
        'rbtSchermInt
        '
        Me.rbtSchermInt.AutoSize = True
        Me.rbtSchermInt.Location = New System.Drawing.Point(22, 19)
        Me.rbtSchermInt.Name = "rbtSchermInt"
        Me.rbtSchermInt.Size = New System.Drawing.Size(58, 17)
        Me.rbtSchermInt.TabIndex = 0
        Me.rbtSchermInt.Tag = ""
        Me.rbtSchermInt.Text = "Interna"
        Me.rbtSchermInt.UseVisualStyleBackColor = True
        '
        'chkScherm
        '
        Me.chkScherm.AutoSize = True
        Me.chkScherm.Location = New System.Drawing.Point(28, 172)
        Me.chkScherm.Name = "chkScherm"
        Me.chkScherm.Size = New System.Drawing.Size(129, 17)
        Me.chkScherm.TabIndex = 51
        Me.chkScherm.Text = "Nessuna schermatura"
        Me.chkScherm.UseVisualStyleBackColor = True
        '
        'pnlScherm
        '
        Me.pnlScherm.Controls.Add(Me.Label17)
        Me.pnlScherm.Controls.Add(Me.Label16)
        Me.pnlScherm.Controls.Add(Me.Label15)
        Me.pnlScherm.Controls.Add(Me.Label14)
        Me.pnlScherm.Controls.Add(Me.Label12)
        Me.pnlScherm.Controls.Add(Me.Label13)
        Me.pnlScherm.Controls.Add(Me.lblFshut)
        Me.pnlScherm.Controls.Add(Me.BtnInfo)
        Me.pnlScherm.Controls.Add(Me.lblGgl)
        Me.pnlScherm.Controls.Add(Me.Label11)
        Me.pnlScherm.Controls.Add(Me.Label5)
        Me.pnlScherm.Controls.Add(Me.Label4)
        Me.pnlScherm.Controls.Add(Me.Label2)
        Me.pnlScherm.Controls.Add(Me.picScherm)
        Me.pnlScherm.Controls.Add(Me.GrpCalc)
        Me.pnlScherm.Controls.Add(Me.lblGglSh)
        Me.pnlScherm.Controls.Add(Me.Label6)
        Me.pnlScherm.Controls.Add(Me.lblGgln)
        Me.pnlScherm.Controls.Add(Me.Label32)
        Me.pnlScherm.Controls.Add(Me.grp11300)
        Me.pnlScherm.Controls.Add(Me.grp13363)
        Me.pnlScherm.Location = New System.Drawing.Point(1, 195)
        Me.pnlScherm.Name = "pnlScherm"
        Me.pnlScherm.Size = New System.Drawing.Size(757, 380)
        Me.pnlScherm.TabIndex = 52
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(331, 316)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 12)
        Me.Label17.TabIndex = 64
        Me.Label17.Text = "shut"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(331, 347)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 12)
        Me.Label16.TabIndex = 63
        Me.Label16.Text = "tot"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(331, 285)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(12, 12)
        Me.Label15.TabIndex = 62
        Me.Label15.Text = "gl"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(331, 254)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 12)
        Me.Label14.TabIndex = 61
        Me.Label14.Text = "gl,n"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(219, 311)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 13)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "Fattore di riduzione"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(321, 311)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 13)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "F"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFshut
        '
        Me.lblFshut.BackColor = System.Drawing.SystemColors.Control
        Me.lblFshut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFshut.Location = New System.Drawing.Point(377, 307)
        Me.lblFshut.Name = "lblFshut"
        Me.lblFshut.Size = New System.Drawing.Size(50, 20)
        Me.lblFshut.TabIndex = 58
        Me.lblFshut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnInfo
        '
        Me.BtnInfo.BackColor = System.Drawing.Color.White
        Me.BtnInfo.BackgroundImage = CType(resources.GetObject("BtnInfo.BackgroundImage"), System.Drawing.Image)
        Me.BtnInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnInfo.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnInfo.FlatAppearance.BorderSize = 0
        Me.BtnInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnInfo.Location = New System.Drawing.Point(437, 242)
        Me.BtnInfo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnInfo.Name = "BtnInfo"
        Me.BtnInfo.Size = New System.Drawing.Size(34, 34)
        Me.BtnInfo.TabIndex = 57
        Me.BtnInfo.UseVisualStyleBackColor = False
        '
        'lblGgl
        '
        Me.lblGgl.BackColor = System.Drawing.SystemColors.Control
        Me.lblGgl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGgl.Location = New System.Drawing.Point(377, 276)
        Me.lblGgl.Name = "lblGgl"
        Me.lblGgl.Size = New System.Drawing.Size(50, 20)
        Me.lblGgl.TabIndex = 56
        Me.lblGgl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(28, 342)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(287, 13)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "Trasmittanza di energia solare totale con schermature attive"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(321, 342)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "g"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(321, 280)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "g"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(321, 249)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "g"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picScherm
        '
        Me.picScherm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picScherm.Location = New System.Drawing.Point(490, 9)
        Me.picScherm.Name = "picScherm"
        Me.picScherm.Size = New System.Drawing.Size(256, 256)
        Me.picScherm.TabIndex = 51
        Me.picScherm.TabStop = False
        '
        'imlScherm
        '
        Me.imlScherm.ImageStream = CType(resources.GetObject("imlScherm.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlScherm.TransparentColor = System.Drawing.Color.Transparent
        Me.imlScherm.Images.SetKeyName(0, "Schermatura_interna.jpg")
        Me.imlScherm.Images.SetKeyName(1, "Schermatura_esterna.jpg")
        Me.imlScherm.Images.SetKeyName(2, "Schermatura_intercapedine.jpg")
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pnlInfo)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.PictureBox7)
        Me.Panel3.Controls.Add(Me.pnlScherm)
        Me.Panel3.Controls.Add(Me.chkScherm)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(796, 599)
        Me.Panel3.TabIndex = 57
        '
        'pnlInfo
        '
        Me.pnlInfo.Controls.Add(Me.lbl_gln)
        Me.pnlInfo.Controls.Add(Me.lbl_gl)
        Me.pnlInfo.Controls.Add(Me.lbl_glsh)
        Me.pnlInfo.Controls.Add(Me.Label10)
        Me.pnlInfo.Location = New System.Drawing.Point(16, 100)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(731, 53)
        Me.pnlInfo.TabIndex = 111
        '
        'lbl_gln
        '
        Me.lbl_gln.AutoSize = True
        Me.lbl_gln.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_gln.Location = New System.Drawing.Point(116, 23)
        Me.lbl_gln.Name = "lbl_gln"
        Me.lbl_gln.Size = New System.Drawing.Size(20, 12)
        Me.lbl_gln.TabIndex = 117
        Me.lbl_gln.Text = "gl,n"
        '
        'lbl_gl
        '
        Me.lbl_gl.AutoSize = True
        Me.lbl_gl.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_gl.Location = New System.Drawing.Point(489, 10)
        Me.lbl_gl.Name = "lbl_gl"
        Me.lbl_gl.Size = New System.Drawing.Size(12, 12)
        Me.lbl_gl.TabIndex = 116
        Me.lbl_gl.Text = "gl"
        '
        'lbl_glsh
        '
        Me.lbl_glsh.AutoSize = True
        Me.lbl_glsh.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_glsh.Location = New System.Drawing.Point(544, 23)
        Me.lbl_glsh.Name = "lbl_glsh"
        Me.lbl_glsh.Size = New System.Drawing.Size(16, 12)
        Me.lbl_glsh.TabIndex = 115
        Me.lbl_glsh.Text = "tot"
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(731, 53)
        Me.Label10.TabIndex = 114
        Me.Label10.Text = resources.GetString("Label10.Text")
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(90, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(214, 25)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "Schermature mobili"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.Blinds
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.InitialImage = Nothing
        Me.PictureBox7.Location = New System.Drawing.Point(20, 21)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 109
        Me.PictureBox7.TabStop = False
        '
        'FrmScherm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(796, 599)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel3)
        Me.Name = "FrmScherm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Schermature mobili"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grp11300.ResumeLayout(False)
        Me.grp11300.PerformLayout()
        Me.grp11300Besterna.ResumeLayout(False)
        Me.grp11300Besterna.PerformLayout()
        Me.GrpCalc.ResumeLayout(False)
        Me.GrpCalc.PerformLayout()
        Me.grp13363.ResumeLayout(False)
        Me.grp13363.PerformLayout()
        Me.grp13363Besterna.ResumeLayout(False)
        Me.grp13363Besterna.PerformLayout()
        Me.pnlScherm.ResumeLayout(False)
        Me.pnlScherm.PerformLayout()
        CType(Me.picScherm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grp11300 As GroupBox
    Friend WithEvents rbtTendaEst As RadioButton
    Friend WithEvents rbtTendaInt As RadioButton
    Friend WithEvents txtRid As TextBox
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents cboTrasm As ComboBox
    Friend WithEvents cboTenda As ComboBox
    Friend WithEvents Label32 As Label
    Friend WithEvents lblGgln As Label
    Friend WithEvents lblGglSh As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents GrpCalc As GroupBox
    Friend WithEvents rbtTipoCalc1 As RadioButton
    Friend WithEvents rbtTipoCalc2 As RadioButton
    Friend WithEvents grp13363 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents cboColore As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cboTrasm13363 As ComboBox
    Friend WithEvents txtTau As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtRho As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents rbtSchermIntegr As RadioButton
    Friend WithEvents rbtSchermEst As RadioButton
    Friend WithEvents rbtSchermInt As RadioButton
    Friend WithEvents chkScherm As CheckBox
    Friend WithEvents pnlScherm As Panel
    Friend WithEvents picScherm As PictureBox
    Friend WithEvents imlScherm As ImageList
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents lblGgl As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents BtnInfo As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents lblFshut As Label
    Friend WithEvents grp11300Besterna As GroupBox
    Friend WithEvents grp13363Besterna As GroupBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents pnlInfo As Panel
    Friend WithEvents lbl_gln As Label
    Friend WithEvents lbl_gl As Label
    Friend WithEvents lbl_glsh As Label
    Friend WithEvents Label10 As Label
End Class
