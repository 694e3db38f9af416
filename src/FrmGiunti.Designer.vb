<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGiunti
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGiunti))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkMiglio = New System.Windows.Forms.CheckBox()
        Me.grpVetro = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.lbl_g1 = New System.Windows.Forms.Label()
        Me.lbl_g2 = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.btnCalcPsi = New System.Windows.Forms.Button()
        Me.txtPsiG = New System.Windows.Forms.TextBox()
        Me.lblLg = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picWindow = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.grpPannello = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtPsiP = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblLp = New System.Windows.Forms.Label()
        Me.grpVetro.SuspendLayout()
        Me.pnlInfo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPannello.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(80, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lunghezza"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(229, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "m"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(38, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Trasmittanza lineare"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(229, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "W/mK"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkMiglio
        '
        Me.chkMiglio.AutoSize = True
        Me.chkMiglio.Location = New System.Drawing.Point(199, 119)
        Me.chkMiglio.Name = "chkMiglio"
        Me.chkMiglio.Size = New System.Drawing.Size(92, 43)
        Me.chkMiglio.TabIndex = 6
        Me.chkMiglio.Text = "Distanziatori " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "termicamente " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "migliorati"
        Me.chkMiglio.UseVisualStyleBackColor = True
        '
        'grpVetro
        '
        Me.grpVetro.Controls.Add(Me.Label9)
        Me.grpVetro.Controls.Add(Me.Label11)
        Me.grpVetro.Controls.Add(Me.Label32)
        Me.grpVetro.Controls.Add(Me.pnlInfo)
        Me.grpVetro.Controls.Add(Me.Label33)
        Me.grpVetro.Controls.Add(Me.btnCalcPsi)
        Me.grpVetro.Controls.Add(Me.txtPsiG)
        Me.grpVetro.Controls.Add(Me.lblLg)
        Me.grpVetro.Controls.Add(Me.chkMiglio)
        Me.grpVetro.Controls.Add(Me.Label4)
        Me.grpVetro.Controls.Add(Me.Label3)
        Me.grpVetro.Controls.Add(Me.Label2)
        Me.grpVetro.Controls.Add(Me.Label1)
        Me.grpVetro.Location = New System.Drawing.Point(15, 103)
        Me.grpVetro.Name = "grpVetro"
        Me.grpVetro.Size = New System.Drawing.Size(330, 322)
        Me.grpVetro.TabIndex = 7
        Me.grpVetro.TabStop = False
        Me.grpVetro.Text = "Giunzione vetro/telaio"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(155, 83)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(10, 12)
        Me.Label9.TabIndex = 114
        Me.Label9.Text = "g"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(145, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 113
        Me.Label11.Text = "Ψ"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(155, 42)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(10, 12)
        Me.Label32.TabIndex = 112
        Me.Label32.Text = "g"
        '
        'pnlInfo
        '
        Me.pnlInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlInfo.Controls.Add(Me.lbl_g1)
        Me.pnlInfo.Controls.Add(Me.lbl_g2)
        Me.pnlInfo.Controls.Add(Me.lblInfo)
        Me.pnlInfo.Location = New System.Drawing.Point(8, 193)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(310, 108)
        Me.pnlInfo.TabIndex = 10
        '
        'lbl_g1
        '
        Me.lbl_g1.AutoSize = True
        Me.lbl_g1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_g1.Location = New System.Drawing.Point(118, 11)
        Me.lbl_g1.Name = "lbl_g1"
        Me.lbl_g1.Size = New System.Drawing.Size(10, 12)
        Me.lbl_g1.TabIndex = 116
        Me.lbl_g1.Text = "g"
        '
        'lbl_g2
        '
        Me.lbl_g2.AutoSize = True
        Me.lbl_g2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_g2.Location = New System.Drawing.Point(164, 90)
        Me.lbl_g2.Name = "lbl_g2"
        Me.lbl_g2.Size = New System.Drawing.Size(10, 12)
        Me.lbl_g2.TabIndex = 115
        Me.lbl_g2.Text = "g"
        '
        'lblInfo
        '
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(306, 104)
        Me.lblInfo.TabIndex = 9
        Me.lblInfo.Text = resources.GetString("lblInfo.Text")
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(150, 37)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(9, 13)
        Me.Label33.TabIndex = 111
        Me.Label33.Text = "l"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCalcPsi
        '
        Me.btnCalcPsi.Location = New System.Drawing.Point(40, 119)
        Me.btnCalcPsi.Name = "btnCalcPsi"
        Me.btnCalcPsi.Size = New System.Drawing.Size(94, 47)
        Me.btnCalcPsi.TabIndex = 9
        Me.btnCalcPsi.Text = "Calcolo secondo UNI EN ISO 10077-1"
        Me.btnCalcPsi.UseVisualStyleBackColor = True
        '
        'txtPsiG
        '
        Me.txtPsiG.Location = New System.Drawing.Point(173, 74)
        Me.txtPsiG.Name = "txtPsiG"
        Me.txtPsiG.Size = New System.Drawing.Size(50, 20)
        Me.txtPsiG.TabIndex = 8
        '
        'lblLg
        '
        Me.lblLg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLg.Location = New System.Drawing.Point(173, 33)
        Me.lblLg.Name = "lblLg"
        Me.lblLg.Size = New System.Drawing.Size(50, 20)
        Me.lblLg.TabIndex = 7
        Me.lblLg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.picWindow)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.PictureBox7)
        Me.Panel1.Controls.Add(Me.grpPannello)
        Me.Panel1.Controls.Add(Me.grpVetro)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(781, 476)
        Me.Panel1.TabIndex = 9
        '
        'picWindow
        '
        Me.picWindow.BackgroundImage = My.Resources.Resources.Giunti
        Me.picWindow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picWindow.Location = New System.Drawing.Point(360, 270)
        Me.picWindow.Name = "picWindow"
        Me.picWindow.Size = New System.Drawing.Size(194, 155)
        Me.picWindow.TabIndex = 10
        Me.picWindow.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(90, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(111, 25)
        Me.Label10.TabIndex = 110
        Me.Label10.Text = "Giunzioni"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.Window
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.InitialImage = Nothing
        Me.PictureBox7.Location = New System.Drawing.Point(20, 21)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 109
        Me.PictureBox7.TabStop = False
        '
        'grpPannello
        '
        Me.grpPannello.Controls.Add(Me.Label12)
        Me.grpPannello.Controls.Add(Me.Label13)
        Me.grpPannello.Controls.Add(Me.Label14)
        Me.grpPannello.Controls.Add(Me.Label15)
        Me.grpPannello.Controls.Add(Me.txtPsiP)
        Me.grpPannello.Controls.Add(Me.Label5)
        Me.grpPannello.Controls.Add(Me.Label6)
        Me.grpPannello.Controls.Add(Me.Label7)
        Me.grpPannello.Controls.Add(Me.Label8)
        Me.grpPannello.Controls.Add(Me.lblLp)
        Me.grpPannello.Location = New System.Drawing.Point(360, 105)
        Me.grpPannello.Name = "grpPannello"
        Me.grpPannello.Size = New System.Drawing.Size(330, 150)
        Me.grpPannello.TabIndex = 8
        Me.grpPannello.TabStop = False
        Me.grpPannello.Text = "Giunzione pannello/telaio"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(155, 83)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(10, 12)
        Me.Label12.TabIndex = 118
        Me.Label12.Text = "p"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(145, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 13)
        Me.Label13.TabIndex = 117
        Me.Label13.Text = "Ψ"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(155, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(10, 12)
        Me.Label14.TabIndex = 116
        Me.Label14.Text = "p"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(150, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(9, 13)
        Me.Label15.TabIndex = 115
        Me.Label15.Text = "l"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPsiP
        '
        Me.txtPsiP.Location = New System.Drawing.Point(173, 74)
        Me.txtPsiP.Name = "txtPsiP"
        Me.txtPsiP.Size = New System.Drawing.Size(50, 20)
        Me.txtPsiP.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(229, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "W/mK"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(38, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Trasmittanza lineare"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(229, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "m"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(80, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Lunghezza"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLp
        '
        Me.lblLp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLp.Location = New System.Drawing.Point(173, 33)
        Me.lblLp.Name = "lblLp"
        Me.lblLp.Size = New System.Drawing.Size(50, 20)
        Me.lblLp.TabIndex = 8
        Me.lblLp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmGiunti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(781, 476)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmGiunti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Giunzioni"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpVetro.ResumeLayout(False)
        Me.grpVetro.PerformLayout()
        Me.pnlInfo.ResumeLayout(False)
        Me.pnlInfo.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picWindow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPannello.ResumeLayout(False)
        Me.grpPannello.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkMiglio As System.Windows.Forms.CheckBox
    Friend WithEvents grpVetro As System.Windows.Forms.GroupBox
    Friend WithEvents lblLg As System.Windows.Forms.Label
    Friend WithEvents txtPsiG As System.Windows.Forms.TextBox
    Friend WithEvents btnCalcPsi As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents picWindow As System.Windows.Forms.PictureBox
    Friend WithEvents grpPannello As System.Windows.Forms.GroupBox
    Friend WithEvents lblLp As System.Windows.Forms.Label
    Friend WithEvents txtPsiP As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl_g1 As System.Windows.Forms.Label
    Friend WithEvents lbl_g2 As System.Windows.Forms.Label
End Class
