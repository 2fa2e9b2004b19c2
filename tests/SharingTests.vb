Imports System.IO
Imports System.Net
Imports YandexDiskClient

Public Class SharingTests
    Inherits SignedInTests

    ''' <summary>Shares Node from its context menu; Answer runs on the share dialog, which is then closed.</summary>
    Private Function Share(Node As CustomsItemNode, Optional Answer As Action(Of _AddUrls) = Nothing) As String
        Dim Link As String = Nothing
        ' The parameter named Answer hides the harness method, so the harness call is qualified.
        ' The caller's action runs before the link text is read, so any change it makes, such as
        ' shortening, ends up in the returned link.
        Harness.Answer(Of _AddUrls)(Sub(D)
                                        Answer?.Invoke(D)
                                        Link = D.T_UrlsLines.Text
                                        D.Close()
                                    End Sub)
        Pick(Node)
        Form.MB_SharePublic.PerformClick()
        ' Link stays Nothing until the share dialog has been answered, which makes it the signal
        ' to stop waiting.
        WaitUntil(Function() Link IsNot Nothing)
        Idle(Form)
        Return Link
    End Function

    <Fact>
    Public Sub ShareShowsLinkThenUnShareRemovesIt()
        Dim Link = Share(NodeNamed(Form, "readme.txt"))
        Assert.Matches("^https://yadi.sk/d/\w+$", Link)
        Dim Readme = NodeNamed(Form, "readme.txt")
        ' A shared item is drawn in the colour RGB 0, 97, 213.
        Assert.Equal(Drawing.Color.FromArgb(0, 97, 213).ToArgb(), Readme.ForeColor.ToArgb())
        Pick(Readme)
        Assert.Equal(Link, DirectCast(Form.PropertyGridEx1.SelectedObject, ItemProperties).PublicLink)
        ' The context menu is shown and pumped so that the visibility of its items reflects the
        ' now-shared row: Unshare is visible and Share is hidden.
        Form.ContextMenuStrip2.Show(Form, New Drawing.Point(10, 10))
        Pump()
        Assert.True(Form.MB_UnShare.Visible)
        Assert.False(Form.MB_SharePublic.Visible)
        Form.ContextMenuStrip2.Close()
        Form.MB_UnShare.PerformClick()
        Idle(Form)
        ' Unsharing clears the node's link. A folder is then shared too, so the log ends with two
        ' Share entries and at least one UnShare entry.
        Assert.Null(NodeNamed(Form, "readme.txt")._SharesLink)
        Assert.Matches("^https://yadi.sk/d/\w+$", Share(NodeNamed(Form, "Docs")))
        Assert.NotNull(NodeNamed(Form, "Docs")._SharesLink)
        Dim Tasks = LogEntries().Select(Function(E) E.Task).ToList()
        Assert.Equal(2, Tasks.Where(Function(T) T = LoggingTable.LoggingEnum.Share).Count())
        Assert.Contains(LoggingTable.LoggingEnum.UnShare, Tasks)
    End Sub

    <Fact>
    Public Sub ShortenReplacesLinkWithShortOneThatRedirects()
        ' Binding to port 0 makes the system pick a free port. That number is read and the
        ' listener is released so the shortener can bind to it.
        Dim Listener As New Net.Sockets.TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        Dim Port = DirectCast(Listener.LocalEndpoint, IPEndPoint).Port
        Listener.Stop()
        ' The server runs on a background thread so it cannot keep the test process alive. The
        ' pause gives it time to start listening.
        Dim Server As New Threading.Thread(Sub() Shortener.Serve(String.Format("http://127.0.0.1:{0}/", Port))) With {.IsBackground = True}
        Server.Start()
        Threading.Thread.Sleep(300)
        ' The program finds the shortener through this environment variable. Unlike the server's
        ' prefix, this value has no trailing slash.
        Environment.SetEnvironmentVariable("SHORTENER_URL", String.Format("http://127.0.0.1:{0}", Port))
        Dim LongLink As String = Nothing
        Dim ShortLink = Share(NodeNamed(Form, "readme.txt"), Sub(D)
                                                             LongLink = D.T_UrlsLines.Text
                                                             ' The long link is recorded before the shorten box
                                                             ' is clicked. The action then waits for the text to
                                                             ' change, so Share returns the short link.
                                                             Raise(D.CB_Shorten, "OnClick", EventArgs.Empty)
                                                             WaitUntil(Function() D.T_UrlsLines.Text <> LongLink)
                                                         End Sub)
        Assert.Matches("^http://127.0.0.1:\d+/\w+$", ShortLink)
        Dim Request = DirectCast(WebRequest.Create(ShortLink), HttpWebRequest)
        ' Redirects are not followed, so the server's own answer can be checked: a 302 whose
        ' Location header is exactly the long link.
        Request.AllowAutoRedirect = False
        Using Response = DirectCast(Request.GetResponse(), HttpWebResponse)
            Assert.Equal(HttpStatusCode.Redirect, Response.StatusCode)
            Assert.Equal(LongLink, Response.Headers("Location"))
        End Using
    End Sub

    <Fact>
    Public Sub AccountSharedLinksListAndExport()
        ' Both items are published straight through the shared client before the window opens.
        ' Wait blocks until each call has finished, so the list starts with two links.
        MainForm.ydx.Publish("disk:/readme.txt", True).Wait()
        MainForm.ydx.Publish("disk:/Docs", True).Wait()
        Dim Txt = Path.Combine(Path.GetTempPath(), "ydc-links.txt")
        Dim Xlsx = Path.Combine(Path.GetTempPath(), "ydc-links.xlsx")
        File.Delete(Txt)
        File.Delete(Xlsx)
        Dim Status As String = Nothing
        Dim Saved As Boolean
        Answer(Of _GetAccountSharedLinks)(Sub(D)
                                              ' The list loads after the window opens, so the
                                              ' answer waits until loading has stopped and at
                                              ' least one row is present.
                                              WaitUntil(Function() Not D.ProgressIndicator1.IsRunning AndAlso D.DataGridView1.RowCount > 0)
                                              Status = D.L_status.Text
                                              AnswerFileDialog("Save Text File", Txt)
                                              D.B_ExportToTxt.PerformClick()
                                              ' As in the item export, the first Excel save is
                                              ' given the name without its extension. Saved
                                              ' records whether Xlsx exists afterwards, and the
                                              ' second save to that name is answered through
                                              ' Messages.
                                              AnswerFileDialog("Save Excel File", Path.ChangeExtension(Xlsx, Nothing))
                                              D.B_ExportToExecl.PerformClick()
                                              Saved = File.Exists(Xlsx)
                                              Messages()
                                              AnswerFileDialog("Save Excel File", Xlsx)
                                              D.B_ExportToExecl.PerformClick()
                                              D.Close()
                                          End Sub)
        Form.MB_GetAccountSharedLinks.PerformClick()
        WaitUntil(Function() Status IsNot Nothing)
        Assert.Equal("2 items", Status)
        Assert.True(Saved)
        Dim Lines = File.ReadAllLines(Txt)
        Assert.Equal(2, Lines.Length)
        ' Each text line is written as name, type, link, and a folder's type appears as "dir".
        Assert.Contains(Lines, Function(L) L.StartsWith("Docs,dir,https://yadi.sk/d/"))
        Using Package As New OfficeOpenXml.ExcelPackage(New FileInfo(Xlsx))
            Assert.Equal(2, Package.Workbook.Worksheets(1).Dimension.Rows)
        End Using
    End Sub

    <Fact>
    Public Sub SharedFolderExplorerListsOpensAndDownloads()
        ' SetLength makes a 2000 MiB file (2,097,152,000 bytes) without writing its data. Its
        ' download is therefore expected to still be running when it is cancelled below.
        Using Stream = File.Create(Disk("Docs", "big.bin"))
            Stream.SetLength(2000L * 1024 * 1024)
        End Using
        MainForm.ydx.Publish("disk:/Docs", True).Wait()
        Dim Link = MainForm.ydx.GetFileFolderMetadata("disk:/Docs", False, Nothing).Result.RootPublicUrl
        Dim Output = LocalFolder("explorer")
        Dim Seen = Messages()
        Dim Done = False
        Answer(Of _SharedFolderExplorer)(Sub(D)
                                             Dim Grid = D.DataGridView1
                                             ' An unknown link must produce a message box whose
                                             ' text starts with "DiskNotFoundError". Seen collects
                                             ' that text.
                                             D.T_sharedfolderurl.Text = "https://yadi.sk/d/nope"
                                             D.T_sharedfolderurl.PerformButtonClick()
                                             WaitUntil(Function() Seen.Count > 0)
                                             Assert.StartsWith("DiskNotFoundError", Seen(0))

                                             D.T_sharedfolderurl.Text = Link
                                             D.T_sharedfolderurl.PerformButtonClick()
                                             ' Docs holds Inner and big.bin, so two rows are
                                             ' expected: one folder and one file. The owner shown
                                             ' is the test login.
                                             WaitUntil(Function() Grid.Rows.Count = 2)
                                             Assert.Equal(Login, D.L_OwnerName.Text)
                                             Assert.Equal("Docs", D.L_PublicFolderName.Text)
                                             Assert.Equal("1", D.L_FoldersCount.Text)
                                             Assert.Equal("1", D.L_FilesCount.Text)

                                             Dim Inner = Grid.Rows.Cast(Of DataGridViewRowEX).Single(Function(R) R._Name = "Inner")
                                             ' Double-clicking a row opens that folder in the
                                             ' grid. Here Inner is opened to reach deep.txt.
                                             Raise(Grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(2, Inner.Index))
                                             WaitUntil(Function() Grid.Rows.Cast(Of DataGridViewRowEX).Any(Function(R) R._Name = "deep.txt"))
                                             Dim Deep = Grid.Rows.Cast(Of DataGridViewRowEX).Single(Function(R) R._Name = "deep.txt")
                                             ' The folder picker is answered before the start cell
                                             ' is clicked. The download is complete only when the
                                             ' file exists and the row's progress reaches 100.
                                             AnswerFolderDialog(Output)
                                             Raise(Grid, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(D.Col_Start.Index, Deep.Index, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
                                             WaitUntil(Function() File.Exists(Path.Combine(Output, "deep.txt")) AndAlso CInt(Deep.Cells("Col_Prog").Value) = 100)
                                             Assert.Equal("deep", File.ReadAllText(Path.Combine(Output, "deep.txt")))

                                             ' The row typed "Root" leads back to the top of the
                                             ' shared folder, where big.bin is listed.
                                             Dim Home = Grid.Rows.Cast(Of DataGridViewRowEX).Single(Function(R) R._Type = "Root")
                                             Raise(Grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(2, Home.Index))
                                             WaitUntil(Function() Grid.Rows.Cast(Of DataGridViewRowEX).Any(Function(R) R._Name = "big.bin"))
                                             Dim Big = Grid.Rows.Cast(Of DataGridViewRowEX).Single(Function(R) R._Name = "big.bin")
                                             Raise(Grid, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(D.Col_Start.Index, Big.Index, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
                                             ' Cancelling waits for some progress, so the download
                                             ' is stopped mid-way. After that the row must read
                                             ' "Cancelled" and no file may be left.
                                             WaitUntil(Function() CInt(Big.Cells("Col_Prog").Value) > 0)
                                             Raise(Grid, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(D.Col_Cancel.Index, Big.Index, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
                                             WaitUntil(Function() CStr(Big.Cells("Col_Status").Value) = "Cancelled")
                                             Assert.False(File.Exists(Path.Combine(Output, "big.bin")))
                                             D.Close()
                                             ' Done is the signal the outer WaitUntil needs,
                                             ' because every check runs inside the answer.
                                             Done = True
                                         End Sub)
        Form.MB_SharedFolderExplorer.PerformClick()
        WaitUntil(Function() Done)
    End Sub

    <Fact>
    Public Sub RecentlyUploadedFilesListNewestFirst()
        File.WriteAllText(Disk("Docs", "newest.txt"), "n")
        ' newest.txt is dated five minutes ahead of now, so it is the most recent file and must
        ' head the list.
        File.SetLastWriteTime(Disk("Docs", "newest.txt"), Date.Now.AddMinutes(5))
        Dim Names As List(Of String) = Nothing
        Dim Bar As Integer
        Answer(Of _LatestUploadedFiles)(Sub(D)
                                            D.T_limit.Text = "3"
                                            D.T_limit.PerformButtonClick()
                                            ' A limit of 3 is applied. The answer waits for
                                            ' exactly three rows and a full progress bar before
                                            ' reading them.
                                            WaitUntil(Function() D.DataGridView1.Rows.Count = 3 AndAlso D.ProgressBar1.Value = 100)
                                            Names = D.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells(D.Col_Name.Index).Value)).ToList()
                                            ' The path is given from the disk root with a leading
                                            ' slash, and the type is a MIME type.
                                            Assert.Equal("/Docs/newest.txt", CStr(D.DataGridView1.Rows(0).Cells(D.Col_Path.Index).Value))
                                            Assert.Equal("text/plain", CStr(D.DataGridView1.Rows(0).Cells(D.Col_Type.Index).Value))
                                            Bar = D.ProgressBar1.Value
                                            D.Close()
                                        End Sub)
        Form.RecentlyUploadedFilesToolStripMenuItem.PerformClick()
        ' Names and Bar are read right after the click, with no wait. The click must therefore not
        ' return before the answer has closed the window.
        Assert.Equal(3, Names.Count)
        Assert.Equal("newest.txt", Names(0))
        Assert.Equal(100, Bar)
    End Sub
End Class
