<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmArchVetri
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtVetriAziende = New System.Windows.Forms.RadioButton()
        Me.rbtVetriUte = New System.Windows.Forms.RadioButton()
        Me.rbtVetriBiblio = New System.Windows.Forms.RadioButton()
        Me.btnElim = New System.Windows.Forms.Button()
        Me.grdVetri = New System.Windows.Forms.DataGridView()
        Me.colDescr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSpess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTau = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRho = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLambda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEpsi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEpse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colChk = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtEpsInt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtRho = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtTau = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtEpsEst = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtLambda = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSpess = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDescr = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnSalvaVetro = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkSel = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdVetri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtVetriAziende)
        Me.GroupBox1.Controls.Add(Me.rbtVetriUte)
        Me.GroupBox1.Controls.Add(Me.rbtVetriBiblio)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 60)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Provenienza del dato"
        '
        'rbtVetriAziende
        '
        Me.rbtVetriAziende.AutoSize = True
        Me.rbtVetriAziende.Location = New System.Drawing.Point(280, 26)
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
        Me.rbtVetriUte.Location = New System.Drawing.Point(178, 26)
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
        Me.rbtVetriBiblio.Location = New System.Drawing.Point(44, 26)
        Me.rbtVetriBiblio.Name = "rbtVetriBiblio"
        Me.rbtVetriBiblio.Size = New System.Drawing.Size(87, 17)
        Me.rbtVetriBiblio.TabIndex = 0
        Me.rbtVetriBiblio.TabStop = True
        Me.rbtVetriBiblio.Tag = "biblio"
        Me.rbtVetriBiblio.Text = "da letteratura"
        Me.rbtVetriBiblio.UseVisualStyleBackColor = True
        '
        'btnElim
        '
        Me.btnElim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnElim.Location = New System.Drawing.Point(746, 45)
        Me.btnElim.Name = "btnElim"
        Me.btnElim.Size = New System.Drawing.Size(80, 40)
        Me.btnElim.TabIndex = 1
        Me.btnElim.Text = "Elimina"
        Me.btnElim.UseVisualStyleBackColor = True
        '
        'grdVetri
        '
        Me.grdVetri.AllowUserToAddRows = False
        Me.grdVetri.AllowUserToDeleteRows = False
        Me.grdVetri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdVetri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdVetri.ColumnHeadersHeight = 35
        Me.grdVetri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdVetri.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDescr, Me.colSpess, Me.colTau, Me.colRho, Me.colLambda, Me.colEpsi, Me.colEpse, Me.colChk})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdVetri.DefaultCellStyle = DataGridViewCellStyle1
        Me.grdVetri.Location = New System.Drawing.Point(15, 100)
        Me.grdVetri.Name = "grdVetri"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdVetri.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdVetri.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.grdVetri.Size = New System.Drawing.Size(811, 231)
        Me.grdVetri.TabIndex = 5
        '
        'colDescr
        '
        Me.colDescr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colDescr.DefaultCellStyle = DataGridViewCellStyle3
        Me.colDescr.HeaderText = "Descrizione"
        Me.colDescr.Name = "colDescr"
        Me.colDescr.ReadOnly = True
        '
        'colSpess
        '
        DataGridViewCellStyle4.Format = "F0"
        Me.colSpess.DefaultCellStyle = DataGridViewCellStyle4
        Me.colSpess.HeaderText = "s" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[mm]"
        Me.colSpess.Name = "colSpess"
        Me.colSpess.ReadOnly = True
        Me.colSpess.ToolTipText = "Spessore"
        Me.colSpess.Width = 70
        '
        'colTau
        '
        DataGridViewCellStyle5.Format = "F2"
        Me.colTau.DefaultCellStyle = DataGridViewCellStyle5
        Me.colTau.HeaderText = "τ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.colTau.Name = "colTau"
        Me.colTau.ReadOnly = True
        Me.colTau.ToolTipText = "Fattore di trasparenza"
        Me.colTau.Width = 70
        '
        'colRho
        '
        DataGridViewCellStyle6.Format = "F2"
        Me.colRho.DefaultCellStyle = DataGridViewCellStyle6
        Me.colRho.HeaderText = "ρ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.colRho.Name = "colRho"
        Me.colRho.ReadOnly = True
        Me.colRho.ToolTipText = "Fattore di riflessione"
        Me.colRho.Width = 70
        '
        'colLambda
        '
        DataGridViewCellStyle7.Format = "F2"
        Me.colLambda.DefaultCellStyle = DataGridViewCellStyle7
        Me.colLambda.HeaderText = "λ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[W/mK]"
        Me.colLambda.Name = "colLambda"
        Me.colLambda.ReadOnly = True
        Me.colLambda.ToolTipText = "Conduttività"
        Me.colLambda.Width = 70
        '
        'colEpsi
        '
        DataGridViewCellStyle8.Format = "F3"
        Me.colEpsi.DefaultCellStyle = DataGridViewCellStyle8
        Me.colEpsi.HeaderText = "εᵢ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.colEpsi.Name = "colEpsi"
        Me.colEpsi.ReadOnly = True
        Me.colEpsi.ToolTipText = "Emissività lato interno"
        Me.colEpsi.Width = 70
        '
        'colEpse
        '
        DataGridViewCellStyle9.Format = "F3"
        Me.colEpse.DefaultCellStyle = DataGridViewCellStyle9
        Me.colEpse.HeaderText = "εₑ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.colEpse.Name = "colEpse"
        Me.colEpse.ReadOnly = True
        Me.colEpse.ToolTipText = "Emissività lato esterno"
        Me.colEpse.Width = 70
        '
        'colChk
        '
        Me.colChk.HeaderText = ""
        Me.colChk.Name = "colChk"
        Me.colChk.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colChk.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colChk.Width = 50
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.txtEpsInt)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtRho)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.txtTau)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtEpsEst)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtLambda)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtSpess)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtDescr)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Location = New System.Drawing.Point(15, 337)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(480, 158)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'txtEpsInt
        '
        Me.txtEpsInt.Location = New System.Drawing.Point(348, 23)
        Me.txtEpsInt.Name = "txtEpsInt"
        Me.txtEpsInt.Size = New System.Drawing.Size(50, 20)
        Me.txtEpsInt.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(283, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 26)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Emissività lato interno"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRho
        '
        Me.txtRho.Location = New System.Drawing.Point(348, 116)
        Me.txtRho.Name = "txtRho"
        Me.txtRho.Size = New System.Drawing.Size(50, 20)
        Me.txtRho.TabIndex = 15
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(283, 113)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 26)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Fattore di riflessione"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTau
        '
        Me.txtTau.Location = New System.Drawing.Point(348, 85)
        Me.txtTau.Name = "txtTau"
        Me.txtTau.Size = New System.Drawing.Size(50, 20)
        Me.txtTau.TabIndex = 12
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(278, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 26)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Fattore di trasparenza"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEpsEst
        '
        Me.txtEpsEst.Location = New System.Drawing.Point(348, 54)
        Me.txtEpsEst.Name = "txtEpsEst"
        Me.txtEpsEst.Size = New System.Drawing.Size(50, 20)
        Me.txtEpsEst.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(271, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 26)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Emissività lato esterno"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(168, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "W/mK"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLambda
        '
        Me.txtLambda.Location = New System.Drawing.Point(112, 105)
        Me.txtLambda.Name = "txtLambda"
        Me.txtLambda.Size = New System.Drawing.Size(50, 20)
        Me.txtLambda.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(43, 109)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Conduttività"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(168, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "mm"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSpess
        '
        Me.txtSpess.Location = New System.Drawing.Point(112, 77)
        Me.txtSpess.Name = "txtSpess"
        Me.txtSpess.Size = New System.Drawing.Size(50, 20)
        Me.txtSpess.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(55, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Spessore"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescr
        '
        Me.txtDescr.Location = New System.Drawing.Point(11, 37)
        Me.txtDescr.Name = "txtDescr"
        Me.txtDescr.Size = New System.Drawing.Size(226, 20)
        Me.txtDescr.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Descrizione"
        '
        'btnSalvaVetro
        '
        Me.btnSalvaVetro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalvaVetro.Location = New System.Drawing.Point(746, 455)
        Me.btnSalvaVetro.Name = "btnSalvaVetro"
        Me.btnSalvaVetro.Size = New System.Drawing.Size(80, 40)
        Me.btnSalvaVetro.TabIndex = 2
        Me.btnSalvaVetro.Text = "Salva"
        Me.btnSalvaVetro.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkSel)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.btnElim)
        Me.Panel1.Controls.Add(Me.btnSalvaVetro)
        Me.Panel1.Controls.Add(Me.grdVetri)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(844, 507)
        Me.Panel1.TabIndex = 18
        '
        'chkSel
        '
        Me.chkSel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSel.AutoSize = True
        Me.chkSel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSel.Location = New System.Drawing.Point(791, 112)
        Me.chkSel.Name = "chkSel"
        Me.chkSel.Size = New System.Drawing.Size(15, 14)
        Me.chkSel.TabIndex = 2
        Me.chkSel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSel.UseVisualStyleBackColor = True
        '
        'FrmArchVetri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(844, 507)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = My.Resources.Resources.apollo
        Me.Name = "FrmArchVetri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Archivio vetri"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdVetri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbtVetriAziende As RadioButton
    Friend WithEvents rbtVetriUte As RadioButton
    Friend WithEvents rbtVetriBiblio As RadioButton
    Friend WithEvents btnElim As Button
    Friend WithEvents grdVetri As DataGridView
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents btnSalvaVetro As Button
    Friend WithEvents txtRho As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txtTau As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txtEpsEst As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txtLambda As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtSpess As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtDescr As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtEpsInt As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents chkSel As CheckBox
    Friend WithEvents colDescr As DataGridViewTextBoxColumn
    Friend WithEvents colSpess As DataGridViewTextBoxColumn
    Friend WithEvents colTau As DataGridViewTextBoxColumn
    Friend WithEvents colRho As DataGridViewTextBoxColumn
    Friend WithEvents colLambda As DataGridViewTextBoxColumn
    Friend WithEvents colEpsi As DataGridViewTextBoxColumn
    Friend WithEvents colEpse As DataGridViewTextBoxColumn
    Friend WithEvents colChk As DataGridViewCheckBoxColumn
End Class
