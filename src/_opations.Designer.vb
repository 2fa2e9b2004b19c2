<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _opations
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_opations))
        Me.P_TITLE = New System.Windows.Forms.Panel()
        Me.CloseBtn1 = New YandexDiskClient.CloseBtn()
        Me.L_apptitle = New System.Windows.Forms.Label()
        Me.P_t = New System.Windows.Forms.Panel()
        Me.P_d = New System.Windows.Forms.Panel()
        Me.P_u = New System.Windows.Forms.Panel()
        Me.P_r = New System.Windows.Forms.Panel()
        Me.P_l = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.RoundedGroupBox1 = New YandexDiskClient.RoundedGroupBox()
        Me.T_IDMoutput = New YandexDiskClient.TextboxButton()
        Me.T_DownloadingUploadingTimeout = New YandexDiskClient.GoogleMDTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_UploadingFilesByDragDrop = New YandexDiskClient.NordCheckBox()
        Me.GroupBoxWithTitle2 = New YandexDiskClient.GroupBoxWithTitle()
        Me.LThumbnailOpacityVal = New System.Windows.Forms.Label()
        Me.Tbr_ThumbnailOpacity = New YandexDiskClient.ColoredTrackbar()
        Me.CBx_thumbnail = New YandexDiskClient.NordCheckBox()
        Me.GroupBoxWithTitle1 = New YandexDiskClient.GroupBoxWithTitle()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Num_LimitResults = New YandexDiskClient.FlatTrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_fontsNam = New YandexDiskClient.NordComboBox()
        Me.CB_fontsSze = New YandexDiskClient.NordComboBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Proxy11 = New YandexDiskClient.proxy1()
        Me.P_TITLE.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.RoundedGroupBox1.SuspendLayout()
        Me.GroupBoxWithTitle2.SuspendLayout()
        Me.GroupBoxWithTitle1.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_TITLE
        '
        Me.P_TITLE.BackColor = System.Drawing.Color.White
        Me.P_TITLE.Controls.Add(Me.CloseBtn1)
        Me.P_TITLE.Controls.Add(Me.L_apptitle)
        Me.P_TITLE.Controls.Add(Me.P_t)
        Me.P_TITLE.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_TITLE.Location = New System.Drawing.Point(2, 2)
        Me.P_TITLE.Name = "P_TITLE"
        Me.P_TITLE.Size = New System.Drawing.Size(373, 27)
        Me.P_TITLE.TabIndex = 75
        '
        'CloseBtn1
        '
        Me.CloseBtn1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.CloseBtn1.BackColor = System.Drawing.Color.White
        Me.CloseBtn1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CloseBtn1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CloseBtn1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseBtn1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215,Byte),Integer), CType(CType(231,Byte),Integer), CType(CType(253,Byte),Integer))
        Me.CloseBtn1.FlatAppearance.BorderSize = 0
        Me.CloseBtn1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(207,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(15,Byte),Integer))
        Me.CloseBtn1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(231,Byte),Integer), CType(CType(76,Byte),Integer), CType(CType(60,Byte),Integer))
        Me.CloseBtn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseBtn1.Image = CType(resources.GetObject("CloseBtn1.Image"),System.Drawing.Image)
        Me.CloseBtn1.Location = New System.Drawing.Point(323, 0)
        Me.CloseBtn1.MaximumSize = New System.Drawing.Size(52, 26)
        Me.CloseBtn1.MinimumSize = New System.Drawing.Size(52, 26)
        Me.CloseBtn1.Name = "CloseBtn1"
        Me.CloseBtn1.Size = New System.Drawing.Size(52, 26)
        Me.CloseBtn1.TabIndex = 10
        Me.CloseBtn1.UseVisualStyleBackColor = False
        '
        'L_apptitle
        '
        Me.L_apptitle.AutoSize = True
        Me.L_apptitle.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.L_apptitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33,Byte),Integer), CType(CType(150,Byte),Integer), CType(CType(243,Byte),Integer))
        Me.L_apptitle.Location = New System.Drawing.Point(10, 4)
        Me.L_apptitle.Name = "L_apptitle"
        Me.L_apptitle.Size = New System.Drawing.Size(90, 19)
        Me.L_apptitle.TabIndex = 2
        Me.L_apptitle.Text = "Preferences"
        '
        'P_t
        '
        Me.P_t.BackColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.P_t.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P_t.Location = New System.Drawing.Point(0, 26)
        Me.P_t.Name = "P_t"
        Me.P_t.Size = New System.Drawing.Size(373, 1)
        Me.P_t.TabIndex = 12
        '
        'P_d
        '
        Me.P_d.BackColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.P_d.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P_d.Location = New System.Drawing.Point(2, 518)
        Me.P_d.Name = "P_d"
        Me.P_d.Size = New System.Drawing.Size(373, 2)
        Me.P_d.TabIndex = 74
        '
        'P_u
        '
        Me.P_u.BackColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.P_u.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_u.Location = New System.Drawing.Point(2, 0)
        Me.P_u.Name = "P_u"
        Me.P_u.Size = New System.Drawing.Size(373, 2)
        Me.P_u.TabIndex = 73
        '
        'P_r
        '
        Me.P_r.BackColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.P_r.Dock = System.Windows.Forms.DockStyle.Right
        Me.P_r.Location = New System.Drawing.Point(375, 0)
        Me.P_r.Name = "P_r"
        Me.P_r.Size = New System.Drawing.Size(2, 520)
        Me.P_r.TabIndex = 72
        '
        'P_l
        '
        Me.P_l.BackColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.P_l.Dock = System.Windows.Forms.DockStyle.Left
        Me.P_l.Location = New System.Drawing.Point(0, 0)
        Me.P_l.Name = "P_l"
        Me.P_l.Size = New System.Drawing.Size(2, 520)
        Me.P_l.TabIndex = 71
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(2, 29)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(373, 489)
        Me.TabControl1.TabIndex = 76
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.RoundedGroupBox1)
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(365, 459)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        '
        'RoundedGroupBox1
        '
        Me.RoundedGroupBox1.BackgroundColor = System.Drawing.Color.White
        Me.RoundedGroupBox1.BackgroundColorGradient = System.Drawing.Color.White
        Me.RoundedGroupBox1.BackgroundGradientMode = YandexDiskClient.RoundedGroupBox.GroupBoxGradientMode.Vertical
        Me.RoundedGroupBox1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.RoundedGroupBox1.BorderWidth = 1!
        Me.RoundedGroupBox1.Caption = ""
        Me.RoundedGroupBox1.CaptionBackColor = System.Drawing.Color.FromArgb(CType(CType(194,Byte),Integer), CType(CType(217,Byte),Integer), CType(CType(240,Byte),Integer))
        Me.RoundedGroupBox1.CaptionHeight = 25
        Me.RoundedGroupBox1.CaptionPadding = New System.Windows.Forms.Padding(20)
        Me.RoundedGroupBox1.CaptionVisible = False
        Me.RoundedGroupBox1.Controls.Add(Me.Proxy11)
        Me.RoundedGroupBox1.Controls.Add(Me.T_IDMoutput)
        Me.RoundedGroupBox1.Controls.Add(Me.T_DownloadingUploadingTimeout)
        Me.RoundedGroupBox1.Controls.Add(Me.Label2)
        Me.RoundedGroupBox1.Controls.Add(Me.CB_UploadingFilesByDragDrop)
        Me.RoundedGroupBox1.Controls.Add(Me.GroupBoxWithTitle2)
        Me.RoundedGroupBox1.Controls.Add(Me.GroupBoxWithTitle1)
        Me.RoundedGroupBox1.CornerRadius = 5
        Me.RoundedGroupBox1.Corners = YandexDiskClient.RoundedGroupBox.GroupBoxCorners.All
        Me.RoundedGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RoundedGroupBox1.DropShadowThickness = 3
        Me.RoundedGroupBox1.DropShadowVisible = False
        Me.RoundedGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.RoundedGroupBox1.MinimumSize = New System.Drawing.Size(10, 10)
        Me.RoundedGroupBox1.Name = "RoundedGroupBox1"
        Me.RoundedGroupBox1.Size = New System.Drawing.Size(359, 453)
        Me.RoundedGroupBox1.TabIndex = 1
        Me.RoundedGroupBox1.TabStop = false
        Me.RoundedGroupBox1.Text = "RoundedGroupBox1"
        '
        'T_IDMoutput
        '
        Me.T_IDMoutput.AutoCompleteCustomSource = Nothing
        Me.T_IDMoutput.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.T_IDMoutput.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.T_IDMoutput.ButtonBorderColor = System.Drawing.Color.Green
        Me.T_IDMoutput.ButtonBorderSize = 0
        Me.T_IDMoutput.ButtonMouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(99,Byte),Integer), CType(CType(221,Byte),Integer), CType(CType(161,Byte),Integer))
        Me.T_IDMoutput.ButtonMouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(237,Byte),Integer), CType(CType(251,Byte),Integer), CType(CType(244,Byte),Integer))
        Me.T_IDMoutput.ButtonVisible = true
        Me.T_IDMoutput.FilledButtonImage = Global.YandexDiskClient.My.Resources.Resources.folder16
        Me.T_IDMoutput.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.T_IDMoutput.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(97,Byte),Integer), CType(CType(213,Byte),Integer))
        Me.T_IDMoutput.HoverButtonImage = Global.YandexDiskClient.My.Resources.Resources.folder16
        Me.T_IDMoutput.Location = New System.Drawing.Point(8, 273)
        Me.T_IDMoutput.MaxLength = 32767
        Me.T_IDMoutput.MultiLine = false
        Me.T_IDMoutput.Name = "T_IDMoutput"
        Me.T_IDMoutput.ReadOnly = false
        Me.T_IDMoutput.Size = New System.Drawing.Size(343, 25)
        Me.T_IDMoutput.TabIndex = 15
        Me.T_IDMoutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.T_IDMoutput.ToolTipButton = "Set Directory"
        Me.T_IDMoutput.ToolTipTextbox = ""
        Me.T_IDMoutput.UnFilledButtonImage = Global.YandexDiskClient.My.Resources.Resources.folder16
        Me.T_IDMoutput.UseSystemPasswordChar = false
        Me.T_IDMoutput.WaterMarkColor = System.Drawing.Color.Gray
        Me.T_IDMoutput.WaterMarkText = "Internet Download Manager Output Directory..."
        '
        'T_DownloadingUploadingTimeout
        '
        Me.T_DownloadingUploadingTimeout.FocusedColor = "#508ef5"
        Me.T_DownloadingUploadingTimeout.FontColor = "#999999"
        Me.T_DownloadingUploadingTimeout.IsEnabled = true
        Me.T_DownloadingUploadingTimeout.Location = New System.Drawing.Point(236, 235)
        Me.T_DownloadingUploadingTimeout.MaxLength = 32767
        Me.T_DownloadingUploadingTimeout.Multiline = false
        Me.T_DownloadingUploadingTimeout.Name = "T_DownloadingUploadingTimeout"
        Me.T_DownloadingUploadingTimeout.ReadOnly = false
        Me.T_DownloadingUploadingTimeout.Size = New System.Drawing.Size(40, 24)
        Me.T_DownloadingUploadingTimeout.TabIndex = 14
        Me.T_DownloadingUploadingTimeout.TextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        Me.T_DownloadingUploadingTimeout.UseSystemPasswordChar = false
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(23, 243)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(212, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Downloading/Uploading Timeout (minutes):"
        '
        'CB_UploadingFilesByDragDrop
        '
        Me.CB_UploadingFilesByDragDrop.BackColor = System.Drawing.Color.Transparent
        Me.CB_UploadingFilesByDragDrop.BorderColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.CB_UploadingFilesByDragDrop.CheckColor = System.Drawing.Color.FromArgb(CType(CType(21,Byte),Integer), CType(CType(205,Byte),Integer), CType(CType(114,Byte),Integer))
        Me.CB_UploadingFilesByDragDrop.Checked = false
        Me.CB_UploadingFilesByDragDrop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CB_UploadingFilesByDragDrop.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.CB_UploadingFilesByDragDrop.ForeColor = System.Drawing.Color.Gray
        Me.CB_UploadingFilesByDragDrop.Location = New System.Drawing.Point(21, 206)
        Me.CB_UploadingFilesByDragDrop.Name = "CB_UploadingFilesByDragDrop"
        Me.CB_UploadingFilesByDragDrop.Size = New System.Drawing.Size(202, 18)
        Me.CB_UploadingFilesByDragDrop.TabIndex = 9
        Me.CB_UploadingFilesByDragDrop.Text = "Allow uploading files by DragDrop"
        '
        'GroupBoxWithTitle2
        '
        Me.GroupBoxWithTitle2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxWithTitle2.Controls.Add(Me.LThumbnailOpacityVal)
        Me.GroupBoxWithTitle2.Controls.Add(Me.Tbr_ThumbnailOpacity)
        Me.GroupBoxWithTitle2.Controls.Add(Me.CBx_thumbnail)
        Me.GroupBoxWithTitle2.GroupboxBorderColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.GroupBoxWithTitle2.Location = New System.Drawing.Point(8, 129)
        Me.GroupBoxWithTitle2.MinimumSize = New System.Drawing.Size(136, 50)
        Me.GroupBoxWithTitle2.Name = "GroupBoxWithTitle2"
        Me.GroupBoxWithTitle2.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.GroupBoxWithTitle2.Size = New System.Drawing.Size(343, 59)
        Me.GroupBoxWithTitle2.TabIndex = 8
        Me.GroupBoxWithTitle2.Text = "Thumbnail"
        Me.GroupBoxWithTitle2.TitleboxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(248,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(254,Byte),Integer))
        Me.GroupBoxWithTitle2.TitleboxBorderColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(216,Byte),Integer), CType(CType(252,Byte),Integer))
        Me.GroupBoxWithTitle2.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.GroupBoxWithTitle2.TitleTextAlignment = System.Drawing.StringAlignment.Center
        Me.GroupBoxWithTitle2.TitleTextFont = New System.Drawing.Font("Tahoma", 9!)
        '
        'LThumbnailOpacityVal
        '
        Me.LThumbnailOpacityVal.AutoSize = True
        Me.LThumbnailOpacityVal.ForeColor = System.Drawing.Color.Gray
        Me.LThumbnailOpacityVal.Location = New System.Drawing.Point(317, 31)
        Me.LThumbnailOpacityVal.Name = "LThumbnailOpacityVal"
        Me.LThumbnailOpacityVal.Size = New System.Drawing.Size(13, 13)
        Me.LThumbnailOpacityVal.TabIndex = 9
        Me.LThumbnailOpacityVal.Text = "3"
        '
        'Tbr_ThumbnailOpacity
        '
        Me.Tbr_ThumbnailOpacity.BackColor = System.Drawing.Color.Transparent
        Me.Tbr_ThumbnailOpacity.BarInnerColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(216,Byte),Integer), CType(CType(252,Byte),Integer))
        Me.Tbr_ThumbnailOpacity.BarOuterColor = System.Drawing.Color.FromArgb(CType(CType(215,Byte),Integer), CType(CType(231,Byte),Integer), CType(CType(253,Byte),Integer))
        Me.Tbr_ThumbnailOpacity.BarPenColor = System.Drawing.Color.FromArgb(CType(CType(234,Byte),Integer), CType(CType(242,Byte),Integer), CType(CType(254,Byte),Integer))
        Me.Tbr_ThumbnailOpacity.BorderRoundRectSize = New System.Drawing.Size(8, 8)
        Me.Tbr_ThumbnailOpacity.ElapsedInnerColor = System.Drawing.Color.FromArgb(CType(CType(99,Byte),Integer), CType(CType(221,Byte),Integer), CType(CType(161,Byte),Integer))
        Me.Tbr_ThumbnailOpacity.ElapsedOuterColor = System.Drawing.Color.FromArgb(CType(CType(21,Byte),Integer), CType(CType(205,Byte),Integer), CType(CType(114,Byte),Integer))
        Me.Tbr_ThumbnailOpacity.LargeChange = CType(5,UInteger)
        Me.Tbr_ThumbnailOpacity.Location = New System.Drawing.Point(163, 33)
        Me.Tbr_ThumbnailOpacity.Maximum = 10
        Me.Tbr_ThumbnailOpacity.Name = "Tbr_ThumbnailOpacity"
        Me.Tbr_ThumbnailOpacity.Size = New System.Drawing.Size(148, 10)
        Me.Tbr_ThumbnailOpacity.SmallChange = CType(1,UInteger)
        Me.Tbr_ThumbnailOpacity.TabIndex = 6
        Me.Tbr_ThumbnailOpacity.Text = "TrackbarEX1"
        Me.Tbr_ThumbnailOpacity.ThumbRoundRectSize = New System.Drawing.Size(8, 8)
        Me.ToolTip1.SetToolTip(Me.Tbr_ThumbnailOpacity, "Thumbnail Opacity")
        Me.Tbr_ThumbnailOpacity.Value = 3
        '
        'CBx_thumbnail
        '
        Me.CBx_thumbnail.BackColor = System.Drawing.Color.Transparent
        Me.CBx_thumbnail.BorderColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.CBx_thumbnail.CheckColor = System.Drawing.Color.FromArgb(CType(CType(21,Byte),Integer), CType(CType(205,Byte),Integer), CType(CType(114,Byte),Integer))
        Me.CBx_thumbnail.Checked = false
        Me.CBx_thumbnail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CBx_thumbnail.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.CBx_thumbnail.ForeColor = System.Drawing.Color.Gray
        Me.CBx_thumbnail.Location = New System.Drawing.Point(12, 31)
        Me.CBx_thumbnail.Name = "CBx_thumbnail"
        Me.CBx_thumbnail.Size = New System.Drawing.Size(145, 18)
        Me.CBx_thumbnail.TabIndex = 5
        Me.CBx_thumbnail.Text = "Show image thumbnail"
        '
        'GroupBoxWithTitle1
        '
        Me.GroupBoxWithTitle1.BackColor = System.Drawing.Color.White
        Me.GroupBoxWithTitle1.Controls.Add(Me.Label7)
        Me.GroupBoxWithTitle1.Controls.Add(Me.Num_LimitResults)
        Me.GroupBoxWithTitle1.Controls.Add(Me.Label1)
        Me.GroupBoxWithTitle1.Controls.Add(Me.CB_fontsNam)
        Me.GroupBoxWithTitle1.Controls.Add(Me.CB_fontsSze)
        Me.GroupBoxWithTitle1.GroupboxBorderColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.GroupBoxWithTitle1.Location = New System.Drawing.Point(8, 11)
        Me.GroupBoxWithTitle1.MinimumSize = New System.Drawing.Size(136, 50)
        Me.GroupBoxWithTitle1.Name = "GroupBoxWithTitle1"
        Me.GroupBoxWithTitle1.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.GroupBoxWithTitle1.Size = New System.Drawing.Size(343, 112)
        Me.GroupBoxWithTitle1.TabIndex = 7
        Me.GroupBoxWithTitle1.Text = "File/Folder Treeview"
        Me.GroupBoxWithTitle1.TitleboxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(248,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(254,Byte),Integer))
        Me.GroupBoxWithTitle1.TitleboxBorderColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(216,Byte),Integer), CType(CType(252,Byte),Integer))
        Me.GroupBoxWithTitle1.TitleForeColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.GroupBoxWithTitle1.TitleTextAlignment = System.Drawing.StringAlignment.Center
        Me.GroupBoxWithTitle1.TitleTextFont = New System.Drawing.Font("Tahoma", 9!)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(124,Byte),Integer), CType(CType(133,Byte),Integer), CType(CType(142,Byte),Integer))
        Me.Label7.Location = New System.Drawing.Point(8, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 15)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Limit Results to:"
        '
        'Num_LimitResults
        '
        Me.Num_LimitResults.BallBorderColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(120,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Num_LimitResults.BallDownColor = System.Drawing.Color.FromArgb(CType(CType(234,Byte),Integer), CType(CType(242,Byte),Integer), CType(CType(254,Byte),Integer))
        Me.Num_LimitResults.BallUpColor = System.Drawing.Color.FromArgb(CType(CType(248,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(254,Byte),Integer))
        Me.Num_LimitResults.BarColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(216,Byte),Integer), CType(CType(252,Byte),Integer))
        Me.Num_LimitResults.FilledTrackColour = System.Drawing.Color.FromArgb(CType(CType(234,Byte),Integer), CType(CType(242,Byte),Integer), CType(CType(254,Byte),Integer))
        Me.Num_LimitResults.FilledTrackLineColor = System.Drawing.Color.FromArgb(CType(CType(234,Byte),Integer), CType(CType(242,Byte),Integer), CType(CType(254,Byte),Integer))
        Me.Num_LimitResults.JumpToMouse = true
        Me.Num_LimitResults.Location = New System.Drawing.Point(105, 65)
        Me.Num_LimitResults.Maximum = 20
        Me.Num_LimitResults.Minimum = 1
        Me.Num_LimitResults.MinimumSize = New System.Drawing.Size(37, 22)
        Me.Num_LimitResults.Name = "Num_LimitResults"
        Me.Num_LimitResults.ShowFilledTrackLine = true
        Me.Num_LimitResults.Size = New System.Drawing.Size(224, 40)
        Me.Num_LimitResults.TabIndex = 6
        Me.Num_LimitResults.Text = "FlatTrackBar1"
        Me.Num_LimitResults.Value = 1
        Me.Num_LimitResults.ValueColor = System.Drawing.Color.FromArgb(CType(CType(180,Byte),Integer), CType(CType(180,Byte),Integer), CType(CType(180,Byte),Integer))
        Me.Num_LimitResults.ValueDivison = DeQmaTechThemeBase.TrackBar.FlatTrackBar.ValueDivisor.By1
        Me.Num_LimitResults.ValueShowString = true
        Me.Num_LimitResults.ValueToSet = 1!
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(14, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Table Font/Size:"
        '
        'CB_fontsNam
        '
        Me.CB_fontsNam.BackColor = System.Drawing.Color.FromArgb(CType(CType(41,Byte),Integer), CType(CType(26,Byte),Integer), CType(CType(42,Byte),Integer))
        Me.CB_fontsNam.BaseColor = System.Drawing.Color.White
        Me.CB_fontsNam.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CB_fontsNam.DropDownHeight = 100
        Me.CB_fontsNam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_fontsNam.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.CB_fontsNam.FormattingEnabled = True
        Me.CB_fontsNam.IntegralHeight = false
        Me.CB_fontsNam.LinesColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.CB_fontsNam.Location = New System.Drawing.Point(105, 29)
        Me.CB_fontsNam.Name = "CB_fontsNam"
        Me.CB_fontsNam.Size = New System.Drawing.Size(164, 30)
        Me.CB_fontsNam.TabIndex = 3
        Me.CB_fontsNam.TextColor = System.Drawing.Color.Gray
        '
        'CB_fontsSze
        '
        Me.CB_fontsSze.BackColor = System.Drawing.Color.FromArgb(CType(CType(41,Byte),Integer), CType(CType(26,Byte),Integer), CType(CType(42,Byte),Integer))
        Me.CB_fontsSze.BaseColor = System.Drawing.Color.White
        Me.CB_fontsSze.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CB_fontsSze.DropDownHeight = 100
        Me.CB_fontsSze.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_fontsSze.Font = New System.Drawing.Font("Segoe UI", 12!)
        Me.CB_fontsSze.FormattingEnabled = True
        Me.CB_fontsSze.IntegralHeight = false
        Me.CB_fontsSze.Items.AddRange(New Object() {"8", "10", "12"})
        Me.CB_fontsSze.LinesColor = System.Drawing.Color.FromArgb(CType(CType(80,Byte),Integer), CType(CType(142,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.CB_fontsSze.Location = New System.Drawing.Point(275, 29)
        Me.CB_fontsSze.Name = "CB_fontsSze"
        Me.CB_fontsSze.Size = New System.Drawing.Size(54, 30)
        Me.CB_fontsSze.TabIndex = 4
        Me.CB_fontsSze.TextColor = System.Drawing.Color.Gray
        '
        'ImageList1
        '
        Me.ImageList1.Images.Add(My.Resources.settings_16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "icons8-services-16.png")
        '
        'Proxy11
        '
        Me.Proxy11.BackColor = System.Drawing.Color.White
        Me.Proxy11.Location = New System.Drawing.Point(8, 308)
        Me.Proxy11.Name = "Proxy11"
        Me.Proxy11.Size = New System.Drawing.Size(343, 123)
        Me.Proxy11.TabIndex = 16
        '
        '_opations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(377, 520)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.P_TITLE)
        Me.Controls.Add(Me.P_d)
        Me.Controls.Add(Me.P_u)
        Me.Controls.Add(Me.P_r)
        Me.Controls.Add(Me.P_l)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "_opations"
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_opations"
        Me.P_TITLE.ResumeLayout(false)
        Me.P_TITLE.PerformLayout
        Me.TabControl1.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.RoundedGroupBox1.ResumeLayout(false)
        Me.RoundedGroupBox1.PerformLayout
        Me.GroupBoxWithTitle2.ResumeLayout(false)
        Me.GroupBoxWithTitle2.PerformLayout
        Me.GroupBoxWithTitle1.ResumeLayout(false)
        Me.GroupBoxWithTitle1.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents P_TITLE As System.Windows.Forms.Panel
    Friend WithEvents L_apptitle As System.Windows.Forms.Label
    Friend WithEvents P_t As System.Windows.Forms.Panel
    Friend WithEvents P_d As System.Windows.Forms.Panel
    Friend WithEvents P_u As System.Windows.Forms.Panel
    Friend WithEvents P_r As System.Windows.Forms.Panel
    Friend WithEvents P_l As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents RoundedGroupBox1 As YandexDiskClient.RoundedGroupBox
    Friend WithEvents CB_fontsNam As YandexDiskClient.NordComboBox
    Friend WithEvents CB_fontsSze As YandexDiskClient.NordComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents CBx_thumbnail As YandexDiskClient.NordCheckBox
    Friend WithEvents CloseBtn1 As YandexDiskClient.CloseBtn
    Friend WithEvents GroupBoxWithTitle2 As YandexDiskClient.GroupBoxWithTitle
    Friend WithEvents Tbr_ThumbnailOpacity As YandexDiskClient.ColoredTrackbar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBoxWithTitle1 As YandexDiskClient.GroupBoxWithTitle
    Friend WithEvents LThumbnailOpacityVal As System.Windows.Forms.Label
    Friend WithEvents CB_UploadingFilesByDragDrop As YandexDiskClient.NordCheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Num_LimitResults As YandexDiskClient.FlatTrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents T_DownloadingUploadingTimeout As YandexDiskClient.GoogleMDTextBox
    Friend WithEvents T_IDMoutput As YandexDiskClient.TextboxButton
    Friend WithEvents Proxy11 As YandexDiskClient.proxy1
End Class
