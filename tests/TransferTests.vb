Imports System.IO
Imports System.IO.Compression
Imports YandexDiskClient

Public Class TransferTests
    Inherits SignedInTests
    Private ReadOnly Local As String

    ''' <summary>
    ''' Each test runs on a new instance, so the local source tree is rebuilt every time: a.txt of 3
    ''' bytes, b.txt of 2 bytes, and Loc holding x.txt and Sub/y.txt.
    ''' </summary>
    Public Sub New()
        Local = LocalFolder("up")
        File.WriteAllText(Path.Combine(Local, "a.txt"), "aaa")
        File.WriteAllText(Path.Combine(Local, "b.txt"), "bb")
        Directory.CreateDirectory(Path.Combine(Local, "Loc", "Sub"))
        File.WriteAllText(Path.Combine(Local, "Loc", "x.txt"), "x")
        File.WriteAllText(Path.Combine(Local, "Loc", "Sub", "y.txt"), "y")
    End Sub

    <Fact>
    Public Sub UploadFilesFolderAndCompressedFolder()
        Dim Docs = NodeNamed(Form, "Docs")
        Pick(Docs)
        ' Both paths are given as one string, each quoted and separated by a space, as a
        ' multi-select file dialog reports them.
        AnswerFileDialog("Upload files", String.Format("""{0}"" ""{1}""", Path.Combine(Local, "a.txt"), Path.Combine(Local, "b.txt")))
        Form.MB_UploadFile.PerformClick()
        Idle(Form)
        Assert.Equal("aaa", File.ReadAllText(Disk("Docs", "a.txt")))
        Assert.Equal("bb", File.ReadAllText(Disk("Docs", "b.txt")))
        Assert.Equal(100, CInt(Form.ISProgressPar_Upload.Value))
        ' "aaa" is 3 bytes, hence "3 B"; each uploaded file adds one Upload log entry, two in all.
        Assert.Equal("3 B", NodeNamed(Form, "a.txt", Docs)._Size_Str)
        Assert.Equal(2, LogEntries().Where(Function(E) E.Task = LoggingTable.LoggingEnum.Upload).Count())

        ' With a file picked rather than a folder, the folder upload still has to land in Docs,
        ' the folder that holds the picked file.
        Pick(NodeNamed(Form, "a.txt", Docs))
        AnswerFolderDialog(Path.Combine(Local, "Loc"))
        Form.MB_UploadFolder.PerformClick()
        Idle(Form)
        Assert.Equal("y", File.ReadAllText(Disk("Docs", "Loc", "Sub", "y.txt")))
        Assert.NotNull(NodeNamed(Form, "Loc", Docs))

        Pick(Docs)
        AnswerFolderDialog(Path.Combine(Local, "Loc"))
        Form.MB_UploadCompressedFile.PerformClick()
        Idle(Form)
        ' The archive keeps the folder name as its top level, so y.txt sits at Loc/Sub/y.txt;
        ' separators are normalised because entry names may use either slash.
        Using Zip = ZipFile.OpenRead(Disk("Docs", "Loc.zip"))
            Assert.Contains(Zip.Entries, Function(E) E.FullName.Replace("\", "/") = "Loc/Sub/y.txt")
        End Using
        Assert.NotNull(NodeNamed(Form, "Loc.zip", Docs))
    End Sub

    ''' <summary>A large sparse file, so a transfer of it runs long enough to cancel.</summary>
    Private Shared Sub MakeLarge(FileName As String)
        Using Stream = File.Create(FileName)
            ' 2000 × 1024 × 1024 = 2,097,152,000 bytes.
            Stream.SetLength(2000L * 1024 * 1024)
        End Using
    End Sub

    <Fact>
    Public Sub CancelStopsLargeUploadAndDownload()
        Dim Big = Path.Combine(Local, "big.bin")
        MakeLarge(Big)
        Pick(Form.GrandRoot)
        AnswerFileDialog("Upload files", Big)
        Form.MB_UploadFile.PerformClick()
        ' Cancelling only once progress is strictly between 0 and 100 makes sure the transfer is
        ' under way and not yet finished.
        WaitUntil(Function() Form.ISProgressPar_Upload.Value > 0 AndAlso Form.ISProgressPar_Upload.Value < 100)
        Form.B_cancelUpload.PerformClick()
        Idle(Form)
        Assert.False(File.Exists(Disk("big.bin")))
        ' Besides the file itself, no upload-* leftovers may remain in the account's folder under
        ' DiskRoot.
        Assert.Empty(Directory.GetFiles(Path.Combine(DiskRoot, Login), "upload-*"))

        ' The big file is moved straight into the disk folder so it exists there without an
        ' upload; a refresh is needed before it can be picked.
        File.Move(Big, Disk("big.bin"))
        Form.TSB_refresh.PerformClick()
        Idle(Form)
        Pick(NodeNamed(Form, "big.bin"))
        Dim Target = LocalFolder("down-big")
        AnswerFolderDialog(Target)
        Form.MB_Download.PerformClick()
        WaitUntil(Function() Form.ISProgressPar_Download.Value > 0 AndAlso Form.ISProgressPar_Download.Value < 100)
        Form.B_cancelDownlod.PerformClick()
        Idle(Form)
        Assert.False(File.Exists(Path.Combine(Target, "big.bin")))
    End Sub

    Private Sub DropOn(Node As CustomsItemNode, Files As String())
        ' DragEventArgs carries screen coordinates, so a point a few pixels inside the node's
        ' bounds is converted with PointToScreen to make the drop land on that node.
        Dim Point = Form.TreeListView1.PointToScreen(New Drawing.Point(Node.Bounds.X + 5, Node.Bounds.Y + 3))
        Dim Data As New DataObject(DataFormats.FileDrop, Files)
        Raise(Form.TreeListView1, "OnDragDrop", New DragEventArgs(Data, 0, Point.X, Point.Y, DragDropEffects.Copy, DragDropEffects.Copy))
        Idle(Form)
    End Sub

    <Fact>
    Public Sub DropUploadsOnlyWhenPreferencesAllow()
        ' With drag-and-drop uploading turned off the drop must do nothing; once it is on, a drop
        ' on a folder uploads into it.
        ReadOnlySettings.opt.UploadingFilesByDragDrop = False
        DropOn(NodeNamed(Form, "Docs"), {Path.Combine(Local, "a.txt")})
        Assert.False(File.Exists(Disk("Docs", "a.txt")))
        ReadOnlySettings.opt.UploadingFilesByDragDrop = True
        DropOn(NodeNamed(Form, "Docs"), {Path.Combine(Local, "a.txt")})
        Assert.True(File.Exists(Disk("Docs", "a.txt")))
        ' A drop on a file, readme.txt at the root, uploads into that file's folder, so b.txt ends
        ' up at the root.
        DropOn(NodeNamed(Form, "readme.txt"), {Path.Combine(Local, "b.txt")})
        Assert.True(File.Exists(Disk("b.txt")))
    End Sub

    <Fact>
    Public Sub UploadBasketSendsItsFilesIntoSelectedFolder()
        Pick(NodeNamed(Form, "Docs"))
        Form.B_UploadBasket.PerformClick()
        Pump()
        ' The basket window is looked up among the open forms once the click has been pumped.
        Dim Basket = Application.OpenForms.OfType(Of _UploadBasket).Single()
        Basket.AddFiles({Path.Combine(Local, "a.txt"), Path.Combine(Local, "b.txt")})
        Basket.B_Upload.PerformClick()
        ' The third column of each basket row reads "Uploaded" when its file has gone up.
        WaitUntil(Function() Basket.ListView1.Items.Cast(Of ListViewItem).All(Function(R) R.SubItems(2).Text = "Uploaded"))
        Assert.True(File.Exists(Disk("Docs", "a.txt")))
        Assert.True(File.Exists(Disk("Docs", "b.txt")))
        Dim Docs = NodeNamed(Form, "Docs")
        Dim Listed = -1
        ' ExecuteSynchronously reads the node count as soon as the upload task finishes; 4 counts
        ' the three uploaded files together with whatever Docs already held.
        Form.UploadInto({Path.Combine(Local, "Loc", "x.txt")}, Docs).ContinueWith(Sub(T) Listed = Docs.Nodes.Count, TaskContinuationOptions.ExecuteSynchronously)
        WaitUntil(Function() Listed >= 0)
        Assert.Equal(4, Listed)
        Basket.Close()
        Pump()
        ' Closing the basket must also untick its toggle button on the main form.
        Assert.False(Form.B_UploadBasket.Checked)
    End Sub

    <Fact>
    Public Sub DownloadFileAndFolder()
        Dim Target = LocalFolder("down")
        Pick(NodeNamed(Form, "readme.txt"))
        AnswerFolderDialog(Target)
        Form.MB_Download.PerformClick()
        Idle(Form)
        Assert.Equal("hello", File.ReadAllText(Path.Combine(Target, "readme.txt")))
        Pick(NodeNamed(Form, "Docs"))
        AnswerFolderDialog(Target)
        Form.MB_Download.PerformClick()
        Idle(Form)
        ' A folder download recreates the folder and its subfolders under the target, so
        ' Docs/Inner/deep.txt appears there.
        Assert.Equal("deep", File.ReadAllText(Path.Combine(Target, "Docs", "Inner", "deep.txt")))
        Assert.Equal(2, LogEntries().Where(Function(E) E.Task = LoggingTable.LoggingEnum.Download).Count())
    End Sub

    <Fact>
    Public Sub UploadFromUrlsAndAsyncTasksStatus()
        Pick(NodeNamed(Form, "Docs"))
        ' Four lines: a file URL, a line that is not a URL, a URL with "*named.txt" giving the
        ' stored name, and a URL to a missing file.
        Dim Lines = String.Join(vbCrLf, New Uri(Path.Combine(Local, "a.txt")).AbsoluteUri, "not a url", New Uri(Path.Combine(Local, "b.txt")).AbsoluteUri & "*named.txt", "file:///nowhere/missing.txt")
        Answer(Of _AddUrls)(Sub(D)
                                D.T_UrlsLines.Text = Lines
                                D.B_OK.PerformClick()
                            End Sub)
        Dim Seen = Messages()
        Form.MB_UploadUrl.PerformClick()
        Idle(Form)
        WaitUntil(Function() File.Exists(Disk("Docs", "a.txt")) AndAlso File.Exists(Disk("Docs", "named.txt")))
        ' Only the invalid line raises a message; the other three become tasks, of which the
        ' missing file fails.
        Assert.Contains("url", Seen.Single())
        Dim Statuses As List(Of String) = Nothing
        Dim Left = -1
        Answer(Of _RemoteUploadStatus)(Sub(D)
                                           Dim Grid = D.DataGridView1
                                           For Each Row As DataGridViewRow In Grid.Rows
                                               ' A mouse-up on the refresh-status cell of every row
                                               ' asks each task for its status; the handler then
                                               ' waits until every status cell is filled.
                                               Raise(Grid, "OnCellMouseUp", New DataGridViewCellMouseEventArgs(Grid.Columns("Col_RefreshStatus").Index, Row.Index, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
                                           Next
                                           WaitUntil(Function() Grid.Rows.Cast(Of DataGridViewRow).All(Function(R) R.Cells("Col_Status").Value IsNot Nothing))
                                           Statuses = Grid.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("Col_Status").Value)).ToList()
                                           ' Clearing row 0 leaves 2 of the 3 rows; the toolbar
                                           ' clear then empties the list, and the AsyncTasks
                                           ' collection on disk must be empty too.
                                           Raise(Grid, "OnCellMouseUp", New DataGridViewCellMouseEventArgs(Grid.Columns("Col_Clear").Index, 0, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
                                           Left = Grid.Rows.Count
                                           Raise(D.ToolStrip1, "OnItemClicked", New ToolStripItemClickedEventArgs(D.B_clear))
                                           D.Close()
                                       End Sub)
        Form.B_ShowAsyncTasksStatus.PerformClick()
        WaitUntil(Function() Left >= 0)
        Assert.Equal(2, Statuses.Where(Function(S) S.StartsWith("Operation completed")).Count())
        Assert.Equal(1, Statuses.Where(Function(S) S.StartsWith("Operation failed")).Count())
        Assert.Equal(2, Left)
        Using DB As New LiteDB.LiteDatabase(Path.Combine(SettingsFolder(), "AsyncTasks.db"))
            Assert.Equal(0, DB.GetCollection(Of AsyncTasksTB)("AsyncTasks").Count())
        End Using
    End Sub

    <Fact>
    Public Sub SendToDownloadManagerAndServices()
        Dim Links = LocalFolder("idm")
        Dim Clouds = LocalFolder("clouds")
        ' These variables send the download-manager link list and each service's copy to local
        ' folders, so the results can be read back.
        Environment.SetEnvironmentVariable("IDM_LINKS_DIR", Links)
        Environment.SetEnvironmentVariable("EXPORT_TO_CLOUD_ROOT", Clouds)
        Pick(NodeNamed(Form, "readme.txt"))
        Form.B_SendToIDM.PerformClick()
        WaitUntil(Function() File.Exists(Path.Combine(Links, "idm-links.txt")))
        ' The link file holds one line: the file URL, a tab, then the file name.
        Assert.Equal(New Uri(Disk("readme.txt")).AbsoluteUri & vbTab & "readme.txt", File.ReadAllLines(Path.Combine(Links, "idm-links.txt")).Single())

        For Each Item In {Form.MB_Dropbox, Form.MB_PCloud, Form.MB_Fembed, Form.B_SendToDailymotion}
            Item.PerformClick()
            Idle(Form)
        Next
        For Each Service In {"Dropbox", "pCloud", "Fembed", "Dailymotion"}
            Assert.Equal("hello", File.ReadAllText(Path.Combine(Clouds, Service, "readme.txt")))
        Next
        ' The four sends leave the upload bar at 100 and add four SendURL entries.
        Assert.Equal(100, CInt(Form.ISProgressPar_Upload.Value))
        Assert.Equal(4, LogEntries().Where(Function(E) E.Task = LoggingTable.LoggingEnum.SendURL).Count())
        ' With a folder picked, a send shows exactly one message.
        Pick(NodeNamed(Form, "Docs"))
        Dim Seen = Messages()
        Form.MB_Dropbox.PerformClick()
        Idle(Form)
        Assert.Single(Seen)
    End Sub
End Class
