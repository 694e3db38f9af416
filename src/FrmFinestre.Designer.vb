<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFinestre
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
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFinestre))
        Me.grdFinestre = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMod = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colDupl = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colElim = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colSalva = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.btnAgg = New System.Windows.Forms.Button()
        Me.btnArch = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSalva = New System.Windows.Forms.Button()
        Me.btnGiu = New System.Windows.Forms.Button()
        Me.btnSu = New System.Windows.Forms.Button()
        CType(Me.grdFinestre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdFinestre
        '
        Me.grdFinestre.AllowUserToAddRows = False
        Me.grdFinestre.AllowUserToDeleteRows = False
        Me.grdFinestre.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdFinestre.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.grdFinestre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdFinestre.ColumnHeadersHeight = 60
        Me.grdFinestre.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdFinestre.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column7, Me.Column3, Me.Column5, Me.Column4, Me.Column1, Me.colMod, Me.colDupl, Me.colElim, Me.colSalva})
        Me.grdFinestre.Location = New System.Drawing.Point(20, 162)
        Me.grdFinestre.MultiSelect = False
        Me.grdFinestre.Name = "grdFinestre"
        Me.grdFinestre.ReadOnly = True
        Me.grdFinestre.RowHeadersWidth = 50
        Me.grdFinestre.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.grdFinestre.Size = New System.Drawing.Size(925, 412)
        Me.grdFinestre.TabIndex = 10
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle26
        Me.Column2.HeaderText = "Descrizione"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "Tipo"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 120
        '
        'Column3
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle47.Format = "F3"
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle47
        Me.Column3.HeaderText = "Uw" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[W/m²K]"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.ToolTipText = "Trasmittanza"
        Me.Column3.Width = 80
        '
        'Column5
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle48.Format = "F2"
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle48
        Me.Column5.HeaderText = "Aw" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[m²]"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.ToolTipText = "Area"
        Me.Column5.Width = 80
        '
        'Column4
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle49.Format = "F3"
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle49
        Me.Column4.HeaderText = "g_gl,n" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.ToolTipText = "Trasmittanza di energia solare totale per incidenza normale"
        Me.Column4.Width = 80
        '
        'Column1
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "F3"
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column1.HeaderText = "g_tot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[-]"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.ToolTipText = "Trasmittanza di energia solare totale con schermature attive"
        Me.Column1.Width = 80
        '
        'colMod
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.NullValue = "Modifica"
        Me.colMod.DefaultCellStyle = DataGridViewCellStyle11
        Me.colMod.HeaderText = ""
        Me.colMod.Name = "colMod"
        Me.colMod.ReadOnly = True
        Me.colMod.Width = 80
        '
        'colDupl
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.NullValue = "Duplica"
        Me.colDupl.DefaultCellStyle = DataGridViewCellStyle12
        Me.colDupl.HeaderText = ""
        Me.colDupl.Name = "colDupl"
        Me.colDupl.ReadOnly = True
        Me.colDupl.Width = 80
        '
        'colElim
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.NullValue = "Elimina"
        Me.colElim.DefaultCellStyle = DataGridViewCellStyle13
        Me.colElim.HeaderText = ""
        Me.colElim.Name = "colElim"
        Me.colElim.ReadOnly = True
        Me.colElim.Width = 80
        '
        'colSalva
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.NullValue = "Salva"
        Me.colSalva.DefaultCellStyle = DataGridViewCellStyle14
        Me.colSalva.HeaderText = "Salva in archivio"
        Me.colSalva.Name = "colSalva"
        Me.colSalva.ReadOnly = True
        Me.colSalva.Width = 80
        '
        'btnAgg
        '
        Me.btnAgg.Location = New System.Drawing.Point(20, 116)
        Me.btnAgg.Name = "btnAgg"
        Me.btnAgg.Size = New System.Drawing.Size(80, 40)
        Me.btnAgg.TabIndex = 1
        Me.btnAgg.Text = "Aggiungi nuovo"
        Me.btnAgg.UseVisualStyleBackColor = True
        '
        'btnArch
        '
        Me.btnArch.Location = New System.Drawing.Point(106, 116)
        Me.btnArch.Name = "btnArch"
        Me.btnArch.Size = New System.Drawing.Size(80, 40)
        Me.btnArch.TabIndex = 2
        Me.btnArch.Text = "Aggiungi da archivio"
        Me.btnArch.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(90, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(202, 25)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Elenco serramenti"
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSalva)
        Me.Panel1.Controls.Add(Me.btnGiu)
        Me.Panel1.Controls.Add(Me.btnSu)
        Me.Panel1.Controls.Add(Me.PictureBox7)
        Me.Panel1.Controls.Add(Me.btnAgg)
        Me.Panel1.Controls.Add(Me.grdFinestre)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.btnArch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(962, 585)
        Me.Panel1.TabIndex = 97
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Location = New System.Drawing.Point(865, 116)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(80, 40)
        Me.btnSalva.TabIndex = 97
        Me.btnSalva.Text = "Salva" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tutti"
        Me.btnSalva.UseVisualStyleBackColor = True
        '
        'btnGiu
        '
        Me.btnGiu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGiu.FlatAppearance.BorderSize = 0
        Me.btnGiu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnGiu.BackgroundImage = Global.Apollo.My.Resources.Resources.down
        Me.btnGiu.Location = New System.Drawing.Point(21, 191)
        Me.btnGiu.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGiu.Name = "btnGiu"
        Me.btnGiu.Size = New System.Drawing.Size(48, 30)
        Me.btnGiu.TabIndex = 4
        Me.btnGiu.UseVisualStyleBackColor = True
        '
        'btnSu
        '
        Me.btnSu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSu.FlatAppearance.BorderSize = 0
        Me.btnSu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnSu.BackgroundImage = Global.Apollo.My.Resources.Resources.up
        Me.btnSu.Location = New System.Drawing.Point(21, 163)
        Me.btnSu.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSu.Name = "btnSu"
        Me.btnSu.Size = New System.Drawing.Size(48, 29)
        Me.btnSu.TabIndex = 3
        Me.btnSu.UseVisualStyleBackColor = True
        '
        'FrmFinestre
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(962, 585)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Icon = Global.Apollo.My.Resources.Resources.apollo
        Me.Name = "FrmFinestre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco serramenti"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdFinestre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdFinestre As DataGridView
    Friend WithEvents btnAgg As Button
    Friend WithEvents btnArch As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnGiu As Button
    Friend WithEvents btnSu As Button
    Friend WithEvents btnSalva As Button
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents colMod As DataGridViewButtonColumn
    Friend WithEvents colDupl As DataGridViewButtonColumn
    Friend WithEvents colElim As DataGridViewButtonColumn
    Friend WithEvents colSalva As DataGridViewButtonColumn
End Class
