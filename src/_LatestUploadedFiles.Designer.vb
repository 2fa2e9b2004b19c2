<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _LatestUploadedFiles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_LatestUploadedFiles))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.L_apptitle = New System.Windows.Forms.Label()
        Me.P_t = New System.Windows.Forms.Panel()
        Me.P_TITLE = New System.Windows.Forms.Panel()
        Me.CloseBtn1 = New YandexDiskClient.CloseBtn()
        Me.ProgressIndicator1 = New YandexDiskClient.ProgressIndicator()
        Me.P_d = New System.Windows.Forms.Panel()
        Me.P_u = New System.Windows.Forms.Panel()
        Me.P_r = New System.Windows.Forms.Panel()
        Me.P_l = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Col_Icon = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Col_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Size = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Path = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ProgressBar1 = New YandexDiskClient.GoogleMDProgressBar()
        Me.RoundedPanelColoredBorder1 = New YandexDiskClient.RoundedPanelColoredBorder()
        Me.CB_mediaType = New YandexDiskClient.NordComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridViewProgressColumn1 = New YandexDiskClient.DataGridViewProgressColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn3 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.T_limit = New YandexDiskClient.TextboxButton()
        Me.P_TITLE.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RoundedPanelColoredBorder1.SuspendLayout()
        Me.SuspendLayout()
        '
        'L_apptitle
        '
        Me.L_apptitle.AutoSize = True
        Me.L_apptitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_apptitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.L_apptitle.Location = New System.Drawing.Point(30, 4)
        Me.L_apptitle.Name = "L_apptitle"
        Me.L_apptitle.Size = New System.Drawing.Size(158, 19)
        Me.L_apptitle.TabIndex = 2
        Me.L_apptitle.Text = "Latest Uploaded Files"
        '
        'P_t
        '
        Me.P_t.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_t.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P_t.Location = New System.Drawing.Point(0, 26)
        Me.P_t.Name = "P_t"
        Me.P_t.Size = New System.Drawing.Size(658, 1)
        Me.P_t.TabIndex = 12
        '
        'P_TITLE
        '
        Me.P_TITLE.BackColor = System.Drawing.Color.White
        Me.P_TITLE.Controls.Add(Me.CloseBtn1)
        Me.P_TITLE.Controls.Add(Me.ProgressIndicator1)
        Me.P_TITLE.Controls.Add(Me.L_apptitle)
        Me.P_TITLE.Controls.Add(Me.P_t)
        Me.P_TITLE.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_TITLE.Location = New System.Drawing.Point(2, 2)
        Me.P_TITLE.Name = "P_TITLE"
        Me.P_TITLE.Size = New System.Drawing.Size(658, 27)
        Me.P_TITLE.TabIndex = 93
        '
        'CloseBtn1
        '
        Me.CloseBtn1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseBtn1.BackColor = System.Drawing.Color.White
        Me.CloseBtn1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CloseBtn1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CloseBtn1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseBtn1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.CloseBtn1.FlatAppearance.BorderSize = 0
        Me.CloseBtn1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.CloseBtn1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.CloseBtn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseBtn1.Image = CType(resources.GetObject("CloseBtn1.Image"), System.Drawing.Image)
        Me.CloseBtn1.Location = New System.Drawing.Point(608, 0)
        Me.CloseBtn1.MaximumSize = New System.Drawing.Size(52, 26)
        Me.CloseBtn1.MinimumSize = New System.Drawing.Size(52, 26)
        Me.CloseBtn1.Name = "CloseBtn1"
        Me.CloseBtn1.Size = New System.Drawing.Size(52, 26)
        Me.CloseBtn1.TabIndex = 10
        Me.CloseBtn1.UseVisualStyleBackColor = False
        '
        'ProgressIndicator1
        '
        Me.ProgressIndicator1.CircleColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ProgressIndicator1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProgressIndicator1.Location = New System.Drawing.Point(0, 0)
        Me.ProgressIndicator1.Name = "ProgressIndicator1"
        Me.ProgressIndicator1.Percentage = 0.0!
        Me.ProgressIndicator1.Size = New System.Drawing.Size(26, 26)
        Me.ProgressIndicator1.TabIndex = 18
        Me.ProgressIndicator1.Text = "ProgressIndicator1"
        '
        'P_d
        '
        Me.P_d.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_d.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P_d.Location = New System.Drawing.Point(2, 447)
        Me.P_d.Name = "P_d"
        Me.P_d.Size = New System.Drawing.Size(658, 2)
        Me.P_d.TabIndex = 92
        '
        'P_u
        '
        Me.P_u.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_u.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_u.Location = New System.Drawing.Point(2, 0)
        Me.P_u.Name = "P_u"
        Me.P_u.Size = New System.Drawing.Size(658, 2)
        Me.P_u.TabIndex = 91
        '
        'P_r
        '
        Me.P_r.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_r.Dock = System.Windows.Forms.DockStyle.Right
        Me.P_r.Location = New System.Drawing.Point(660, 0)
        Me.P_r.Name = "P_r"
        Me.P_r.Size = New System.Drawing.Size(2, 449)
        Me.P_r.TabIndex = 90
        '
        'P_l
        '
        Me.P_l.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_l.Dock = System.Windows.Forms.DockStyle.Left
        Me.P_l.Location = New System.Drawing.Point(0, 0)
        Me.P_l.Name = "P_l"
        Me.P_l.Size = New System.Drawing.Size(2, 449)
        Me.P_l.TabIndex = 89
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(252, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Icon, Me.Col_Name, Me.Col_Type, Me.Col_Size, Me.Col_Path})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.DataGridView1.Location = New System.Drawing.Point(2, 70)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 150
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(658, 377)
        Me.DataGridView1.TabIndex = 97
        '
        'Col_Icon
        '
        Me.Col_Icon.HeaderText = "Icon"
        Me.Col_Icon.Name = "Col_Icon"
        Me.Col_Icon.ReadOnly = True
        Me.Col_Icon.Width = 150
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
        'Col_Path
        '
        Me.Col_Path.HeaderText = "Path"
        Me.Col_Path.Name = "Col_Path"
        Me.Col_Path.ReadOnly = True
        Me.Col_Path.Width = 140
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Icon"
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Width = 20
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BGColor = "#508ef5"
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(2, 66)
        Me.ProgressBar1.MaximumValue = 100
        Me.ProgressBar1.MinimumValue = 0
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(658, 4)
        Me.ProgressBar1.TabIndex = 98
        Me.ProgressBar1.Text = "GoogleMDProgressBar1"
        Me.ProgressBar1.Value = 0
        '
        'RoundedPanelColoredBorder1
        '
        Me.RoundedPanelColoredBorder1.BackColor = System.Drawing.Color.White
        Me.RoundedPanelColoredBorder1.BorderColor = System.Drawing.Color.LightGray
        Me.RoundedPanelColoredBorder1.Controls.Add(Me.CB_mediaType)
        Me.RoundedPanelColoredBorder1.Controls.Add(Me.Label1)
        Me.RoundedPanelColoredBorder1.Location = New System.Drawing.Point(375, 31)
        Me.RoundedPanelColoredBorder1.Name = "RoundedPanelColoredBorder1"
        Me.RoundedPanelColoredBorder1.Size = New System.Drawing.Size(131, 33)
        Me.RoundedPanelColoredBorder1.TabIndex = 94
        Me.RoundedPanelColoredBorder1.Text = "RoundedPanelColoredBorder1"
        '
        'CB_mediaType
        '
        Me.CB_mediaType.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.CB_mediaType.BaseColor = System.Drawing.Color.White
        Me.CB_mediaType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CB_mediaType.DropDownHeight = 150
        Me.CB_mediaType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_mediaType.DropDownWidth = 150
        Me.CB_mediaType.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_mediaType.FormattingEnabled = True
        Me.CB_mediaType.IntegralHeight = False
        Me.CB_mediaType.LinesColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CB_mediaType.Location = New System.Drawing.Point(48, 5)
        Me.CB_mediaType.Name = "CB_mediaType"
        Me.CB_mediaType.Size = New System.Drawing.Size(76, 23)
        Me.CB_mediaType.TabIndex = 5
        Me.CB_mediaType.TextColor = System.Drawing.Color.Gray
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkGray
        Me.Label1.Location = New System.Drawing.Point(7, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "Type:"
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
        'T_limit
        '
        Me.T_limit.ButtonBorderColor = System.Drawing.Color.Green
        Me.T_limit.ButtonBorderSize = 0
        Me.T_limit.FilledButtonImage = My.Resources.Resources.forwardbutton_16
        Me.T_limit.UnFilledButtonImage = My.Resources.Resources.forwardbutton_16
        Me.T_limit.HoverButtonImage = My.Resources.Resources.forwardbutton_16
        Me.T_limit.ButtonMouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.T_limit.ButtonMouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.T_limit.ButtonVisible = True
        Me.T_limit.EnabledCalc = True
        Me.T_limit.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.T_limit.Location = New System.Drawing.Point(511, 34)
        Me.T_limit.MaxLength = 32767
        Me.T_limit.MultiLine = False
        Me.T_limit.Name = "T_limit"
        Me.T_limit.ReadOnly = False
        Me.T_limit.Size = New System.Drawing.Size(130, 29)
        Me.T_limit.TabIndex = 99
        Me.T_limit.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.T_limit.ToolTipButton = "_ToolTipButton"
        Me.T_limit.ToolTipTextbox = "TextBoxtoolTip"
        Me.T_limit.UseSystemPasswordChar = False
        Me.T_limit.WaterMarkColor = System.Drawing.Color.DarkGray
        Me.T_limit.WaterMarkText = "limit e.g. 20"
        '
        '_LatestUploadedFiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(662, 449)
        Me.Controls.Add(Me.T_limit)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.RoundedPanelColoredBorder1)
        Me.Controls.Add(Me.P_TITLE)
        Me.Controls.Add(Me.P_d)
        Me.Controls.Add(Me.P_u)
        Me.Controls.Add(Me.P_r)
        Me.Controls.Add(Me.P_l)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "_LatestUploadedFiles"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_LatestUploadedFiles"
        Me.P_TITLE.ResumeLayout(False)
        Me.P_TITLE.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RoundedPanelColoredBorder1.ResumeLayout(False)
        Me.RoundedPanelColoredBorder1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents L_apptitle As Label
    Friend WithEvents P_t As Panel
    Friend WithEvents P_TITLE As Panel
    Friend WithEvents P_d As Panel
    Friend WithEvents P_u As Panel
    Friend WithEvents P_r As Panel
    Friend WithEvents P_l As Panel
    Friend WithEvents RoundedPanelColoredBorder1 As RoundedPanelColoredBorder
    Friend WithEvents CB_mediaType As NordComboBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents DataGridViewProgressColumn1 As DataGridViewProgressColumn
    Friend WithEvents DataGridViewImageColumn2 As DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn3 As DataGridViewImageColumn
    Friend WithEvents Col_Icon As DataGridViewImageColumn
    Friend WithEvents Col_Name As DataGridViewTextBoxColumn
    Friend WithEvents Col_Type As DataGridViewTextBoxColumn
    Friend WithEvents Col_Size As DataGridViewTextBoxColumn
    Friend WithEvents Col_Path As DataGridViewTextBoxColumn
    Friend WithEvents ProgressBar1 As GoogleMDProgressBar
    Friend WithEvents ProgressIndicator1 As ProgressIndicator
    Friend WithEvents CloseBtn1 As CloseBtn
    Friend WithEvents T_limit As TextboxButton
End Class
