Imports System.IO
Imports YandexDiskClient

Public Class BrowseTests
    ''' <summary>
    ''' xUnit creates a new instance of the class for each Fact, so MakeAccount and CloseMain run
    ''' before every test and each test starts from the same state.
    ''' </summary>
    Public Sub New()
        MakeAccount()
        CloseMain()
    End Sub

    <Fact>
    Public Sub DoubleClickLoadMoreAndRefreshesList()
        Dim Form = SignIn()
        Dim Many = NodeNamed(Form, "Many")
        DoubleClick(Form, Many)
        ' The first load of "Many" shows 20 entries and leaves Load More enabled; one more click
        ' brings the count to 25 and disables the button, so the folder holds no further entries.
        Assert.Equal(20, Many.Nodes.Count)
        Assert.Equal("20", Form.L_FileCount.Text)
        Assert.True(Form.B_LoadMore.Enabled)
        Form.B_LoadMore.PerformClick()
        Idle(Form)
        Assert.Equal(25, Many.Nodes.Count)
        Assert.Equal("25", Form.L_FileCount.Text)
        Assert.False(Form.B_LoadMore.Enabled)
        Assert.Equal("disk:/Many", Form.CrumbEX1.FullPath)
        Assert.Equal(800, Form.CrumbEX1.Control.Width)

        ' The file is written straight into the account's folder on disk, so it appears in the
        ' list only if Refresh on the selected node reloads "Many".
        File.WriteAllText(Path.Combine(AccountDisk(), "Many", "a.txt"), "n")
        Pick(Many)
        Form.MB_Refresh.PerformClick()
        Idle(Form)
        Assert.Contains(Many.Nodes.Cast(Of CustomsItemNode), Function(N) N._Name = "a.txt")

        File.WriteAllText(Path.Combine(AccountDisk(), "top.txt"), "t")
        ' The toolbar refresh rebuilds the tree, so nodes are looked up again by name, and the new
        ' "Many" node has no children until it is opened again.
        Form.TSB_refresh.PerformClick()
        Idle(Form)
        Assert.NotNull(NodeNamed(Form, "top.txt"))
        Assert.Empty(NodeNamed(Form, "Many").Nodes)

        DoubleClick(Form, NodeNamed(Form, "Many"))
        ' The folder is deleted after it has been opened, so the next Load More has nothing to
        ' read.
        Directory.Delete(Path.Combine(AccountDisk(), "Many"), True)
        ' Messages is captured before the click so that the error message raised by the failed
        ' load is recorded in Seen.
        Dim Seen = Messages()
        Form.B_LoadMore.PerformClick()
        WaitUntil(Function() Seen.Count > 0)
        Assert.StartsWith("DiskNotFoundError", Seen(0))
        ' After the failure the progress indicator must have stopped.
        Assert.False(Form.ProgressIndicator1.IsRunning)
        CloseMain()
    End Sub

    <Fact>
    Public Sub ContextMenuFollowsSelectedItem()
        Dim Form = SignIn()
        Dim Readme = NodeNamed(Form, "readme.txt")
        Pick(NodeNamed(Form, "Docs"))
        ' Docs is selected, but the right press lands on the readme row, so the menu header
        ' follows the pressed row rather than the earlier selection.
        Raise(Form.TreeListView1, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, Readme.Bounds.X + 5, Readme.Bounds.Y + 2, 0))
        Assert.Equal("readme.txt", Form.TheSelectedNodeNameToolStripMenuItem.Text)
        ' A right press on empty space, through the ListView's own rows control (Mono's item_control).
        Dim Rows = DirectCast(GetType(ListView).GetField("item_control", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Form.TreeListView1), Control)
        ' The press is 5 pixels above the bottom of the rows control, below the last row.
        Dim Below As New MouseEventArgs(MouseButtons.Right, 1, 5, Rows.Height - 5, 0)
        Raise(Rows, "OnMouseDown", Below)
        Raise(Rows, "OnMouseUp", Below)
        Dim Listed As String = Nothing
        ' The handler is registered before MB_Copy is clicked; it reads the new-name cell of the
        ' first row and closes the dialog.
        Answer(Of _Move)(Sub(D)
                             Listed = CStr(D.DataGridView1.Rows(0).Cells("Col_NewNam").Value)
                             D.Close()
                         End Sub)
        Form.MB_Copy.PerformClick()
        ' Copy lists readme.txt, so the press on empty space left the readme row selected.
        Assert.Equal("readme.txt", Listed)
        Form.ContextMenuStrip2.Show(Form, New Drawing.Point(10, 10))
        Pump()
        ' With a file selected, Rename is enabled and the folder actions are disabled; with
        ' GrandRoot selected, this is reversed.
        Assert.True(Form.MB_Rename.Enabled)
        Assert.False(Form.MB_CreateNewFolder.Enabled)
        Assert.False(Form.MB_Refresh.Enabled)
        Form.ContextMenuStrip2.Close()
        Pick(Form.GrandRoot)
        Form.ContextMenuStrip2.Show(Form, New Drawing.Point(10, 10))
        Pump()
        Assert.False(Form.MB_Rename.Enabled)
        Assert.True(Form.MB_CreateNewFolder.Enabled)
        Form.ContextMenuStrip2.Close()
        ' With nothing selected, as after a refresh, a right press on empty space opens no menu.
        Form.TreeListView1.SelectedItems.Clear()
        Raise(Rows, "OnMouseDown", Below)
        Assert.Null(Form.TreeListView1.ContextMenuStrip)
        CloseMain()
    End Sub

    <Fact>
    Public Sub PropertiesShowDetailsAndImagePreview()
        Dim Form = SignIn()
        Pick(NodeNamed(Form, "photo.png"))
        Pump()
        Assert.Equal("photo.png", DirectCast(Form.PropertyGridEx1.SelectedObject, ItemProperties).Name)
        Assert.Equal(New Drawing.Size(4, 4), Form.PictureBox2.Image.Size)
        Dim Shown = Form.CB_ShowPreview.Checked
        ' Each click flips the stored thumbnail setting; the second click puts it back for the
        ' tests that follow.
        Raise(Form.CB_ShowPreview, "OnClick", EventArgs.Empty)
        Assert.Equal(Not Shown, ReadOnlySettings.opt.ShowImageThumbnail)
        Raise(Form.CB_ShowPreview, "OnClick", EventArgs.Empty)
        CloseMain()
    End Sub

    <Fact>
    Public Sub AccountSummaryAndLogWindows()
        ' This 5-byte file in the account's trash is expected to show as "5 B" in the account
        ' summary.
        File.WriteAllText(Path.Combine(DiskRoot, Login, "trash", "old.txt"), "12345")
        Dim Form = SignIn()
        Dim Values As List(Of String) = Nothing
        Dim Bars As Integer
        Answer(Of _AccountSummary)(Sub(D)
                                       Values = D.ListViewEmbeddedControls1.Items.Cast(Of ListViewItem).Select(Function(I) I.SubItems(1).Text).ToList()
                                       Bars = D.ListViewEmbeddedControls1.Controls.OfType(Of SegmentProgressBar).Count()
                                       D.Close()
                                   End Sub)
        Form.L_UsageResult.PerformClick()
        WaitUntil(Function() Values IsNot Nothing)
        ' The summary has 11 rows, with the login name in the first and third rows, and one
        ' SegmentProgressBar embedded in the list.
        Assert.Equal(11, Values.Count)
        Assert.Equal(Login, Values(0))
        Assert.Equal(Login, Values(2))
        Assert.Equal("5 B", Values(6))
        Assert.Equal("Free", Values(10))
        Assert.Equal(1, Bars)

        Dim Rows As Integer = -1
        Answer(Of _Log)(Sub(D)
                            Rows = D.DataGridView1.Rows.Count
                            D.Close()
                        End Sub)
        Form.TSB_Log.PerformClick()
        ' The log window shows one row for each log entry, and at least one entry exists after
        ' signing in.
        Assert.Equal(LogEntries().Count, Rows)
        Assert.True(Rows > 0)
        CloseMain()
    End Sub
End Class
