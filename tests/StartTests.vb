Imports System.IO
Imports YandexDiskClient

Public Class StartTests
    <Fact>
    Public Sub FirstStartMakesOptionsAndShowsEmptyTree()
        ' The main form is closed before the settings folder is removed, so the next start begins
        ' with no stored settings.
        CloseMain()
        If Directory.Exists(SettingsFolder()) Then Directory.Delete(SettingsFolder(), True)
        Dim Form = Main()
        Assert.Equal("YandexDiskClient", Form.Text)
        Assert.Equal({"Name", "Size", "Modified Date", "Created Date"}, Form.TreeListView1.Columns.Cast(Of ColumnHeader).Select(Function(C) C.Text).ToArray())
        Assert.Empty(Form.TreeListView1.Items)
        ' The first start must have created the options database with exactly one record in its
        ' Options collection.
        Using DB As New LiteDB.LiteDatabase(Path.Combine(SettingsFolder(), "YDCdb.db"))
            Assert.Equal(1, DB.GetCollection(Of OptionsTable)("Options").Count())
        End Using
        CloseMain()
    End Sub

    <Fact>
    Public Sub TitleBarDragsAndCloseSavesOptions()
        Dim Form = Main()
        Dim Before = Form.Location
        ' Pressing at (10,10) and moving to (40,30) with the left button down is a drag of
        ' (30,20), so the form must end up 30 right and 20 down of where it was.
        Raise(Form.P_TITLE, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Raise(Form.P_TITLE, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 40, 30, 0))
        Raise(Form.P_TITLE, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 40, 30, 0))
        Assert.Equal(New Drawing.Point(Before.X + 30, Before.Y + 20), Form.Location)

        ' 33 must survive closing with the title-bar close button and starting again; it is then
        ' put back to 20, the same value the preferences test restores.
        ReadOnlySettings.opt.LimitResults = 33
        Form.B_close.PerformClick()
        Pump()
        Assert.True(Form.IsDisposed OrElse Not Form.Visible)
        CloseMain()
        Main()
        Assert.Equal(33, ReadOnlySettings.opt.LimitResults)
        ReadOnlySettings.opt.LimitResults = 20
        CloseMain()
    End Sub

    <Fact>
    Public Sub PreferencesShowStoredValuesAndKeepChanges()
        Dim Form = Main()
        ' Known values are set before the dialog opens so the handler can check what it shows:
        ' opacity 4 as text and the proxy panel disabled.
        ReadOnlySettings.opt.SetProxy = False
        ReadOnlySettings.opt.ThumbnailOpacity = 4
        Dim Shown As _opations = Nothing
        Answer(Of _opations)(Sub(D)
                                 Shown = D
                                 Assert.Contains(ReadOnlySettings.opt.FontName, D.CB_fontsNam.Items.Cast(Of String))
                                 Assert.Equal("4", D.LThumbnailOpacityVal.Text)
                                 Assert.False(D.Proxy11.P_Proxy.Enabled)
                                 D.CB_fontsSze.SelectedIndex = 2
                                 D.Num_LimitResults.Value = 7
                                 D.CBx_thumbnail.Checked = False
                                 D.Proxy11.CB_SetProxy.Checked = True
                                 D.Proxy11.T_ProxyIP.Text = "proxy.local"
                                 D.Close()
                             End Sub)
        Form.TSB_Opations.PerformClick()
        Assert.NotNull(Shown)
        ' Unticking the thumbnail option in the dialog is expected to untick the preview box on
        ' the main form once the dialog closes.
        Assert.False(Form.CB_ShowPreview.Checked)
        ' Closing and restarting reads the changes back from storage; the second handler checks
        ' them and then sets the earlier values again.
        Form.B_close.PerformClick()
        CloseMain()
        Form = Main()
        Answer(Of _opations)(Sub(D)
                                 Assert.Equal(2, D.CB_fontsSze.SelectedIndex)
                                 Assert.Equal(7D, D.Num_LimitResults.Value)
                                 Assert.True(D.Proxy11.P_Proxy.Enabled)
                                 Assert.Equal("proxy.local", D.Proxy11.T_ProxyIP.Text)
                                 D.Proxy11.CB_SetProxy.Checked = False
                                 D.Num_LimitResults.Value = 20
                                 D.CBx_thumbnail.Checked = True
                                 D.CB_fontsSze.SelectedIndex = 0
                                 D.Close()
                             End Sub)
        Form.TSB_Opations.PerformClick()
        Form.B_close.PerformClick()
        CloseMain()
    End Sub
End Class
