<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOscur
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOscur))
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lblUcorr = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.lblUshut = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtDeltaR = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cboPerm = New System.Windows.Forms.ComboBox()
        Me.cboChius = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblUw = New System.Windows.Forms.Label()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.picOsc = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.pnlInfo.SuspendLayout()
        CType(Me.picOsc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(476, 344)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(41, 13)
        Me.Label56.TabIndex = 11
        Me.Label56.Text = "W/m²K"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUcorr
        '
        Me.lblUcorr.BackColor = System.Drawing.SystemColors.Control
        Me.lblUcorr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUcorr.Location = New System.Drawing.Point(420, 340)
        Me.lblUcorr.Name = "lblUcorr"
        Me.lblUcorr.Size = New System.Drawing.Size(50, 20)
        Me.lblUcorr.TabIndex = 9
        Me.lblUcorr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(476, 312)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(41, 13)
        Me.Label55.TabIndex = 8
        Me.Label55.Text = "W/m²K"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUshut
        '
        Me.lblUshut.BackColor = System.Drawing.SystemColors.Control
        Me.lblUshut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUshut.Location = New System.Drawing.Point(420, 308)
        Me.lblUshut.Name = "lblUshut"
        Me.lblUshut.Size = New System.Drawing.Size(50, 20)
        Me.lblUshut.TabIndex = 6
        Me.lblUshut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(476, 248)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(41, 13)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "m²K/W"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDeltaR
        '
        Me.txtDeltaR.Location = New System.Drawing.Point(420, 244)
        Me.txtDeltaR.Name = "txtDeltaR"
        Me.txtDeltaR.Size = New System.Drawing.Size(50, 20)
        Me.txtDeltaR.TabIndex = 4
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(215, 248)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(152, 13)
        Me.Label52.TabIndex = 3
        Me.Label52.Text = "Resistenza termica addizionale"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(16, 248)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(96, 13)
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "Permeabilità all'aria"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPerm
        '
        Me.cboPerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPerm.FormattingEnabled = True
        Me.cboPerm.Items.AddRange(New Object() {"Alta", "Media", "Bassa"})
        Me.cboPerm.Location = New System.Drawing.Point(118, 244)
        Me.cboPerm.Name = "cboPerm"
        Me.cboPerm.Size = New System.Drawing.Size(70, 21)
        Me.cboPerm.TabIndex = 1
        '
        'cboChius
        '
        Me.cboChius.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChius.FormattingEnabled = True
        Me.cboChius.Items.AddRange(New Object() {"Nessuna chiusura oscurante", "Chiusure avvolgibili in alluminio", "Chiusure avvolgibili in legno e plastica senza riempimento in schiuma", "Chiusure avvolgibili in plastica con riempimento in schiuma", "Chiusure in legno da 25 mm a 30 mm di spessore"})
        Me.cboChius.Location = New System.Drawing.Point(19, 198)
        Me.cboChius.Name = "cboChius"
        Me.cboChius.Size = New System.Drawing.Size(498, 21)
        Me.cboChius.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(476, 280)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 13)
        Me.Label31.TabIndex = 28
        Me.Label31.Text = "W/m²K"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 182)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Tipo di chiusura oscurante"
        '
        'lblUw
        '
        Me.lblUw.BackColor = System.Drawing.SystemColors.Control
        Me.lblUw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUw.Location = New System.Drawing.Point(420, 276)
        Me.lblUw.Name = "lblUw"
        Me.lblUw.Size = New System.Drawing.Size(50, 20)
        Me.lblUw.TabIndex = 30
        Me.lblUw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlInfo
        '
        Me.pnlInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlInfo.Controls.Add(Me.Label9)
        Me.pnlInfo.Location = New System.Drawing.Point(15, 100)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(502, 63)
        Me.pnlInfo.TabIndex = 31
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(498, 59)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picOsc
        '
        Me.picOsc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picOsc.Image = My.Resources.Resources.ChiusuraOscurante
        Me.picOsc.Location = New System.Drawing.Point(553, 100)
        Me.picOsc.Name = "picOsc"
        Me.picOsc.Size = New System.Drawing.Size(260, 260)
        Me.picOsc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picOsc.TabIndex = 33
        Me.picOsc.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.PictureBox7)
        Me.Panel1.Controls.Add(Me.pnlInfo)
        Me.Panel1.Controls.Add(Me.lblUw)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.lblUcorr)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.cboChius)
        Me.Panel1.Controls.Add(Me.lblUshut)
        Me.Panel1.Controls.Add(Me.cboPerm)
        Me.Panel1.Controls.Add(Me.Label53)
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Controls.Add(Me.txtDeltaR)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.picOsc)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(853, 435)
        Me.Panel1.TabIndex = 34
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(152, 344)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(215, 13)
        Me.Label11.TabIndex = 118
        Me.Label11.Text = "Trasmittanza termica corretta del serramento" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(101, 312)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(266, 13)
        Me.Label8.TabIndex = 117
        Me.Label8.Text = "Trasmittanza del serramento con la schermatura chiusa"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(228, 280)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 13)
        Me.Label7.TabIndex = 116
        Me.Label7.Text = "Trasmittanza del serramento"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(383, 349)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 12)
        Me.Label5.TabIndex = 115
        Me.Label5.Text = "corr"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(373, 344)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 114
        Me.Label6.Text = "U"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(383, 317)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 12)
        Me.Label3.TabIndex = 113
        Me.Label3.Text = "shut"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(373, 312)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 13)
        Me.Label4.TabIndex = 112
        Me.Label4.Text = "U"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(383, 285)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 12)
        Me.Label32.TabIndex = 111
        Me.Label32.Text = "w"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(373, 280)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 13)
        Me.Label33.TabIndex = 110
        Me.Label33.Text = "U"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(373, 248)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "ΔR"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(90, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(210, 25)
        Me.Label10.TabIndex = 108
        Me.Label10.Text = "Chiusure oscuranti"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.Shutters
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.InitialImage = Nothing
        Me.PictureBox7.Location = New System.Drawing.Point(20, 21)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(50, 51)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 107
        Me.PictureBox7.TabStop = False
        '
        'FrmOscur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(853, 435)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmOscur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chiusure oscuranti"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlInfo.ResumeLayout(False)
        CType(Me.picOsc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label56 As Label
    Friend WithEvents lblUcorr As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents lblUshut As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents txtDeltaR As TextBox
    Friend WithEvents Label52 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents cboPerm As ComboBox
    Friend WithEvents cboChius As ComboBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblUw As Label
    Friend WithEvents pnlInfo As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents picOsc As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
End Class
