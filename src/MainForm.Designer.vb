Imports DeQmaTechThemeBase.ProgressBar

Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.P_d = New System.Windows.Forms.Panel()
        Me.P_r = New System.Windows.Forms.Panel()
        Me.P_l = New System.Windows.Forms.Panel()
        Me.P_u = New System.Windows.Forms.Panel()
        Me.P_TITLE = New System.Windows.Forms.Panel()
        Me.B_close = New CloseBtn()
        Me.B_Minimize = New System.Windows.Forms.Button()
        Me.L_apptitle = New System.Windows.Forms.Label()
        Me.P_t = New System.Windows.Forms.Panel()
        Me.Panel_footer = New System.Windows.Forms.Panel()
        Me.ProgressIndicator1 = New ProgressIndicator()
        Me.P_f1 = New System.Windows.Forms.Panel()
        Me.L_FileCount = New System.Windows.Forms.Label()
        Me.L_FoldersCount = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.L_status = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.P_main = New System.Windows.Forms.Panel()
        Me.P_browser = New System.Windows.Forms.Panel()
        Me.P_MN = New System.Windows.Forms.Panel()
        Me.TreeListView1 = New WinControls.ListView.TreeListView()
        Me.ContainerColumnHeader1 = New WinControls.ListView.ContainerColumnHeader()
        Me.ContainerColumnHeader3 = New WinControls.ListView.ContainerColumnHeader()
        Me.ContainerColumnHeader8 = New WinControls.ListView.ContainerColumnHeader()
        Me.ContainerColumnHeader5 = New WinControls.ListView.ContainerColumnHeader()
        Me.P_Properties = New System.Windows.Forms.Panel()
        Me.GroupBoxWithTitle2 = New GroupBoxWithTitle()
        Me.CB_ShowPreview = New FlatToggle()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxWithTitle1 = New GroupBoxWithTitle()
        Me.PropertyGridEx1 = New System.Windows.Forms.PropertyGrid()
        Me.ToolStrip_Checked = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyAllCheckedItems = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MoveAllCheckedItems = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteAllCheckedItems = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSDDB_ExportTo = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportCheckedItemsToolStripMenuItem1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ExcelToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TxtToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgressBar1 = New GoogleMDProgressBar()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.B_UploadBasket = New System.Windows.Forms.ToolStripButton()
        Me.B_LoadMore = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CrumbEX1 = New ToolStripCrumbEX()
        Me.B_ShowAsyncTasksStatus = New System.Windows.Forms.ToolStripButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.P_menu = New System.Windows.Forms.Panel()
        Me.P_Up_Progress = New System.Windows.Forms.Panel()
        Me.ISProgressPar_Upload = New SegmentProgressBar()
        Me.lbl_UploadStatus = New System.Windows.Forms.Label()
        Me.B_cancelUpload = New System.Windows.Forms.Button()
        Me.P_Down_Progress = New System.Windows.Forms.Panel()
        Me.ISProgressPar_Download = New SegmentProgressBar()
        Me.lbl_DownloadStatus = New System.Windows.Forms.Label()
        Me.B_cancelDownlod = New System.Windows.Forms.Button()
        Me.ToolStrip_MainMenu = New System.Windows.Forms.ToolStrip()
        Me.B_login = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_refresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_tasks = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MB_GetAccountSharedLinks = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_SharedFolderExplorer = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecentlyUploadedFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_Opations = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSB_Log = New System.Windows.Forms.ToolStripButton()
        Me.L_UsageResult = New System.Windows.Forms.ToolStripButton()
        Me.MB_Share = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New MBContextMenuStrip()
        Me.TheSelectedNodeNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_CheckChildNodes = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_Refresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_Download = New System.Windows.Forms.ToolStripMenuItem()
        Me.UploadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_UploadFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_UploadFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_UploadCompressedFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_UploadUrl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SendToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_Dropbox = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_PCloud = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_Fembed = New System.Windows.Forms.ToolStripMenuItem()
        Me.B_SendToDailymotion = New System.Windows.Forms.ToolStripMenuItem()
        Me.B_SendToIDM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MB_CreateNewFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_Rename = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_Move = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MB_SharePublic = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB_UnShare = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.B_About = New System.Windows.Forms.ToolStripButton()
        Me.P_TITLE.SuspendLayout()
        Me.Panel_footer.SuspendLayout()
        Me.P_f1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_main.SuspendLayout()
        Me.P_browser.SuspendLayout()
        Me.P_MN.SuspendLayout()
        Me.P_Properties.SuspendLayout()
        Me.GroupBoxWithTitle2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxWithTitle1.SuspendLayout()
        Me.ToolStrip_Checked.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.P_menu.SuspendLayout()
        Me.P_Up_Progress.SuspendLayout()
        Me.P_Down_Progress.SuspendLayout()
        Me.ToolStrip_MainMenu.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_d
        '
        Me.P_d.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_d.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P_d.Location = New System.Drawing.Point(0, 698)
        Me.P_d.Name = "P_d"
        Me.P_d.Size = New System.Drawing.Size(1000, 2)
        Me.P_d.TabIndex = 46
        '
        'P_r
        '
        Me.P_r.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_r.Dock = System.Windows.Forms.DockStyle.Right
        Me.P_r.Location = New System.Drawing.Point(998, 0)
        Me.P_r.Name = "P_r"
        Me.P_r.Size = New System.Drawing.Size(2, 698)
        Me.P_r.TabIndex = 48
        '
        'P_l
        '
        Me.P_l.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_l.Dock = System.Windows.Forms.DockStyle.Left
        Me.P_l.Location = New System.Drawing.Point(0, 0)
        Me.P_l.Name = "P_l"
        Me.P_l.Size = New System.Drawing.Size(2, 698)
        Me.P_l.TabIndex = 49
        '
        'P_u
        '
        Me.P_u.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_u.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_u.Location = New System.Drawing.Point(2, 0)
        Me.P_u.Name = "P_u"
        Me.P_u.Size = New System.Drawing.Size(996, 2)
        Me.P_u.TabIndex = 50
        '
        'P_TITLE
        '
        Me.P_TITLE.BackColor = System.Drawing.Color.White
        Me.P_TITLE.Controls.Add(Me.B_close)
        Me.P_TITLE.Controls.Add(Me.B_Minimize)
        Me.P_TITLE.Controls.Add(Me.L_apptitle)
        Me.P_TITLE.Controls.Add(Me.P_t)
        Me.P_TITLE.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_TITLE.Location = New System.Drawing.Point(2, 2)
        Me.P_TITLE.Name = "P_TITLE"
        Me.P_TITLE.Size = New System.Drawing.Size(996, 27)
        Me.P_TITLE.TabIndex = 51
        '
        'B_close
        '
        Me.B_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.B_close.BackColor = System.Drawing.Color.White
        Me.B_close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.B_close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.B_close.FlatAppearance.BorderSize = 0
        Me.B_close.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.B_close.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.B_close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_close.Image = CType(resources.GetObject("B_close.Image"), System.Drawing.Image)
        Me.B_close.Location = New System.Drawing.Point(946, 0)
        Me.B_close.MaximumSize = New System.Drawing.Size(52, 26)
        Me.B_close.MinimumSize = New System.Drawing.Size(52, 26)
        Me.B_close.Name = "B_close"
        Me.B_close.Size = New System.Drawing.Size(52, 26)
        Me.B_close.TabIndex = 10
        Me.B_close.UseVisualStyleBackColor = False
        '
        'B_Minimize
        '
        Me.B_Minimize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.B_Minimize.BackColor = System.Drawing.Color.White
        Me.B_Minimize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_Minimize.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.B_Minimize.FlatAppearance.BorderSize = 0
        Me.B_Minimize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGray
        Me.B_Minimize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.B_Minimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Minimize.Image = My.Resources.Resources.sortdown_16
        Me.B_Minimize.Location = New System.Drawing.Point(914, 0)
        Me.B_Minimize.Name = "B_Minimize"
        Me.B_Minimize.Size = New System.Drawing.Size(25, 26)
        Me.B_Minimize.TabIndex = 14
        Me.B_Minimize.UseVisualStyleBackColor = False
        '
        'L_apptitle
        '
        Me.L_apptitle.AutoSize = True
        Me.L_apptitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_apptitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.L_apptitle.Location = New System.Drawing.Point(10, 4)
        Me.L_apptitle.Name = "L_apptitle"
        Me.L_apptitle.Size = New System.Drawing.Size(131, 19)
        Me.L_apptitle.TabIndex = 2
        Me.L_apptitle.Text = "YandexDiskClient"
        '
        'P_t
        '
        Me.P_t.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_t.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P_t.Location = New System.Drawing.Point(0, 26)
        Me.P_t.Name = "P_t"
        Me.P_t.Size = New System.Drawing.Size(996, 1)
        Me.P_t.TabIndex = 12
        '
        'Panel_footer
        '
        Me.Panel_footer.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Panel_footer.Controls.Add(Me.ProgressIndicator1)
        Me.Panel_footer.Controls.Add(Me.P_f1)
        Me.Panel_footer.Controls.Add(Me.Panel1)
        Me.Panel_footer.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_footer.Location = New System.Drawing.Point(2, 657)
        Me.Panel_footer.Name = "Panel_footer"
        Me.Panel_footer.Size = New System.Drawing.Size(996, 41)
        Me.Panel_footer.TabIndex = 52
        '
        'ProgressIndicator1
        '
        Me.ProgressIndicator1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.ProgressIndicator1.CircleColor = System.Drawing.Color.White
        Me.ProgressIndicator1.Location = New System.Drawing.Point(962, 5)
        Me.ProgressIndicator1.Name = "ProgressIndicator1"
        Me.ProgressIndicator1.Percentage = 0.0!
        Me.ProgressIndicator1.Size = New System.Drawing.Size(31, 31)
        Me.ProgressIndicator1.TabIndex = 15
        Me.ProgressIndicator1.Text = "ProgressIndicator1"
        '
        'P_f1
        '
        Me.P_f1.Controls.Add(Me.L_FileCount)
        Me.P_f1.Controls.Add(Me.L_FoldersCount)
        Me.P_f1.Controls.Add(Me.PictureBox1)
        Me.P_f1.Controls.Add(Me.L_status)
        Me.P_f1.Dock = System.Windows.Forms.DockStyle.Left
        Me.P_f1.Location = New System.Drawing.Point(0, 1)
        Me.P_f1.Name = "P_f1"
        Me.P_f1.Size = New System.Drawing.Size(956, 40)
        Me.P_f1.TabIndex = 14
        '
        'L_FileCount
        '
        Me.L_FileCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_FileCount.ForeColor = System.Drawing.Color.White
        Me.L_FileCount.Image = My.Resources.Resources.fileW_16
        Me.L_FileCount.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L_FileCount.Location = New System.Drawing.Point(917, 21)
        Me.L_FileCount.Name = "L_FileCount"
        Me.L_FileCount.Size = New System.Drawing.Size(35, 16)
        Me.L_FileCount.TabIndex = 16
        Me.L_FileCount.Text = "00"
        Me.L_FileCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_FoldersCount
        '
        Me.L_FoldersCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_FoldersCount.ForeColor = System.Drawing.Color.White
        Me.L_FoldersCount.Image = My.Resources.Resources.folderW_16
        Me.L_FoldersCount.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.L_FoldersCount.Location = New System.Drawing.Point(917, 2)
        Me.L_FoldersCount.Name = "L_FoldersCount"
        Me.L_FoldersCount.Size = New System.Drawing.Size(35, 16)
        Me.L_FoldersCount.TabIndex = 15
        Me.L_FoldersCount.Text = "00"
        Me.L_FoldersCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(57, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'L_status
        '
        Me.L_status.AutoSize = True
        Me.L_status.ForeColor = System.Drawing.Color.White
        Me.L_status.Location = New System.Drawing.Point(60, 24)
        Me.L_status.Name = "L_status"
        Me.L_status.Size = New System.Drawing.Size(35, 13)
        Me.L_status.TabIndex = 11
        Me.L_status.Text = "idle..."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(996, 1)
        Me.Panel1.TabIndex = 13
        '
        'P_main
        '
        Me.P_main.BackColor = System.Drawing.Color.WhiteSmoke
        Me.P_main.Controls.Add(Me.P_browser)
        Me.P_main.Controls.Add(Me.P_menu)
        Me.P_main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P_main.Location = New System.Drawing.Point(2, 29)
        Me.P_main.Name = "P_main"
        Me.P_main.Size = New System.Drawing.Size(996, 628)
        Me.P_main.TabIndex = 53
        '
        'P_browser
        '
        Me.P_browser.BackColor = System.Drawing.Color.Silver
        Me.P_browser.Controls.Add(Me.P_MN)
        Me.P_browser.Controls.Add(Me.ToolStrip1)
        Me.P_browser.Controls.Add(Me.Panel2)
        Me.P_browser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P_browser.Location = New System.Drawing.Point(0, 54)
        Me.P_browser.Name = "P_browser"
        Me.P_browser.Size = New System.Drawing.Size(996, 574)
        Me.P_browser.TabIndex = 1
        '
        'P_MN
        '
        Me.P_MN.BackColor = System.Drawing.Color.White
        Me.P_MN.Controls.Add(Me.TreeListView1)
        Me.P_MN.Controls.Add(Me.P_Properties)
        Me.P_MN.Controls.Add(Me.ToolStrip_Checked)
        Me.P_MN.Controls.Add(Me.ProgressBar1)
        Me.P_MN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P_MN.Location = New System.Drawing.Point(0, 22)
        Me.P_MN.Name = "P_MN"
        Me.P_MN.Size = New System.Drawing.Size(996, 552)
        Me.P_MN.TabIndex = 1
        '
        'TreeListView1
        '
        Me.TreeListView1.AllowDefaultDragDrop = True
        Me.TreeListView1.AllowDrop = True
        Me.TreeListView1.BorderStyle = WinControls.ListView.Enums.BorderStyleType.None
        Me.TreeListView1.CheckBoxes = True
        Me.TreeListView1.CheckBoxSelection = System.Windows.Forms.ItemActivation.OneClick
        Me.TreeListView1.Columns.AddRange(New WinControls.ListView.ContainerColumnHeader() {Me.ContainerColumnHeader1, Me.ContainerColumnHeader3, Me.ContainerColumnHeader8, Me.ContainerColumnHeader5})
        Me.TreeListView1.ColumnSortColorEnabled = True
        Me.TreeListView1.DefaultImageIndex = -1
        Me.TreeListView1.DefaultSelectedImageIndex = -1
        Me.TreeListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeListView1.GridLineColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.TreeListView1.GridLines = WinControls.ListView.ContainerListView.GridLineSelections.Horizontal
        Me.TreeListView1.Location = New System.Drawing.Point(24, 0)
        Me.TreeListView1.MultiSelect = True
        Me.TreeListView1.Name = "TreeListView1"
        Me.TreeListView1.RowHeight = 24
        Me.TreeListView1.Size = New System.Drawing.Size(753, 548)
        Me.TreeListView1.TabIndex = 1
        Me.TreeListView1.TurnoffChildrenChecksIfParentChecked = False
        '
        'ContainerColumnHeader1
        '
        Me.ContainerColumnHeader1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ContainerColumnHeader1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.ContainerColumnHeader1.Text = "Name"
        Me.ContainerColumnHeader1.Width = 320
        '
        'ContainerColumnHeader3
        '
        Me.ContainerColumnHeader3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ContainerColumnHeader3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.ContainerColumnHeader3.Text = "Size"
        Me.ContainerColumnHeader3.Width = 75
        '
        'ContainerColumnHeader8
        '
        Me.ContainerColumnHeader8.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ContainerColumnHeader8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.ContainerColumnHeader8.Text = "Modified Date"
        Me.ContainerColumnHeader8.Width = 168
        '
        'ContainerColumnHeader5
        '
        Me.ContainerColumnHeader5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ContainerColumnHeader5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.ContainerColumnHeader5.Text = "Created Date"
        Me.ContainerColumnHeader5.Width = 168
        '
        'P_Properties
        '
        Me.P_Properties.Controls.Add(Me.GroupBoxWithTitle2)
        Me.P_Properties.Controls.Add(Me.GroupBoxWithTitle1)
        Me.P_Properties.Dock = System.Windows.Forms.DockStyle.Right
        Me.P_Properties.Enabled = False
        Me.P_Properties.Location = New System.Drawing.Point(777, 0)
        Me.P_Properties.Name = "P_Properties"
        Me.P_Properties.Size = New System.Drawing.Size(219, 548)
        Me.P_Properties.TabIndex = 6
        '
        'GroupBoxWithTitle2
        '
        Me.GroupBoxWithTitle2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxWithTitle2.Controls.Add(Me.CB_ShowPreview)
        Me.GroupBoxWithTitle2.Controls.Add(Me.PictureBox2)
        Me.GroupBoxWithTitle2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxWithTitle2.GroupboxBorderColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.GroupBoxWithTitle2.Location = New System.Drawing.Point(0, 316)
        Me.GroupBoxWithTitle2.MinimumSize = New System.Drawing.Size(136, 50)
        Me.GroupBoxWithTitle2.Name = "GroupBoxWithTitle2"
        Me.GroupBoxWithTitle2.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.GroupBoxWithTitle2.Size = New System.Drawing.Size(219, 232)
        Me.GroupBoxWithTitle2.TabIndex = 2
        Me.GroupBoxWithTitle2.TitleboxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GroupBoxWithTitle2.TitleboxBorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.GroupBoxWithTitle2.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.GroupBoxWithTitle2.TitleTextAlignment = System.Drawing.StringAlignment.Center
        Me.GroupBoxWithTitle2.TitleTextFont = New System.Drawing.Font("Tahoma", 9.0!)
        '
        'CB_ShowPreview
        '
        Me.CB_ShowPreview.BackColor = System.Drawing.Color.Transparent
        Me.CB_ShowPreview.Checked = False
        Me.CB_ShowPreview.CheckedBallColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_ShowPreview.CheckedColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.CB_ShowPreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CB_ShowPreview.Location = New System.Drawing.Point(90, 4)
        Me.CB_ShowPreview.Name = "CB_ShowPreview"
        Me.CB_ShowPreview.Size = New System.Drawing.Size(42, 18)
        Me.CB_ShowPreview.TabIndex = 1
        Me.CB_ShowPreview.Text = "FlatToggle1"
        Me.CB_ShowPreview.UnCheckedBallColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CB_ShowPreview.UnCheckedColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(252, Byte), Integer))
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox2.Image = My.Resources.Resources.image_128
        Me.PictureBox2.Location = New System.Drawing.Point(5, 28)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(209, 199)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'GroupBoxWithTitle1
        '
        Me.GroupBoxWithTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxWithTitle1.Controls.Add(Me.PropertyGridEx1)
        Me.GroupBoxWithTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxWithTitle1.GroupboxBorderColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.GroupBoxWithTitle1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBoxWithTitle1.MinimumSize = New System.Drawing.Size(136, 50)
        Me.GroupBoxWithTitle1.Name = "GroupBoxWithTitle1"
        Me.GroupBoxWithTitle1.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.GroupBoxWithTitle1.Size = New System.Drawing.Size(219, 316)
        Me.GroupBoxWithTitle1.TabIndex = 1
        Me.GroupBoxWithTitle1.Text = "Properties"
        Me.GroupBoxWithTitle1.TitleboxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GroupBoxWithTitle1.TitleboxBorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.GroupBoxWithTitle1.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.GroupBoxWithTitle1.TitleTextAlignment = System.Drawing.StringAlignment.Center
        Me.GroupBoxWithTitle1.TitleTextFont = New System.Drawing.Font("Tahoma", 9.0!)
        '
        'PropertyGridEx1
        '
        Me.PropertyGridEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertyGridEx1.HelpVisible = False
        Me.PropertyGridEx1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PropertyGridEx1.LineColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PropertyGridEx1.Location = New System.Drawing.Point(5, 28)
        Me.PropertyGridEx1.Name = "PropertyGridEx1"
        Me.PropertyGridEx1.Size = New System.Drawing.Size(209, 283)
        Me.PropertyGridEx1.TabIndex = 97
        Me.PropertyGridEx1.ToolbarVisible = False
        Me.PropertyGridEx1.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        '
        'ToolStrip_Checked
        '
        Me.ToolStrip_Checked.BackColor = System.Drawing.Color.White
        Me.ToolStrip_Checked.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip_Checked.Enabled = False
        Me.ToolStrip_Checked.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip_Checked.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.CopyAllCheckedItems, Me.ToolStripSeparator15, Me.MoveAllCheckedItems, Me.ToolStripSeparator16, Me.DeleteAllCheckedItems, Me.ToolStripSeparator1, Me.TSDDB_ExportTo, Me.ToolStripSeparator8, Me.ExportCheckedItemsToolStripMenuItem1})
        Me.ToolStrip_Checked.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_Checked.Name = "ToolStrip_Checked"
        Me.ToolStrip_Checked.Size = New System.Drawing.Size(24, 548)
        Me.ToolStrip_Checked.TabIndex = 39
        Me.ToolStrip_Checked.Text = "ToolStrip2"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(21, 6)
        '
        'CopyAllCheckedItems
        '
        Me.CopyAllCheckedItems.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyAllCheckedItems.Image = My.Resources.Resources.copy_161
        Me.CopyAllCheckedItems.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyAllCheckedItems.Name = "CopyAllCheckedItems"
        Me.CopyAllCheckedItems.Size = New System.Drawing.Size(21, 20)
        Me.CopyAllCheckedItems.Text = "Copy all checked items"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(21, 6)
        '
        'MoveAllCheckedItems
        '
        Me.MoveAllCheckedItems.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveAllCheckedItems.Image = My.Resources.Resources.cut_16
        Me.MoveAllCheckedItems.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MoveAllCheckedItems.Name = "MoveAllCheckedItems"
        Me.MoveAllCheckedItems.Size = New System.Drawing.Size(21, 20)
        Me.MoveAllCheckedItems.Text = "Move all checked items"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(21, 6)
        '
        'DeleteAllCheckedItems
        '
        Me.DeleteAllCheckedItems.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteAllCheckedItems.Image = My.Resources.Resources.deletcheckd_16
        Me.DeleteAllCheckedItems.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteAllCheckedItems.Name = "DeleteAllCheckedItems"
        Me.DeleteAllCheckedItems.Size = New System.Drawing.Size(21, 20)
        Me.DeleteAllCheckedItems.Text = "Delete all checked items"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(21, 6)
        '
        'TSDDB_ExportTo
        '
        Me.TSDDB_ExportTo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSDDB_ExportTo.Image = My.Resources.Resources.uploadtothecloud_16
        Me.TSDDB_ExportTo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSDDB_ExportTo.Name = "TSDDB_ExportTo"
        Me.TSDDB_ExportTo.ShowDropDownArrow = False
        Me.TSDDB_ExportTo.Size = New System.Drawing.Size(21, 20)
        Me.TSDDB_ExportTo.Text = "ExportTo"
        Me.TSDDB_ExportTo.ToolTipText = "Export To Cloud"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(21, 6)
        '
        'ExportCheckedItemsToolStripMenuItem1
        '
        Me.ExportCheckedItemsToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExportCheckedItemsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExcelToolStripMenuItem1, Me.TxtToolStripMenuItem1})
        Me.ExportCheckedItemsToolStripMenuItem1.Image = My.Resources.Resources.export_16
        Me.ExportCheckedItemsToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExportCheckedItemsToolStripMenuItem1.Name = "ExportCheckedItemsToolStripMenuItem1"
        Me.ExportCheckedItemsToolStripMenuItem1.ShowDropDownArrow = False
        Me.ExportCheckedItemsToolStripMenuItem1.Size = New System.Drawing.Size(21, 20)
        Me.ExportCheckedItemsToolStripMenuItem1.Text = "Export checked items"
        '
        'ExcelToolStripMenuItem1
        '
        Me.ExcelToolStripMenuItem1.BackColor = System.Drawing.Color.White
        Me.ExcelToolStripMenuItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.ExcelToolStripMenuItem1.Name = "ExcelToolStripMenuItem1"
        Me.ExcelToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.ExcelToolStripMenuItem1.Text = "Excel"
        '
        'TxtToolStripMenuItem1
        '
        Me.TxtToolStripMenuItem1.BackColor = System.Drawing.Color.White
        Me.TxtToolStripMenuItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.TxtToolStripMenuItem1.Name = "TxtToolStripMenuItem1"
        Me.TxtToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.TxtToolStripMenuItem1.Text = "Txt"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BGColor = "#508ef5"
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 548)
        Me.ProgressBar1.MaximumValue = 100
        Me.ProgressBar1.MinimumValue = 0
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(996, 4)
        Me.ProgressBar1.TabIndex = 2
        Me.ProgressBar1.Value = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.Enabled = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.B_UploadBasket, Me.B_LoadMore, Me.ToolStripSeparator5, Me.CrumbEX1, Me.B_ShowAsyncTasksStatus})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 1)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(996, 21)
        Me.ToolStrip1.TabIndex = 30
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 21)
        '
        'B_UploadBasket
        '
        Me.B_UploadBasket.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.B_UploadBasket.CheckOnClick = True
        Me.B_UploadBasket.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.B_UploadBasket.Image = My.Resources.Resources.basket_16
        Me.B_UploadBasket.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.B_UploadBasket.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.B_UploadBasket.Name = "B_UploadBasket"
        Me.B_UploadBasket.Size = New System.Drawing.Size(23, 18)
        Me.B_UploadBasket.Text = "Upload Basket"
        '
        'B_LoadMore
        '
        Me.B_LoadMore.Enabled = False
        Me.B_LoadMore.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.B_LoadMore.Image = My.Resources.Resources.pulldown_16
        Me.B_LoadMore.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.B_LoadMore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.B_LoadMore.Name = "B_LoadMore"
        Me.B_LoadMore.Size = New System.Drawing.Size(81, 18)
        Me.B_LoadMore.Text = "LoadMore"
        Me.B_LoadMore.ToolTipText = "Load More Results"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 21)
        '
        'CrumbEX1
        '
        Me.CrumbEX1.BackColor = System.Drawing.Color.White
        Me.CrumbEX1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.CrumbEX1.Name = "CrumbEX1"
        Me.CrumbEX1.Size = New System.Drawing.Size(800, 18)
        Me.CrumbEX1.Text = "ToolStripCrumbEX1"
        '
        'B_ShowAsyncTasksStatus
        '
        Me.B_ShowAsyncTasksStatus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.B_ShowAsyncTasksStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.B_ShowAsyncTasksStatus.Image = My.Resources.Resources.systemtask_16
        Me.B_ShowAsyncTasksStatus.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.B_ShowAsyncTasksStatus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.B_ShowAsyncTasksStatus.Name = "B_ShowAsyncTasksStatus"
        Me.B_ShowAsyncTasksStatus.Size = New System.Drawing.Size(23, 18)
        Me.B_ShowAsyncTasksStatus.Text = "Show Async Tasks Status"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(996, 1)
        Me.Panel2.TabIndex = 14
        '
        'P_menu
        '
        Me.P_menu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.P_menu.Controls.Add(Me.P_Up_Progress)
        Me.P_menu.Controls.Add(Me.P_Down_Progress)
        Me.P_menu.Controls.Add(Me.ToolStrip_MainMenu)
        Me.P_menu.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_menu.Location = New System.Drawing.Point(0, 0)
        Me.P_menu.Name = "P_menu"
        Me.P_menu.Size = New System.Drawing.Size(996, 54)
        Me.P_menu.TabIndex = 0
        '
        'P_Up_Progress
        '
        Me.P_Up_Progress.BackColor = System.Drawing.Color.White
        Me.P_Up_Progress.Controls.Add(Me.ISProgressPar_Upload)
        Me.P_Up_Progress.Controls.Add(Me.lbl_UploadStatus)
        Me.P_Up_Progress.Controls.Add(Me.B_cancelUpload)
        Me.P_Up_Progress.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_Up_Progress.Location = New System.Drawing.Point(0, 25)
        Me.P_Up_Progress.Name = "P_Up_Progress"
        Me.P_Up_Progress.Size = New System.Drawing.Size(996, 13)
        Me.P_Up_Progress.TabIndex = 5
        '
        'ISProgressPar_Upload
        '
        Me.ISProgressPar_Upload.BackColor = System.Drawing.Color.White
        Me.ISProgressPar_Upload.BorderColor = System.Drawing.Color.Silver
        Me.ISProgressPar_Upload.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ISProgressPar_Upload.ChangeAtPercent = 46
        Me.ISProgressPar_Upload.DarkPercentColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ISProgressPar_Upload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ISProgressPar_Upload.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.ISProgressPar_Upload.GlossOpacity = 90
        Me.ISProgressPar_Upload.GradientStyle = DeQmaTechThemeBase.ProgressBar.SegmentProgressBar.GradientOrientation.Angle135
        Me.ISProgressPar_Upload.LightPercentColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ISProgressPar_Upload.Location = New System.Drawing.Point(11, 0)
        Me.ISProgressPar_Upload.MaximumValue = 100.0R
        Me.ISProgressPar_Upload.MinimumValue = 0.0R
        Me.ISProgressPar_Upload.Name = "ISProgressPar_Upload"
        Me.ISProgressPar_Upload.Orientation = DeQmaTechThemeBase.ProgressBar.SegmentProgressBar.Direction.Horisontal
        Me.ISProgressPar_Upload.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ISProgressPar_Upload.SecondaryColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ISProgressPar_Upload.SegmentGap = 1
        Me.ISProgressPar_Upload.SegmentSize = 0
        Me.ISProgressPar_Upload.ShowGloss = True
        Me.ISProgressPar_Upload.ShowPercent = True
        Me.ISProgressPar_Upload.Size = New System.Drawing.Size(972, 13)
        Me.ISProgressPar_Upload.TabIndex = 4
        Me.ISProgressPar_Upload.Text = Nothing
        Me.ISProgressPar_Upload.TextAlign = DeQmaTechThemeBase.ProgressBar.SegmentProgressBar.Alignment.MiddleCenter
        Me.ISProgressPar_Upload.ToolTip = Nothing
        Me.ISProgressPar_Upload.Value = 0.0R
        '
        'lbl_UploadStatus
        '
        Me.lbl_UploadStatus.AutoSize = True
        Me.lbl_UploadStatus.BackColor = System.Drawing.Color.White
        Me.lbl_UploadStatus.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbl_UploadStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.lbl_UploadStatus.Location = New System.Drawing.Point(0, 0)
        Me.lbl_UploadStatus.Name = "lbl_UploadStatus"
        Me.lbl_UploadStatus.Size = New System.Drawing.Size(11, 13)
        Me.lbl_UploadStatus.TabIndex = 3
        Me.lbl_UploadStatus.Text = "-"
        '
        'B_cancelUpload
        '
        Me.B_cancelUpload.BackgroundImage = My.Resources.Resources.delete_13
        Me.B_cancelUpload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_cancelUpload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_cancelUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.B_cancelUpload.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.B_cancelUpload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_cancelUpload.Location = New System.Drawing.Point(983, 0)
        Me.B_cancelUpload.Name = "B_cancelUpload"
        Me.B_cancelUpload.Size = New System.Drawing.Size(13, 13)
        Me.B_cancelUpload.TabIndex = 5
        Me.B_cancelUpload.UseVisualStyleBackColor = True
        '
        'P_Down_Progress
        '
        Me.P_Down_Progress.BackColor = System.Drawing.Color.White
        Me.P_Down_Progress.Controls.Add(Me.ISProgressPar_Download)
        Me.P_Down_Progress.Controls.Add(Me.lbl_DownloadStatus)
        Me.P_Down_Progress.Controls.Add(Me.B_cancelDownlod)
        Me.P_Down_Progress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P_Down_Progress.Location = New System.Drawing.Point(0, 41)
        Me.P_Down_Progress.Name = "P_Down_Progress"
        Me.P_Down_Progress.Size = New System.Drawing.Size(996, 13)
        Me.P_Down_Progress.TabIndex = 4
        '
        'ISProgressPar_Download
        '
        Me.ISProgressPar_Download.BackColor = System.Drawing.Color.White
        Me.ISProgressPar_Download.BorderColor = System.Drawing.Color.Silver
        Me.ISProgressPar_Download.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ISProgressPar_Download.ChangeAtPercent = 46
        Me.ISProgressPar_Download.DarkPercentColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ISProgressPar_Download.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ISProgressPar_Download.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.ISProgressPar_Download.GlossOpacity = 90
        Me.ISProgressPar_Download.GradientStyle = DeQmaTechThemeBase.ProgressBar.SegmentProgressBar.GradientOrientation.Angle135
        Me.ISProgressPar_Download.LightPercentColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ISProgressPar_Download.Location = New System.Drawing.Point(11, 0)
        Me.ISProgressPar_Download.MaximumValue = 100.0R
        Me.ISProgressPar_Download.MinimumValue = 0.0R
        Me.ISProgressPar_Download.Name = "ISProgressPar_Download"
        Me.ISProgressPar_Download.Orientation = DeQmaTechThemeBase.ProgressBar.SegmentProgressBar.Direction.Horisontal
        Me.ISProgressPar_Download.PrimaryColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ISProgressPar_Download.SecondaryColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ISProgressPar_Download.SegmentGap = 1
        Me.ISProgressPar_Download.SegmentSize = 0
        Me.ISProgressPar_Download.ShowGloss = True
        Me.ISProgressPar_Download.ShowPercent = True
        Me.ISProgressPar_Download.Size = New System.Drawing.Size(972, 13)
        Me.ISProgressPar_Download.TabIndex = 4
        Me.ISProgressPar_Download.Text = Nothing
        Me.ISProgressPar_Download.TextAlign = DeQmaTechThemeBase.ProgressBar.SegmentProgressBar.Alignment.MiddleCenter
        Me.ISProgressPar_Download.ToolTip = Nothing
        Me.ISProgressPar_Download.Value = 0.0R
        '
        'lbl_DownloadStatus
        '
        Me.lbl_DownloadStatus.AutoSize = True
        Me.lbl_DownloadStatus.BackColor = System.Drawing.Color.White
        Me.lbl_DownloadStatus.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbl_DownloadStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.lbl_DownloadStatus.Location = New System.Drawing.Point(0, 0)
        Me.lbl_DownloadStatus.Name = "lbl_DownloadStatus"
        Me.lbl_DownloadStatus.Size = New System.Drawing.Size(11, 13)
        Me.lbl_DownloadStatus.TabIndex = 3
        Me.lbl_DownloadStatus.Text = "-"
        '
        'B_cancelDownlod
        '
        Me.B_cancelDownlod.BackgroundImage = My.Resources.Resources.delete_13
        Me.B_cancelDownlod.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_cancelDownlod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_cancelDownlod.Dock = System.Windows.Forms.DockStyle.Right
        Me.B_cancelDownlod.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.B_cancelDownlod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_cancelDownlod.Location = New System.Drawing.Point(983, 0)
        Me.B_cancelDownlod.Name = "B_cancelDownlod"
        Me.B_cancelDownlod.Size = New System.Drawing.Size(13, 13)
        Me.B_cancelDownlod.TabIndex = 5
        Me.B_cancelDownlod.UseVisualStyleBackColor = True
        '
        'ToolStrip_MainMenu
        '
        Me.ToolStrip_MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.B_login, Me.ToolStripSeparator6, Me.TSB_refresh, Me.ToolStripSeparator14, Me.TSB_tasks, Me.ToolStripSeparator2, Me.TSB_Opations, Me.ToolStripSeparator13, Me.TSB_Log, Me.L_UsageResult, Me.ToolStripSeparator11, Me.B_About})
        Me.ToolStrip_MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip_MainMenu.Name = "ToolStrip_MainMenu"
        Me.ToolStrip_MainMenu.Size = New System.Drawing.Size(996, 25)
        Me.ToolStrip_MainMenu.TabIndex = 0
        Me.ToolStrip_MainMenu.Text = "ToolStrip1"
        '
        'B_login
        '
        Me.B_login.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.B_login.Image = My.Resources.Resources.enter_16
        Me.B_login.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.B_login.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.B_login.Name = "B_login"
        Me.B_login.Size = New System.Drawing.Size(57, 22)
        Me.B_login.Text = "Login"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'TSB_refresh
        '
        Me.TSB_refresh.Enabled = False
        Me.TSB_refresh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.TSB_refresh.Image = My.Resources.Resources.synchronize_16
        Me.TSB_refresh.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_refresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_refresh.Name = "TSB_refresh"
        Me.TSB_refresh.Size = New System.Drawing.Size(66, 22)
        Me.TSB_refresh.Text = "Refresh"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'TSB_tasks
        '
        Me.TSB_tasks.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSB_tasks.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MB_GetAccountSharedLinks, Me.MB_SharedFolderExplorer, Me.RecentlyUploadedFilesToolStripMenuItem})
        Me.TSB_tasks.Enabled = False
        Me.TSB_tasks.Image = My.Resources.Resources.todo_16
        Me.TSB_tasks.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_tasks.Name = "TSB_tasks"
        Me.TSB_tasks.Size = New System.Drawing.Size(29, 22)
        Me.TSB_tasks.Text = "Tasks"
        '
        'MB_GetAccountSharedLinks
        '
        Me.MB_GetAccountSharedLinks.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_GetAccountSharedLinks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_GetAccountSharedLinks.Name = "MB_GetAccountSharedLinks"
        Me.MB_GetAccountSharedLinks.Size = New System.Drawing.Size(203, 22)
        Me.MB_GetAccountSharedLinks.Text = "Get account shared links"
        '
        'MB_SharedFolderExplorer
        '
        Me.MB_SharedFolderExplorer.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_SharedFolderExplorer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_SharedFolderExplorer.Name = "MB_SharedFolderExplorer"
        Me.MB_SharedFolderExplorer.Size = New System.Drawing.Size(203, 22)
        Me.MB_SharedFolderExplorer.Text = "Shared folder explorer"
        '
        'RecentlyUploadedFilesToolStripMenuItem
        '
        Me.RecentlyUploadedFilesToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.RecentlyUploadedFilesToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.RecentlyUploadedFilesToolStripMenuItem.Name = "RecentlyUploadedFilesToolStripMenuItem"
        Me.RecentlyUploadedFilesToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.RecentlyUploadedFilesToolStripMenuItem.Text = "Recently uploaded files"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TSB_Opations
        '
        Me.TSB_Opations.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TSB_Opations.Image = My.Resources.Resources.Opations16
        Me.TSB_Opations.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB_Opations.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_Opations.Name = "TSB_Opations"
        Me.TSB_Opations.Size = New System.Drawing.Size(88, 22)
        Me.TSB_Opations.Text = "Preferences"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'TSB_Log
        '
        Me.TSB_Log.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TSB_Log.Image = My.Resources.Resources.log_16
        Me.TSB_Log.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_Log.Name = "TSB_Log"
        Me.TSB_Log.Size = New System.Drawing.Size(47, 22)
        Me.TSB_Log.Text = "Log"
        '
        'L_UsageResult
        '
        Me.L_UsageResult.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.L_UsageResult.Enabled = False
        Me.L_UsageResult.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.L_UsageResult.Image = My.Resources.Resources.log_login_16
        Me.L_UsageResult.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.L_UsageResult.Name = "L_UsageResult"
        Me.L_UsageResult.Size = New System.Drawing.Size(32, 22)
        Me.L_UsageResult.Text = "-"
        Me.L_UsageResult.ToolTipText = "User Info"
        '
        'MB_Share
        '
        Me.MB_Share.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_Share.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_Share.Name = "MB_Share"
        Me.MB_Share.Size = New System.Drawing.Size(193, 22)
        Me.MB_Share.Text = "Share"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.EdgeRound = True
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TheSelectedNodeNameToolStripMenuItem, Me.MB_CheckChildNodes, Me.MB_Refresh, Me.MB_Download, Me.UploadToolStripMenuItem, Me.ToolStripSeparator7, Me.SendToToolStripMenuItem, Me.ToolStripSeparator3, Me.MB_CreateNewFolder, Me.MB_Rename, Me.MB_Copy, Me.MB_Move, Me.MB_Delete, Me.ToolStripSeparator9, Me.MB_SharePublic, Me.MB_UnShare})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.ShowImageMargin = False
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(202, 308)
        Me.ContextMenuStrip2.ThinklessColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.ContextMenuStrip2.TrackingColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(161, Byte), Integer))
        '
        'TheSelectedNodeNameToolStripMenuItem
        '
        Me.TheSelectedNodeNameToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.TheSelectedNodeNameToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.TheSelectedNodeNameToolStripMenuItem.Name = "TheSelectedNodeNameToolStripMenuItem"
        Me.TheSelectedNodeNameToolStripMenuItem.ShowShortcutKeys = False
        Me.TheSelectedNodeNameToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.TheSelectedNodeNameToolStripMenuItem.Text = "TheSelectedNodeNam"
        '
        'MB_CheckChildNodes
        '
        Me.MB_CheckChildNodes.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_CheckChildNodes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_CheckChildNodes.Name = "MB_CheckChildNodes"
        Me.MB_CheckChildNodes.Size = New System.Drawing.Size(201, 22)
        Me.MB_CheckChildNodes.Text = "Check/Uncheck Child Nodes"
        '
        'MB_Refresh
        '
        Me.MB_Refresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_Refresh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_Refresh.Name = "MB_Refresh"
        Me.MB_Refresh.Size = New System.Drawing.Size(201, 22)
        Me.MB_Refresh.Text = "Refresh"
        '
        'MB_Download
        '
        Me.MB_Download.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_Download.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_Download.Name = "MB_Download"
        Me.MB_Download.Size = New System.Drawing.Size(201, 22)
        Me.MB_Download.Text = "Download"
        '
        'UploadToolStripMenuItem
        '
        Me.UploadToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.UploadToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MB_UploadFolder, Me.MB_UploadFile, Me.MB_UploadCompressedFile, Me.MB_UploadUrl})
        Me.UploadToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.UploadToolStripMenuItem.Name = "UploadToolStripMenuItem"
        Me.UploadToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.UploadToolStripMenuItem.Text = "Upload"
        '
        'MB_UploadFolder
        '
        Me.MB_UploadFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_UploadFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_UploadFolder.Name = "MB_UploadFolder"
        Me.MB_UploadFolder.Size = New System.Drawing.Size(202, 22)
        Me.MB_UploadFolder.Text = "Upload Folder"
        '
        'MB_UploadFile
        '
        Me.MB_UploadFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_UploadFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_UploadFile.Name = "MB_UploadFile"
        Me.MB_UploadFile.Size = New System.Drawing.Size(202, 22)
        Me.MB_UploadFile.Text = "Upload File"
        '
        'MB_UploadCompressedFile
        '
        Me.MB_UploadCompressedFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_UploadCompressedFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_UploadCompressedFile.Name = "MB_UploadCompressedFile"
        Me.MB_UploadCompressedFile.Size = New System.Drawing.Size(202, 22)
        Me.MB_UploadCompressedFile.Text = "Upload Compressed File"
        '
        'MB_UploadUrl
        '
        Me.MB_UploadUrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_UploadUrl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_UploadUrl.Name = "MB_UploadUrl"
        Me.MB_UploadUrl.Size = New System.Drawing.Size(202, 22)
        Me.MB_UploadUrl.Text = "Upload Url"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(198, 6)
        '
        'SendToToolStripMenuItem
        '
        Me.SendToToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.SendToToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MB_Dropbox, Me.MB_PCloud, Me.MB_Fembed, Me.B_SendToDailymotion, Me.B_SendToIDM})
        Me.SendToToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.SendToToolStripMenuItem.Name = "SendToToolStripMenuItem"
        Me.SendToToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.SendToToolStripMenuItem.Text = "Send to.."
        '
        'MB_Dropbox
        '
        Me.MB_Dropbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_Dropbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_Dropbox.Name = "MB_Dropbox"
        Me.MB_Dropbox.Size = New System.Drawing.Size(139, 22)
        Me.MB_Dropbox.Text = "Dropbox"
        '
        'MB_PCloud
        '
        Me.MB_PCloud.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_PCloud.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_PCloud.Name = "MB_PCloud"
        Me.MB_PCloud.Size = New System.Drawing.Size(139, 22)
        Me.MB_PCloud.Text = "pCloud"
        '
        'MB_Fembed
        '
        Me.MB_Fembed.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_Fembed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_Fembed.Name = "MB_Fembed"
        Me.MB_Fembed.Size = New System.Drawing.Size(139, 22)
        Me.MB_Fembed.Text = "Fembed"
        '
        'B_SendToDailymotion
        '
        Me.B_SendToDailymotion.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.B_SendToDailymotion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.B_SendToDailymotion.Name = "B_SendToDailymotion"
        Me.B_SendToDailymotion.Size = New System.Drawing.Size(139, 22)
        Me.B_SendToDailymotion.Text = "Dailymotion"
        '
        'B_SendToIDM
        '
        Me.B_SendToIDM.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.B_SendToIDM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.B_SendToIDM.Name = "B_SendToIDM"
        Me.B_SendToIDM.Size = New System.Drawing.Size(139, 22)
        Me.B_SendToIDM.Text = "IDM"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(198, 6)
        '
        'MB_CreateNewFolder
        '
        Me.MB_CreateNewFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_CreateNewFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_CreateNewFolder.Name = "MB_CreateNewFolder"
        Me.MB_CreateNewFolder.Size = New System.Drawing.Size(201, 22)
        Me.MB_CreateNewFolder.Text = "Create new folder"
        '
        'MB_Rename
        '
        Me.MB_Rename.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_Rename.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_Rename.Name = "MB_Rename"
        Me.MB_Rename.Size = New System.Drawing.Size(201, 22)
        Me.MB_Rename.Text = "Rename"
        '
        'MB_Copy
        '
        Me.MB_Copy.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_Copy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_Copy.Name = "MB_Copy"
        Me.MB_Copy.Size = New System.Drawing.Size(201, 22)
        Me.MB_Copy.Text = "Copy"
        '
        'MB_Move
        '
        Me.MB_Move.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_Move.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_Move.Name = "MB_Move"
        Me.MB_Move.Size = New System.Drawing.Size(201, 22)
        Me.MB_Move.Text = "Move"
        '
        'MB_Delete
        '
        Me.MB_Delete.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_Delete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_Delete.Name = "MB_Delete"
        Me.MB_Delete.Size = New System.Drawing.Size(201, 22)
        Me.MB_Delete.Text = "Delete"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(198, 6)
        '
        'MB_SharePublic
        '
        Me.MB_SharePublic.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_SharePublic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_SharePublic.Name = "MB_SharePublic"
        Me.MB_SharePublic.Size = New System.Drawing.Size(201, 22)
        Me.MB_SharePublic.Text = "Share"
        '
        'MB_UnShare
        '
        Me.MB_UnShare.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.MB_UnShare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.MB_UnShare.Name = "MB_UnShare"
        Me.MB_UnShare.Size = New System.Drawing.Size(201, 22)
        Me.MB_UnShare.Text = "UnShare"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'B_About
        '
        Me.B_About.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.B_About.Image = My.Resources.Resources.help_16
        Me.B_About.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.B_About.Name = "B_About"
        Me.B_About.Size = New System.Drawing.Size(60, 22)
        Me.B_About.Text = "About"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.P_main)
        Me.Controls.Add(Me.Panel_footer)
        Me.Controls.Add(Me.P_TITLE)
        Me.Controls.Add(Me.P_u)
        Me.Controls.Add(Me.P_l)
        Me.Controls.Add(Me.P_r)
        Me.Controls.Add(Me.P_d)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "YandexDiskClient"
        Me.P_TITLE.ResumeLayout(False)
        Me.P_TITLE.PerformLayout()
        Me.Panel_footer.ResumeLayout(False)
        Me.P_f1.ResumeLayout(False)
        Me.P_f1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_main.ResumeLayout(False)
        Me.P_browser.ResumeLayout(False)
        Me.P_MN.ResumeLayout(False)
        Me.P_MN.PerformLayout()
        Me.P_Properties.ResumeLayout(False)
        Me.GroupBoxWithTitle2.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxWithTitle1.ResumeLayout(False)
        Me.ToolStrip_Checked.ResumeLayout(False)
        Me.ToolStrip_Checked.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.P_menu.ResumeLayout(False)
        Me.P_menu.PerformLayout()
        Me.P_Up_Progress.ResumeLayout(False)
        Me.P_Up_Progress.PerformLayout()
        Me.P_Down_Progress.ResumeLayout(False)
        Me.P_Down_Progress.PerformLayout()
        Me.ToolStrip_MainMenu.ResumeLayout(False)
        Me.ToolStrip_MainMenu.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
