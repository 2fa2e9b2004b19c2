' Edits the application's options. On load, each value in ReadOnlySettings.opt is copied into a
' control. On closing, the controls are copied back, so the settings object changes only when the
' form closes, however it is closed. The two handlers mirror each other field by field, so a new
' option needs a line in both. Two handlers act at once instead: the opacity label follows the
' slider, and the drag-drop checkbox switches the main form's tree view immediately.
Imports DeQma.FileFolderDialogs

Public Class _opations

    Private Sub _opations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = MainForm.Icon

        ' Phần tạo ra sự kiện kéo thả cửa sổ
        Dim dctltitl As New DragControl With {.TargetControl = P_TITLE,
                                              .MaximiseOnDoubleClick = False}
        Dim lblttl As New DragControl With {.TargetControl = L_apptitle,
                                            .MaximiseOnDoubleClick = False}
        ' Lấy tên font cho vào combobox
        CB_fontsNam.Items.AddRange(FuncCore.fontNames())
        CB_fontsNam.Text = ReadOnlySettings.opt.FontName
        ' The font size is stored as a position in the size list, not a point size, so reordering
        ' that list would change what saved values mean.
        CB_fontsSze.SelectedIndex = ReadOnlySettings.opt.FontSize
        CBx_thumbnail.Checked = ReadOnlySettings.opt.ShowImageThumbnail
        Tbr_ThumbnailOpacity.Value = ReadOnlySettings.opt.ThumbnailOpacity
        T_DownloadingUploadingTimeout.Text = ReadOnlySettings.opt.DownloadingUploadingTimeout
        CB_UploadingFilesByDragDrop.Checked = ReadOnlySettings.opt.UploadingFilesByDragDrop
        T_IDMoutput.Text = ReadOnlySettings.opt.IDMoutput
        Num_LimitResults.Value = ReadOnlySettings.opt.LimitResults

        ' Proxy
        Proxy11.CB_SetProxy.Checked = ReadOnlySettings.opt.SetProxy
        Proxy11.T_ProxyIP.Text = ReadOnlySettings.opt.ProxyIP
        Proxy11.T_ProxyPort.Text = ReadOnlySettings.opt.ProxyPort
        Proxy11.T_ProxyUsername.Text = ReadOnlySettings.opt.ProxyUsername
        Proxy11.T_ProxyPassword.Text = ReadOnlySettings.opt.ProxyPassword
        ' The proxy fields start enabled or disabled to match the stored checkbox state.
        Proxy11.P_Proxy.Enabled = Proxy11.CB_SetProxy.Checked
    End Sub

    Private Sub _opations_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        With ReadOnlySettings.opt
            .FontName = CB_fontsNam.Text
            .FontSize = CB_fontsSze.SelectedIndex
            .ShowImageThumbnail = CBx_thumbnail.Checked
            .ThumbnailOpacity = Tbr_ThumbnailOpacity.Value
            .DownloadingUploadingTimeout = T_DownloadingUploadingTimeout.Text
            .IDMoutput = T_IDMoutput.Text
            .UploadingFilesByDragDrop = CB_UploadingFilesByDragDrop.Checked
            .LimitResults = Num_LimitResults.Value
            ' Proxy
            .SetProxy = Proxy11.CB_SetProxy.Checked
            .ProxyIP = Proxy11.T_ProxyIP.Text
            .ProxyPort = Proxy11.T_ProxyPort.Text
            .ProxyUsername = Proxy11.T_ProxyUsername.Text
            .ProxyPassword = Proxy11.T_ProxyPassword.Text
        End With
    End Sub

    Private Sub Tbr_ThumbnailOpacity_ValueChanged(sender As Object, e As EventArgs) Handles Tbr_ThumbnailOpacity.ValueChanged
        LThumbnailOpacityVal.Text = Tbr_ThumbnailOpacity.Value
    End Sub

    Private Sub CB_UploadingFilesByDragDrop_CheckedChanged(sender As Object) Handles CB_UploadingFilesByDragDrop.CheckedChanged
        ' The option is inverted: while uploading by drag-drop is on, the tree's built-in
        ' drag-drop is switched off.
        MainForm.TreeListView1.AllowDefaultDragDrop = Not CB_UploadingFilesByDragDrop.Checked
    End Sub

    Private Sub T_IDMoutput_BTNButtonClicked(sender As Object, e As EventArgs) Handles T_IDMoutput.BTNButtonClicked
        Dim dlg As New VistaFolderBrowserDialog With {
            .Description = "Set IDM output dir",
            .UseDescriptionForTitle = True,
            .ShowNewFolderButton = True
        }
        ' A cancelled dialog or an empty selection leaves the current path unchanged.
        If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(dlg.SelectedPath) Then T_IDMoutput.Text = dlg.SelectedPath
    End Sub


End Class
