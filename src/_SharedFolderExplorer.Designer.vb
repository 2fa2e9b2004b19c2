<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _SharedFolderExplorer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_SharedFolderExplorer))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.L_apptitle = New System.Windows.Forms.Label()
        Me.P_t = New System.Windows.Forms.Panel()
        Me.P_TITLE = New System.Windows.Forms.Panel()
        Me.Button_close = New YandexDiskClient.CloseBtn()
        Me.ProgressIndicator1 = New YandexDiskClient.ProgressIndicator()
        Me.P_d = New System.Windows.Forms.Panel()
        Me.P_u = New System.Windows.Forms.Panel()
        Me.P_r = New System.Windows.Forms.Panel()
        Me.P_l = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.B_OutputPath = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.L_OwnerName = New System.Windows.Forms.ToolStripLabel()
        Me.L_PublicFolderName = New System.Windows.Forms.ToolStripLabel()
        Me.L_FoldersCount = New System.Windows.Forms.ToolStripLabel()
        Me.L_FilesCount = New System.Windows.Forms.ToolStripLabel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Col_CB = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Col_Icon = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Col_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Size = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Prog = New YandexDiskClient.DataGridViewProgressColumn()
        Me.Col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Start = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Col_Cancel = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewProgressColumn1 = New YandexDiskClient.DataGridViewProgressColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn3 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.MbContextMenuStrip1 = New YandexDiskClient.MBContextMenuStrip()
        Me.MB_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_Download = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_sharedfolderurl = New YandexDiskClient.TextboxButton()
        Me.P_TITLE.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MbContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'L_apptitle
        '
        Me.L_apptitle.AutoSize = True
        Me.L_apptitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_apptitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.L_apptitle.Location = New System.Drawing.Point(26, 4)
        Me.L_apptitle.Name = "L_apptitle"
        Me.L_apptitle.Size = New System.Drawing.Size(165, 19)
        Me.L_apptitle.TabIndex = 2
        Me.L_apptitle.Text = "Shared Folder Explore"
        '
        'P_t
        '
        Me.P_t.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_t.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P_t.Location = New System.Drawing.Point(0, 26)
        Me.P_t.Name = "P_t"
        Me.P_t.Size = New System.Drawing.Size(740, 1)
        Me.P_t.TabIndex = 12
        '
        'P_TITLE
        '
        Me.P_TITLE.BackColor = System.Drawing.Color.White
        Me.P_TITLE.Controls.Add(Me.Button_close)
        Me.P_TITLE.Controls.Add(Me.ProgressIndicator1)
        Me.P_TITLE.Controls.Add(Me.L_apptitle)
        Me.P_TITLE.Controls.Add(Me.P_t)
        Me.P_TITLE.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_TITLE.Location = New System.Drawing.Point(2, 2)
        Me.P_TITLE.Name = "P_TITLE"
        Me.P_TITLE.Size = New System.Drawing.Size(740, 27)
        Me.P_TITLE.TabIndex = 93
        '
        'Button_close
        '
        Me.Button_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_close.BackColor = System.Drawing.Color.White
        Me.Button_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button_close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button_close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Button_close.FlatAppearance.BorderSize = 0
        Me.Button_close.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.Button_close.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Button_close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_close.Image = CType(resources.GetObject("Button_close.Image"), System.Drawing.Image)
        Me.Button_close.Location = New System.Drawing.Point(690, 0)
        Me.Button_close.MaximumSize = New System.Drawing.Size(52, 26)
        Me.Button_close.MinimumSize = New System.Drawing.Size(52, 26)
        Me.Button_close.Name = "Button_close"
        Me.Button_close.Size = New System.Drawing.Size(52, 26)
        Me.Button_close.TabIndex = 10
        Me.Button_close.UseVisualStyleBackColor = False
        '
        'ProgressIndicator1
        '
        Me.ProgressIndicator1.CircleColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ProgressIndicator1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressIndicator1.Location = New System.Drawing.Point(0, 0)
        Me.ProgressIndicator1.Name = "ProgressIndicator1"
        Me.ProgressIndicator1.Percentage = 0!
        Me.ProgressIndicator1.Size = New System.Drawing.Size(26, 26)
        Me.ProgressIndicator1.TabIndex = 17
        Me.ProgressIndicator1.Text = "ProgressIndicator1"
        '
        'P_d
        '
        Me.P_d.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_d.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P_d.Location = New System.Drawing.Point(2, 365)
        Me.P_d.Name = "P_d"
        Me.P_d.Size = New System.Drawing.Size(740, 2)
        Me.P_d.TabIndex = 92
        '
        'P_u
        '
        Me.P_u.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_u.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_u.Location = New System.Drawing.Point(2, 0)
        Me.P_u.Name = "P_u"
        Me.P_u.Size = New System.Drawing.Size(740, 2)
        Me.P_u.TabIndex = 91
        '
        'P_r
        '
        Me.P_r.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_r.Dock = System.Windows.Forms.DockStyle.Right
        Me.P_r.Location = New System.Drawing.Point(742, 0)
        Me.P_r.Name = "P_r"
        Me.P_r.Size = New System.Drawing.Size(2, 367)
        Me.P_r.TabIndex = 90
        '
        'P_l
        '
        Me.P_l.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_l.Dock = System.Windows.Forms.DockStyle.Left
        Me.P_l.Location = New System.Drawing.Point(0, 0)
        Me.P_l.Name = "P_l"
        Me.P_l.Size = New System.Drawing.Size(2, 367)
        Me.P_l.TabIndex = 89
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.B_OutputPath, Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.L_OwnerName, Me.L_PublicFolderName, Me.L_FoldersCount, Me.L_FilesCount})
        Me.ToolStrip1.Location = New System.Drawing.Point(2, 29)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(740, 25)
        Me.ToolStrip1.TabIndex = 94
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'B_OutputPath
        '
        Me.B_OutputPath.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.B_OutputPath.Image = My.Resources.Resources.folder_16
        Me.B_OutputPath.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.B_OutputPath.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.B_OutputPath.Name = "B_OutputPath"
        Me.B_OutputPath.Size = New System.Drawing.Size(23, 22)
        Me.B_OutputPath.ToolTipText = "OutputPath"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'L_OwnerName
        '
        Me.L_OwnerName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.L_OwnerName.Image = My.Resources.Resources.User_16
        Me.L_OwnerName.Name = "L_OwnerName"
        Me.L_OwnerName.Size = New System.Drawing.Size(90, 22)
        Me.L_OwnerName.Text = "OwnerName"
        '
        'L_PublicFolderName
        '
        Me.L_PublicFolderName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.L_PublicFolderName.Image = My.Resources.Resources.foldertree_16
        Me.L_PublicFolderName.LinkColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.L_PublicFolderName.Name = "L_PublicFolderName"
        Me.L_PublicFolderName.Size = New System.Drawing.Size(121, 22)
        Me.L_PublicFolderName.Text = "PublicFolderName"
        '
        'L_FoldersCount
        '
        Me.L_FoldersCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.L_FoldersCount.Image = My.Resources.Resources.folder_16
        Me.L_FoldersCount.Name = "L_FoldersCount"
        Me.L_FoldersCount.Size = New System.Drawing.Size(94, 22)
        Me.L_FoldersCount.Text = "FoldersCount"
        '
        'L_FilesCount
        '
        Me.L_FilesCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.L_FilesCount.Image = My.Resources.Resources.file_16
        Me.L_FilesCount.Name = "L_FilesCount"
        Me.L_FilesCount.Size = New System.Drawing.Size(79, 22)
        Me.L_FilesCount.Text = "FilesCount"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(252, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_CB, Me.Col_Icon, Me.Col_Name, Me.Col_Type, Me.Col_Size, Me.Col_Prog, Me.Col_Status, Me.Col_Start, Me.Col_Cancel})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.DataGridView1.Location = New System.Drawing.Point(2, 83)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(740, 282)
        Me.DataGridView1.TabIndex = 96
        '
        'Col_CB
        '
        Me.Col_CB.HeaderText = "CB"
        Me.Col_CB.Name = "Col_CB"
        Me.Col_CB.Width = 20
        '
        'Col_Icon
        '
        Me.Col_Icon.HeaderText = "Icon"
        Me.Col_Icon.Name = "Col_Icon"
        Me.Col_Icon.ReadOnly = True
        Me.Col_Icon.Width = 20
        '
        'Col_Name
        '
        Me.Col_Name.HeaderText = "Name"
        Me.Col_Name.Name = "Col_Name"
        Me.Col_Name.ReadOnly = True
        Me.Col_Name.Width = 200
        '
        'Col_Type
        '
        Me.Col_Type.HeaderText = "Type"
        Me.Col_Type.Name = "Col_Type"
        Me.Col_Type.ReadOnly = True
        Me.Col_Type.Width = 70
        '
        'Col_Size
        '
        Me.Col_Size.HeaderText = "Size"
        Me.Col_Size.Name = "Col_Size"
        Me.Col_Size.ReadOnly = True
        Me.Col_Size.Width = 80
        '
        'Col_Prog
        '
        Me.Col_Prog.HeaderText = "Progress"
        Me.Col_Prog.Name = "Col_Prog"
        Me.Col_Prog.ReadOnly = True
        Me.Col_Prog.Width = 110
        '
        'Col_Status
        '
        Me.Col_Status.HeaderText = "Status"
        Me.Col_Status.Name = "Col_Status"
        Me.Col_Status.ReadOnly = True
        Me.Col_Status.Width = 140
        '
        'Col_Start
        '
        Me.Col_Start.HeaderText = "Start"
        Me.Col_Start.Name = "Col_Start"
        Me.Col_Start.Width = 40
        '
        'Col_Cancel
        '
        Me.Col_Cancel.HeaderText = "Cancel"
        Me.Col_Cancel.Name = "Col_Cancel"
        Me.Col_Cancel.Width = 40
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Start"
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Width = 50
        '
        'DataGridViewProgressColumn1
        '
        Me.DataGridViewProgressColumn1.HeaderText = "Progress"
        Me.DataGridViewProgressColumn1.Name = "DataGridViewProgressColumn1"
        Me.DataGridViewProgressColumn1.ReadOnly = True
        Me.DataGridViewProgressColumn1.Width = 110
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.HeaderText = "Start"
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.Width = 40
        '
        'DataGridViewImageColumn3
        '
        Me.DataGridViewImageColumn3.HeaderText = "Cancel"
        Me.DataGridViewImageColumn3.Name = "DataGridViewImageColumn3"
        Me.DataGridViewImageColumn3.Width = 40
        '
        'MbContextMenuStrip1
        '
        Me.MbContextMenuStrip1.EdgeRound = False
        Me.MbContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MB_Open, Me.MB_Download})
        Me.MbContextMenuStrip1.Name = "MBContextMenuStrip"
        Me.MbContextMenuStrip1.Size = New System.Drawing.Size(129, 48)
        Me.MbContextMenuStrip1.ThinklessColor = System.Drawing.Color.Empty
        Me.MbContextMenuStrip1.TrackingColor = System.Drawing.Color.Empty
        '
        'MB_Open
        '
        Me.MB_Open.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MB_Open.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.MB_Open.Image = My.Resources.Resources.openedFolder_16
        Me.MB_Open.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MB_Open.Name = "MB_Open"
        Me.MB_Open.Size = New System.Drawing.Size(128, 22)
        Me.MB_Open.Text = "Open"
        '
        'MB_Download
        '
        Me.MB_Download.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MB_Download.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.MB_Download.Image = My.Resources.Resources.downloading_updates_16
        Me.MB_Download.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MB_Download.Name = "MB_Download"
        Me.MB_Download.Size = New System.Drawing.Size(128, 22)
        Me.MB_Download.Text = "Download"
        '
        'T_sharedfolderurl
        '
        Me.T_sharedfolderurl.BackColor = System.Drawing.Color.White
        Me.T_sharedfolderurl.ButtonBorderColor = System.Drawing.Color.Green
        Me.T_sharedfolderurl.ButtonBorderSize = 0
        Me.T_sharedfolderurl.FilledButtonImage = My.Resources.Resources.forwardbutton_16
        Me.T_sharedfolderurl.UnFilledButtonImage = My.Resources.Resources.forwardbutton_16
        Me.T_sharedfolderurl.HoverButtonImage = My.Resources.Resources.forwardbutton_16
        Me.T_sharedfolderurl.ButtonMouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.T_sharedfolderurl.ButtonMouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.T_sharedfolderurl.ButtonVisible = True
        Me.T_sharedfolderurl.Dock = System.Windows.Forms.DockStyle.Top
        Me.T_sharedfolderurl.EnabledCalc = True
        Me.T_sharedfolderurl.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.T_sharedfolderurl.Location = New System.Drawing.Point(2, 54)
        Me.T_sharedfolderurl.MaxLength = 32767
        Me.T_sharedfolderurl.MultiLine = False
        Me.T_sharedfolderurl.Name = "T_sharedfolderurl"
        Me.T_sharedfolderurl.ReadOnly = False
        Me.T_sharedfolderurl.Size = New System.Drawing.Size(740, 29)
        Me.T_sharedfolderurl.TabIndex = 97
        Me.T_sharedfolderurl.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.T_sharedfolderurl.ToolTipButton = "Start"
        Me.T_sharedfolderurl.ToolTipTextbox = ""
        Me.T_sharedfolderurl.UseSystemPasswordChar = False
        Me.T_sharedfolderurl.WaterMarkColor = System.Drawing.Color.DarkGray
        Me.T_sharedfolderurl.WaterMarkText = "e.g. https://yadi.sk/d/xxxxxxxxxx"
        '
        '_SharedFolderExplorer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(744, 367)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.T_sharedfolderurl)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.P_TITLE)
        Me.Controls.Add(Me.P_d)
        Me.Controls.Add(Me.P_u)
        Me.Controls.Add(Me.P_r)
        Me.Controls.Add(Me.P_l)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "_SharedFolderExplorer"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_SharedFolderExplorer"
        Me.P_TITLE.ResumeLayout(False)
        Me.P_TITLE.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MbContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_apptitle As System.Windows.Forms.Label
    Friend WithEvents P_t As System.Windows.Forms.Panel
    Friend WithEvents P_TITLE As System.Windows.Forms.Panel
    Friend WithEvents P_d As System.Windows.Forms.Panel
    Friend WithEvents P_u As System.Windows.Forms.Panel
    Friend WithEvents P_r As System.Windows.Forms.Panel
    Friend WithEvents P_l As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewProgressColumn1 As YandexDiskClient.DataGridViewProgressColumn
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ProgressIndicator1 As YandexDiskClient.ProgressIndicator
    Friend WithEvents B_OutputPath As System.Windows.Forms.ToolStripButton
    Friend WithEvents MbContextMenuStrip1 As YandexDiskClient.MBContextMenuStrip
    Friend WithEvents MB_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MB_Download As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Col_CB As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_Icon As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Col_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Size As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Prog As YandexDiskClient.DataGridViewProgressColumn
    Friend WithEvents Col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Start As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Col_Cancel As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents L_OwnerName As System.Windows.Forms.ToolStripLabel
    Friend WithEvents L_PublicFolderName As System.Windows.Forms.ToolStripLabel
    Friend WithEvents L_FoldersCount As System.Windows.Forms.ToolStripLabel
    Friend WithEvents L_FilesCount As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DataGridViewImageColumn2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn3 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Button_close As YandexDiskClient.CloseBtn
    Friend WithEvents T_sharedfolderurl As YandexDiskClient.TextboxButton
End Class
