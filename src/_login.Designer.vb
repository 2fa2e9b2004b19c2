<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _login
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_login))
        Me.ContextMenu_howTogetToken = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FirefoxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChromeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetExplorerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.B_login = New System.Windows.Forms.Button()
        Me.L_apptitle = New System.Windows.Forms.Label()
        Me.P_t = New System.Windows.Forms.Panel()
        Me.P_TITLE = New System.Windows.Forms.Panel()
        Me.CloseBtn1 = New YandexDiskClient.CloseBtn()
        Me.P_d = New System.Windows.Forms.Panel()
        Me.P_u = New System.Windows.Forms.Panel()
        Me.P_r = New System.Windows.Forms.Panel()
        Me.P_l = New System.Windows.Forms.Panel()
        Me.ProgressIndicator1 = New YandexDiskClient.ProgressIndicator()
        Me.RoundedPanelColoredBorder1 = New YandexDiskClient.RoundedPanelColoredBorder()
        Me.T_AccessToken = New YandexDiskClient.TextboxButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.B_LoginsHistory = New System.Windows.Forms.Button()
        Me.ContextMenu_howTogetToken.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.P_TITLE.SuspendLayout()
        Me.RoundedPanelColoredBorder1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenu_howTogetToken
        '
        Me.ContextMenu_howTogetToken.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FirefoxToolStripMenuItem, Me.ChromeToolStripMenuItem, Me.OperaToolStripMenuItem, Me.InternetExplorerToolStripMenuItem})
        Me.ContextMenu_howTogetToken.Name = "ContextMenuStrip1"
        Me.ContextMenu_howTogetToken.Size = New System.Drawing.Size(161, 92)
        '
        'FirefoxToolStripMenuItem
        '
        Me.FirefoxToolStripMenuItem.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FirefoxToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.FirefoxToolStripMenuItem.Name = "FirefoxToolStripMenuItem"
        Me.FirefoxToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.FirefoxToolStripMenuItem.Text = "Firefox"
        '
        'ChromeToolStripMenuItem
        '
        Me.ChromeToolStripMenuItem.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ChromeToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ChromeToolStripMenuItem.Name = "ChromeToolStripMenuItem"
        Me.ChromeToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ChromeToolStripMenuItem.Text = "Chrome"
        '
        'OperaToolStripMenuItem
        '
        Me.OperaToolStripMenuItem.BackColor = System.Drawing.Color.WhiteSmoke
        Me.OperaToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.OperaToolStripMenuItem.Name = "OperaToolStripMenuItem"
        Me.OperaToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.OperaToolStripMenuItem.Text = "Opera"
        '
        'InternetExplorerToolStripMenuItem
        '
        Me.InternetExplorerToolStripMenuItem.BackColor = System.Drawing.Color.WhiteSmoke
        Me.InternetExplorerToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.InternetExplorerToolStripMenuItem.Name = "InternetExplorerToolStripMenuItem"
        Me.InternetExplorerToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.InternetExplorerToolStripMenuItem.Text = "Internet Explorer"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(161, 92)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem1.Text = "Firefox"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem2.Text = "Chrome"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem3.Text = "Opera"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripMenuItem4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem4.Text = "Internet Explorer"
        '
        'B_login
        '
        Me.B_login.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.B_login.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_login.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.B_login.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.B_login.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.B_login.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_login.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.B_login.Location = New System.Drawing.Point(91, 113)
        Me.B_login.Name = "B_login"
        Me.B_login.Size = New System.Drawing.Size(91, 26)
        Me.B_login.TabIndex = 88
        Me.B_login.Text = "Login"
        Me.B_login.UseVisualStyleBackColor = False
        '
        'L_apptitle
        '
        Me.L_apptitle.AutoSize = True
        Me.L_apptitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_apptitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.L_apptitle.Location = New System.Drawing.Point(10, 4)
        Me.L_apptitle.Name = "L_apptitle"
        Me.L_apptitle.Size = New System.Drawing.Size(48, 19)
        Me.L_apptitle.TabIndex = 2
        Me.L_apptitle.Text = "Login"
        '
        'P_t
        '
        Me.P_t.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_t.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P_t.Location = New System.Drawing.Point(0, 26)
        Me.P_t.Name = "P_t"
        Me.P_t.Size = New System.Drawing.Size(268, 1)
        Me.P_t.TabIndex = 12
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
        Me.P_TITLE.Size = New System.Drawing.Size(268, 27)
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
        Me.CloseBtn1.Location = New System.Drawing.Point(216, 0)
        Me.CloseBtn1.MaximumSize = New System.Drawing.Size(52, 26)
        Me.CloseBtn1.MinimumSize = New System.Drawing.Size(52, 26)
        Me.CloseBtn1.Name = "CloseBtn1"
        Me.CloseBtn1.Size = New System.Drawing.Size(52, 26)
        Me.CloseBtn1.TabIndex = 10
        Me.CloseBtn1.UseVisualStyleBackColor = False
        '
        'P_d
        '
        Me.P_d.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_d.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P_d.Location = New System.Drawing.Point(2, 149)
        Me.P_d.Name = "P_d"
        Me.P_d.Size = New System.Drawing.Size(268, 2)
        Me.P_d.TabIndex = 92
        '
        'P_u
        '
        Me.P_u.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_u.Dock = System.Windows.Forms.DockStyle.Top
        Me.P_u.Location = New System.Drawing.Point(2, 0)
        Me.P_u.Name = "P_u"
        Me.P_u.Size = New System.Drawing.Size(268, 2)
        Me.P_u.TabIndex = 91
        '
        'P_r
        '
        Me.P_r.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_r.Dock = System.Windows.Forms.DockStyle.Right
        Me.P_r.Location = New System.Drawing.Point(270, 0)
        Me.P_r.Name = "P_r"
        Me.P_r.Size = New System.Drawing.Size(2, 151)
        Me.P_r.TabIndex = 90
        '
        'P_l
        '
        Me.P_l.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.P_l.Dock = System.Windows.Forms.DockStyle.Left
        Me.P_l.Location = New System.Drawing.Point(0, 0)
        Me.P_l.Name = "P_l"
        Me.P_l.Size = New System.Drawing.Size(2, 151)
        Me.P_l.TabIndex = 89
        '
        'ProgressIndicator1
        '
        Me.ProgressIndicator1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.ProgressIndicator1.CircleColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ProgressIndicator1.Location = New System.Drawing.Point(239, 117)
        Me.ProgressIndicator1.Name = "ProgressIndicator1"
        Me.ProgressIndicator1.Percentage = 0.0!
        Me.ProgressIndicator1.Size = New System.Drawing.Size(31, 31)
        Me.ProgressIndicator1.TabIndex = 96
        Me.ProgressIndicator1.Text = "ProgressIndicator1"
        '
        'RoundedPanelColoredBorder1
        '
        Me.RoundedPanelColoredBorder1.BackColor = System.Drawing.Color.Transparent
        Me.RoundedPanelColoredBorder1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.RoundedPanelColoredBorder1.Controls.Add(Me.T_AccessToken)
        Me.RoundedPanelColoredBorder1.Controls.Add(Me.Label4)
        Me.RoundedPanelColoredBorder1.Controls.Add(Me.B_LoginsHistory)
        Me.RoundedPanelColoredBorder1.Location = New System.Drawing.Point(9, 35)
        Me.RoundedPanelColoredBorder1.Name = "RoundedPanelColoredBorder1"
        Me.RoundedPanelColoredBorder1.Size = New System.Drawing.Size(255, 58)
        Me.RoundedPanelColoredBorder1.TabIndex = 95
        Me.RoundedPanelColoredBorder1.Text = "RoundedPanelColoredBorder1"
        '
        'T_AccessToken
        '
        Me.T_AccessToken.AutoCompleteCustomSource = Nothing
        Me.T_AccessToken.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.T_AccessToken.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.T_AccessToken.ButtonBorderColor = System.Drawing.Color.White
        Me.T_AccessToken.ButtonBorderSize = 0
        Me.T_AccessToken.ButtonMouseDownBackColor = System.Drawing.Color.White
        Me.T_AccessToken.ButtonMouseOverBackColor = System.Drawing.Color.White
        Me.T_AccessToken.ButtonVisible = True
        Me.T_AccessToken.FilledButtonImage = My.Resources.Resources.ok_16
        Me.T_AccessToken.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.T_AccessToken.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.T_AccessToken.HoverButtonImage = My.Resources.Resources.linking_16
        Me.T_AccessToken.Location = New System.Drawing.Point(78, 10)
        Me.T_AccessToken.MaxLength = 32767
        Me.T_AccessToken.MultiLine = False
        Me.T_AccessToken.Name = "T_AccessToken"
        Me.T_AccessToken.ReadOnly = False
        Me.T_AccessToken.Size = New System.Drawing.Size(170, 25)
        Me.T_AccessToken.TabIndex = 82
        Me.T_AccessToken.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.T_AccessToken.ToolTipButton = "Get your accesstoken"
        Me.T_AccessToken.ToolTipTextbox = ""
        Me.T_AccessToken.UnFilledButtonImage = My.Resources.Resources.linking_16
        Me.T_AccessToken.UseSystemPasswordChar = False
        Me.T_AccessToken.WaterMarkColor = System.Drawing.Color.Gray
        Me.T_AccessToken.WaterMarkText = "Get Yandex Token..."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(5, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "AccessToken:"
        '
        'B_LoginsHistory
        '
        Me.B_LoginsHistory.BackgroundImage = My.Resources.Resources.settings_16
        Me.B_LoginsHistory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.B_LoginsHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_LoginsHistory.FlatAppearance.BorderSize = 0
        Me.B_LoginsHistory.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_LoginsHistory.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.B_LoginsHistory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_LoginsHistory.Location = New System.Drawing.Point(6, 38)
        Me.B_LoginsHistory.Name = "B_LoginsHistory"
        Me.B_LoginsHistory.Size = New System.Drawing.Size(16, 16)
        Me.B_LoginsHistory.TabIndex = 81
        Me.B_LoginsHistory.UseVisualStyleBackColor = True
        '
        '_login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(272, 151)
        Me.Controls.Add(Me.ProgressIndicator1)
        Me.Controls.Add(Me.RoundedPanelColoredBorder1)
        Me.Controls.Add(Me.B_login)
        Me.Controls.Add(Me.P_TITLE)
        Me.Controls.Add(Me.P_d)
        Me.Controls.Add(Me.P_u)
        Me.Controls.Add(Me.P_r)
        Me.Controls.Add(Me.P_l)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "_login"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "_login"
        Me.ContextMenu_howTogetToken.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.P_TITLE.ResumeLayout(False)
        Me.P_TITLE.PerformLayout()
        Me.RoundedPanelColoredBorder1.ResumeLayout(False)
        Me.RoundedPanelColoredBorder1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ContextMenu_howTogetToken As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FirefoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChromeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OperaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetExplorerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents B_login As System.Windows.Forms.Button
    Friend WithEvents L_apptitle As System.Windows.Forms.Label
    Friend WithEvents P_t As System.Windows.Forms.Panel
    Friend WithEvents P_TITLE As System.Windows.Forms.Panel
    Friend WithEvents P_d As System.Windows.Forms.Panel
    Friend WithEvents P_u As System.Windows.Forms.Panel
    Friend WithEvents P_r As System.Windows.Forms.Panel
    Friend WithEvents P_l As System.Windows.Forms.Panel
    Friend WithEvents B_LoginsHistory As System.Windows.Forms.Button
    Friend WithEvents RoundedPanelColoredBorder1 As YandexDiskClient.RoundedPanelColoredBorder
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ProgressIndicator1 As YandexDiskClient.ProgressIndicator
    Friend WithEvents CloseBtn1 As YandexDiskClient.CloseBtn
    Friend WithEvents T_AccessToken As YandexDiskClient.TextboxButton
End Class
