' Drives the main window's actions against a Yandex Disk account. Logging in creates the shared
' client and the Home node of the tree, and the listing, file, transfer and sharing handlers then
' work through that client and the selected or checked tree nodes. Listing goes through
' Get_FoldersFiles and LoadMoreItems, which page results into a node and keep the Load more
' button's Tag as the cursor for the next page. Each file operation calls the client, logs to the
' status label and then hands the affected folder node to a refresh helper. Uploads and downloads
' use form-level cancellation sources and progress reporters, which the cancel buttons and
' progress bars also use.
Imports ISisFunctions
Imports YandexDiskSDK
Imports YandexDiskSDK.JSON
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when the login dialog closes with OK. The tree is emptied before the token is
    ''' checked, so an empty token leaves an empty tree with nothing newly enabled. On success it
    ''' sets up the client, the quota label, the saved login, the fonts and the Home node in that
    ''' order, and enables the controls last. A YandexException skips every later step.
    ''' </summary>
    Private Async Sub LoginToDisk() Handles B_login.Click
        Dim LoginDialog As New _login()
        If LoginDialog.ShowDialog() = DialogResult.OK Then
            TreeListView1.Nodes.Clear()
            TreeListView1.Refresh()
            If String.IsNullOrEmpty(LoginDialog.T_AccessToken.Text) Then Exit Sub
            ProgressIndicator1.Start()
            Try
                ' Connections are closed after each request and time out after 30 minutes. The
                ' proxy fields are copied from the settings at each login, so changes to them take
                ' effect on the next login.
                Dim cSettings As New ConnectionSettings With {
                    .CloseConnection = True,
                    .TimeOut = TimeSpan.FromMinutes(30),
                    .Proxy = New ProxyConfig With {
                        .ProxyIP = ReadOnlySettings.opt.ProxyIP,
                        .ProxyPort = ReadOnlySettings.opt.ProxyPort,
                        .ProxyUsername = ReadOnlySettings.opt.ProxyUsername,
                        .ProxyPassword = ReadOnlySettings.opt.ProxyPassword,
                        .SetProxy = ReadOnlySettings.opt.SetProxy}}
                ' Replaces the form-wide client. Every later call through ydx uses this instance,
                ' so logging in again switches them all to the new token.
                ydx = New YClient(LoginDialog.T_AccessToken.Text, utilitiez.DestinationType.disk, cSettings)
                Dim UserInfo As JSON_UserInfo = Await ydx.UserInfo()
                ' Shows used and total space, each formatted by ConvSize, followed by Paid or Free
                ' from the account flag.
                L_UsageResult.Text = String.Format("Quota: {0}/{1} - ({2})", ConvSize(UserInfo.used_space), ConvSize(UserInfo.total_space), If(UserInfo.is_paid, "Paid", "Free"))
                ProgressIndicator1.Stop()
                Dim LoginNode = LoginDialog.LoginNode
                ' The login entry's last-used time is stamped and written back only after the user
                ' info call has accepted the token.
                LoginNode._UsedDate = DateTime.Now
                ReadOnlySettings.CLoginAPI.Update.Yandex(LoginNode)
                ' FontSize is used as an index into {8, 10, 12}, so a setting of 1 gives a
                ' 10-point font; it must be 0, 1 or 2. The image list and font prepared here are
                ' given to the tree before any node is added.
                Await Core.Post_Opation({8, 10, 12}(ReadOnlySettings.opt.FontSize), ReadOnlySettings.opt.FontName)
                TreeListView1.ImageList = Core.LstImg
                TreeListView1.Font = Core.CostmFont
                ' The Home node stands for the account root path '/'. Its size is the account's
                ' used space, not a total taken from a folder listing.
                GrandRoot = New CustomsItemNode With {
                    .Text = "Home",
                    ._Name = "Home",
                    ._Path = "/",
                    ._ID = "0",
                    ._Size_Int = UserInfo.used_space,
                    ._Size_Str = ConvSize(UserInfo.used_space),
                    ._FileOrFolder = CustomsItemNode.TypeEnum.Root}
                TreeListView1.Nodes.Add(GrandRoot)
                GrandRoot.ImageIndex = 1
                ' Loads the first page of the root with the limit from settings; further pages
                ' come through the Load more button.
                Await Get_FoldersFiles(GrandRoot, ReadOnlySettings.opt.LimitResults, 0)
                FuncCore.Logging(LoggingTable.LoggingEnum.Login, String.Format("<{0}> Successfully Logged-in", UserInfo.user.display_name), Nothing)
                ' These controls are only enabled after the tree has been filled, so refresh and
                ' tasks become available once GrandRoot and the client exist.
                TSB_refresh.Enabled = True
                TSB_tasks.Enabled = True
                ToolStrip1.Enabled = True
                L_UsageResult.Enabled = True
                P_Properties.Enabled = True
                CB_ShowPreview.Checked = ReadOnlySettings.opt.ShowImageThumbnail
                Status(L_status)
            Catch ex As YandexException
                ' Only YandexException is caught here; other exceptions leave the handler.
                ThrowError(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Re-reads the tree from the root's first page. All loaded subfolders are dropped, so expanded
    ''' folders must be opened again. The indicator only covers the clear, because Get_FoldersFiles
    ''' starts and stops its own.
    ''' </summary>
    Private Async Sub RefreshAllFolders() Handles TSB_refresh.Click
        ProgressIndicator1.Start()
        GrandRoot.Nodes.Clear()
        TreeListView1.Refresh()
        ProgressIndicator1.Stop()
        Await Get_FoldersFiles(GrandRoot, ReadOnlySettings.opt.LimitResults, 0)
    End Sub

    ''' <summary>
    ''' Drops the node's loaded children and reloads its first page. Callers cannot await this,
    ''' because it is an Async Sub.
    ''' </summary>
    Private Async Sub ReloadNode(Node As CustomsItemNode)
        Node.Nodes.Clear()
        Await Get_FoldersFiles(Node, ReadOnlySettings.opt.LimitResults, 0)
    End Sub

    ''' <summary>
    ''' For a file the parent folder is refreshed; for a directory or the root, the node itself is
    ''' refreshed.
    ''' </summary>
    Private Async Sub RefreshNodeOrParent(Node As CustomsItemNode)
        Await RefreshAfterTaskFire(DirectCast(If(Node._FileOrFolder = CustomsItemNode.TypeEnum.Directory OrElse Node._FileOrFolder = CustomsItemNode.TypeEnum.Root, Node, Node.ParentNode), CustomsItemNode), False)
    End Sub

    ''' <summary>
    ''' These wrappers all pass False to RefreshAfterTaskFire. As Async Subs they start the refresh
    ''' without giving the caller anything to await, so several can run at once, as they do in
    ''' CopyOrMoveItems.
    ''' </summary>
    Private Async Sub RefreshAfterCopy(Node As CustomsItemNode)
        Await RefreshAfterTaskFire(Node, False)
    End Sub

    Private Async Sub RefreshAfterMove(Node As CustomsItemNode)
        Await RefreshAfterTaskFire(Node, False)
    End Sub

    ''' <summary>
    ''' Unlike its neighbours, this returns a Task, so UploadInto can await the refresh before
    ''' returning its result.
    ''' </summary>
    Private Async Function RefreshAfterUpload(Node As CustomsItemNode) As Task
        Await RefreshAfterTaskFire(Node, False)
    End Function

    Private Async Sub RefreshAfterFolderUpload(Node As CustomsItemNode)
        Await RefreshAfterTaskFire(Node, False)
    End Sub

    Private Async Sub RefreshAfterDownload(Node As CustomsItemNode)
        Await RefreshAfterTaskFire(Node, False)
    End Sub

    Private Async Sub RefreshAfterRemoteUpload(Node As CustomsItemNode)
        Await RefreshAfterTaskFire(Node, False)
    End Sub

    ''' <summary>
    ''' Fetches one page of Root's children starting at OffSet, turns each entry into a node and
    ''' appends it under Root. The folder and file counters are set to this page's counts, while
    ''' LoadMoreItems adds to them instead. Load more is enabled with a cursor when more items exist
    ''' but is not disabled here, so a caller starting a new listing clears it first, as
    ''' RefreshSelectedFolder does.
    ''' </summary>
    Private Async Function Get_FoldersFiles(Root As CustomsItemNode, Limit As Integer, OffSet As Integer) As Task
        ProgressIndicator1.Start()
        Try
            Dim Result As JSONFilesandFolders = Await ydx.ListAllFilesAndFolders(Root._Path, utilitiez.Fields.items__grouping, Limit, OffSet, True, "S", utilitiez.Sort._path)
            L_FoldersCount.Text = CStr(Result.FoldersCount)
            L_FileCount.Text = CStr(Result.FilesCount)
            For Each Entry In Result.Entries.items
                Dim Node As CustomsItemNode = MakeSingleNode(Entry)
                Root.Nodes.Add(Node)
                ' The image index is the node type's enum value, so the image list order must
                ' follow TypeEnum.
                Node.ImageIndex = CInt(Node._FileOrFolder)
            Next
            If Result.HasMore Then
                ' Cursor for the next page: with Limit 50 and OffSet 0 the next request starts at
                ' 50, then at 100. Root is stored so the next page lands in the same folder even
                ' if the selection changes.
                B_LoadMore.Tag = New Pageing With {.Limit = Limit, .OffSet = OffSet + Limit, .Root = Root}
                B_LoadMore.Enabled = True
            End If
        Catch ex As YandexException
            ThrowError(ex.Message)
        End Try
        ' Also runs after a failed request, so Root is expanded and the indicator stopped in both
        ' cases.
        Root.Expand()
        ' The top node's checkbox is switched off after each listing, which keeps Home out of the
        ' checked-item delete, copy and move batches.
        Root.RootNode.CheckBoxEnabled = False
        ProgressIndicator1.Stop()
    End Function

    ''' <summary>
    ''' Reads the cursor that Get_FoldersFiles or its own last run stored in the button's Tag, and
    ''' appends the next page under that same folder. The button is only enabled after a cursor has
    ''' been stored there.
    ''' </summary>
    Private Async Sub LoadMoreItems() Handles B_LoadMore.Click
        Dim Paging As Pageing = DirectCast(B_LoadMore.Tag, Pageing)
        ProgressIndicator1.Start()
        Dim Result As JSONFilesandFolders
        Try
            Result = Await ydx.ListAllFilesAndFolders(Paging.Root._Path, utilitiez.Fields.items__grouping, Paging.Limit, Paging.OffSet, True, "S", utilitiez.Sort._path)
        Catch ex As YandexException
            ' ThrowError stops the indicator; the button stays enabled for another try.
            ThrowError(ex.Message)
            Exit Sub
        End Try
        ' The labels hold running totals parsed back from their own text: 30 folders shown plus a
        ' page with 5 more gives 35.
        L_FoldersCount.Text = CStr(CDbl(L_FoldersCount.Text) + Result.FoldersCount)
        L_FileCount.Text = CStr(CDbl(L_FileCount.Text) + Result.FilesCount)
        For Each Entry In Result.Entries.items
            Dim Node As CustomsItemNode = MakeSingleNode(Entry)
            Paging.Root.Nodes.Add(Node)
            Node.ImageIndex = CInt(Node._FileOrFolder)
        Next
        If Result.HasMore Then
            ' Moves the cursor one page further. When the server reports no more items the button
            ' is disabled, which ends paging for this folder.
            B_LoadMore.Tag = New Pageing With {.Limit = Paging.Limit, .OffSet = Paging.OffSet + Paging.Limit, .Root = Paging.Root}
            B_LoadMore.Enabled = True
        Else
            B_LoadMore.Enabled = False
        End If
        ' Collapsing and then expanding again redraws the folder with the appended rows.
        Paging.Root.Collapse()
        Paging.Root.Expand()
        ProgressIndicator1.Stop()
    End Sub

    ''' <summary>
    ''' A double-click fetches a folder's first page only while it has no children yet, so folders
    ''' already opened are not fetched again. Files and the Root node are ignored, because only the
    ''' Directory type passes the check.
    ''' </summary>
    Private Async Sub RefreshSelectedFolder() Handles TreeListView1.MouseDoubleClick
        If TreeListView1.SelectedItems.Count > 0 Then
            Dim SelectedNode As CustomsItemNode = DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode)
            If SelectedNode._FileOrFolder = CustomsItemNode.TypeEnum.Directory AndAlso SelectedNode.Nodes.Count <= 0 Then
                ProgressIndicator1.Start()
                SelectedNode.Nodes.Clear()
                ' Disabled before the new listing, so the button cannot keep paging a different
                ' folder. Get_FoldersFiles enables it again if this folder has more items.
                B_LoadMore.Enabled = False
                Await Get_FoldersFiles(SelectedNode, ReadOnlySettings.opt.LimitResults, 0)
                ProgressIndicator1.Stop()
                If SelectedNode.IsExpanded Then
                    SelectedNode.Collapse()
                    SelectedNode.Expand()
                Else
                    SelectedNode.Collapse()
                    SelectedNode.Expand()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates the new folder directly under the selected node's path; the context menu enables
    ''' this only for the root or a directory. The name box is pre-filled with a six-character
    ''' random name that the user can overwrite.
    ''' </summary>
    Private Async Sub CreateFolderInSelected() Handles MB_CreateNewFolder.Click
        Dim SelectedNode As CustomsItemNode = DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode)
        Dim NewFolderDialog As New _CreateNewFolder()
        With NewFolderDialog
            .T_NewFolderName.Text = GenerateRandomString.RandomString(6)
        End With
        If NewFolderDialog.ShowDialog() = DialogResult.OK Then
            ProgressIndicator1.Start()
            Try
                Await ydx.CreateNewFolder(SelectedNode._Path, NewFolderDialog.T_NewFolderName.Text)
                L_status.Text = FuncCore.Logging(LoggingTable.LoggingEnum.Create, String.Format("Folder <{0}> Created", NewFolderDialog.T_NewFolderName.Text), Nothing)
                ' The refresh runs only after the create call succeeds, because an exception jumps
                ' straight to the catch.
                Await RefreshAfterTaskFire(TaskKind.CREATE, New List(Of CustomsItemNode) From {SelectedNode}, Nothing)
            Catch ex As YandexException
                ThrowError(ex.Message)
            End Try
            ProgressIndicator1.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, sends the item to the trash, and logs it only when the call returns
    ''' True. The refresh sits outside the try and runs after the indicator stops.
    ''' </summary>
    Private Async Sub DeleteSelectedItem() Handles MB_Delete.Click
        Dim SelectedNode As CustomsItemNode = DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode)
        If MessageBox.Show(String.Format("Are you sure about deleting [{0}] . ?", SelectedNode._Name), "Deleting", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ProgressIndicator1.Start()
            Try
                If Await ydx.TrashFileFolder(SelectedNode._Path) Then L_status.Text = FuncCore.Logging(LoggingTable.LoggingEnum.Delete, String.Format("{0} <{1}> Deleted", SelectedNode._FileOrFolder, SelectedNode._Path), Nothing)
            Catch ex As YandexException
                ThrowError(ex.Message)
            End Try
            ProgressIndicator1.Stop()
            Await RefreshAfterTaskFire(TaskKind.DELETE, New List(Of CustomsItemNode) From {SelectedNode}, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Works on a snapshot of the checked nodes taken before the prompt; with nothing checked it
    ''' exits without asking. Items are trashed one at a time, and a YandexException ends the loop,
    ''' leaving the later items in place, before the list is refreshed.
    ''' </summary>
    Private Async Sub DeleteCheckedItems() Handles DeleteAllCheckedItems.Click
        Dim CheckedNodes As List(Of CustomsItemNode) = TreeListView1.CheckedItems.Cast(Of CustomsItemNode)().ToList()
        If Not CheckedNodes.Any() Then Exit Sub
        If MessageBox.Show(String.Format("Are you sure about deleting [{0}] item/s. ?", CheckedNodes.Count), "Deleting", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ProgressIndicator1.Start()
            Try
                For Each Node As CustomsItemNode In CheckedNodes
                    If Await ydx.TrashFileFolder(Node._Path) Then L_status.Text = FuncCore.Logging(LoggingTable.LoggingEnum.Delete, String.Format("{0} <{1}> Deleted", Node._FileOrFolder, Node._Path), Nothing)
                Next
                L_status.Text = String.Format("[{0}] Item Successully Deleted", CheckedNodes.Count)
            Catch ex As YandexException
                ThrowError(ex.Message)
            End Try
            ProgressIndicator1.Stop()
            Await RefreshAfterTaskFire(TaskKind.DELETE, CheckedNodes, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' For a file, the dialog splits the name into base and extension. For a folder it shows the
    ''' last path segment and turns the extension box off. Example: '/docs/report.pdf' shows
    ''' 'report' and '.pdf', and entering 'summary' renames it to 'summary.pdf', since the new name
    ''' is always the base followed by the extension box text.
    ''' </summary>
    Private Async Sub RenameSelectedItem() Handles MB_Rename.Click
        Dim SelectedNode As CustomsItemNode = DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode)
        Dim Extension As String = Path.GetExtension(SelectedNode._Path)
        Dim RenameDialog As New _Rename()
        With RenameDialog
            .T_Ext.Text = Extension
            .T_Ext.EnabledCalc = SelectedNode._FileOrFolder <> CustomsItemNode.TypeEnum.Directory
            ' Folder paths may end with '/', so that is trimmed before splitting: '/docs/photos/'
            ' gives 'photos'.
            .T_FileName.Text = If(SelectedNode._FileOrFolder <> CustomsItemNode.TypeEnum.Directory, Path.GetFileNameWithoutExtension(SelectedNode._Path), SelectedNode._Path.TrimEnd("/"c).Split("/"c).Last())
        End With
        If RenameDialog.ShowDialog() = DialogResult.OK Then
            ProgressIndicator1.Start()
            Try
                If Await ydx.RenameFileFolder(SelectedNode._Path, RenameDialog.T_FileName.Text & RenameDialog.T_Ext.Text) Then
                    L_status.Text = FuncCore.Logging(LoggingTable.LoggingEnum.Rename, String.Format("{0} <{1}> Successully Renamed to: <{2}>", SelectedNode._FileOrFolder, SelectedNode._Path, RenameDialog.T_FileName.Text), Nothing)
                    ' The parent is refreshed so that it lists the item under its new name; a node
                    ' of the Root type refreshes itself.
                    Dim ParentNode As CustomsItemNode = DirectCast(If(SelectedNode._FileOrFolder = CustomsItemNode.TypeEnum.Root, SelectedNode, SelectedNode.ParentNode), CustomsItemNode)
                    Await RefreshAfterTaskFire(TaskKind.RENAME, New List(Of CustomsItemNode) From {ParentNode}, Nothing)
                End If
            Catch ex As YandexException
                ThrowError(ex.Message)
            End Try
            ProgressIndicator1.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Both menu items share this handler: clicking Move turns the move toggle on, and clicking
    ''' Copy leaves it off.
    ''' </summary>
    Private Sub MB_CopyMove_Click(sender As Object, e As EventArgs) Handles MB_Copy.Click, MB_Move.Click
        CopyOrMoveItems(New List(Of CustomsItemNode) From {DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode)}, sender Is MB_Move)
    End Sub

    ''' <summary>
    ''' Passes every checked node, or none; CopyOrMoveItems ignores an empty list.
    ''' </summary>
    Private Sub CopyMoveAllCheckedItems_Click(sender As Object, e As EventArgs) Handles CopyAllCheckedItems.Click, MoveAllCheckedItems.Click
        CopyOrMoveItems(TreeListView1.CheckedItems.Cast(Of CustomsItemNode)().ToList(), sender Is MoveAllCheckedItems)
    End Sub

    ''' <summary>
    ''' Lists Nodes in the _Move window, Move setting its toggle. Once it closes with OK, each item is
    ''' copied, or with the toggle on moved, into the folder opened last in its tree under its new name;
    ''' then the folder they went to is refreshed, and after a move the folders they left.
    ''' </summary>
    Private Async Sub CopyOrMoveItems(Nodes As List(Of CustomsItemNode), Move As Boolean)
        ' An empty list returns before any dialog is shown.
        If Not Nodes.Any() Then Exit Sub
        Using MoveDialog As New _Move()
            MoveDialog.Togle_CopyMove.Checked = Move
            For Each Node In Nodes
                MoveDialog.DataGridView1.Rows.Add(Node._Path, Node._Name, Node._FileOrFolder)
            Next
            ' Leaving inside Using still disposes the dialog. An empty chosen path is treated the
            ' same as a cancel.
            If MoveDialog.ShowDialog() <> DialogResult.OK OrElse String.IsNullOrEmpty(MoveDialog._RootPath) Then Exit Sub
            Dim TargetPath = MoveDialog._RootPath
            ' The toggle is read back because the user can switch between copy and move inside the
            ' dialog.
            Move = MoveDialog.Togle_CopyMove.Checked
            ProgressIndicator1.Start()
            Try
                ' The grid rows drive the work, not Nodes, so names edited in the dialog's
                ' new-name column become the destination names.
                For Each Row As DataGridViewRow In MoveDialog.DataGridView1.Rows
                    Dim Source = CStr(Row.Cells("Col_Path").Value)
                    ' Trimming avoids a double slash: target '/docs/' and name 'a.txt' give
                    ' '/docs/a.txt', and the root '/' trims to empty, giving '/a.txt'.
                    Dim Destination = TargetPath.TrimEnd("/"c) & "/" & CStr(Row.Cells("Col_NewNam").Value)
                    If Move Then
                        Await ydx.MoveFileFolder(Source, Destination, MoveDialog.CB_Overwrite.Checked)
                        L_status.Text = FuncCore.Logging(LoggingTable.LoggingEnum.Move, String.Format("<{0}> Moved to <{1}>", Source, Destination), Nothing)
                    Else
                        Await ydx.CopyFileFolder(Source, Destination, MoveDialog.CB_Overwrite.Checked)
                        L_status.Text = FuncCore.Logging(LoggingTable.LoggingEnum.Copy, String.Format("<{0}> Copied to <{1}>", Source, Destination), Nothing)
                    End If
                Next
            Catch ex As YandexException
                ThrowError(ex.Message)
            End Try
            ProgressIndicator1.Stop()
            ' The destination is looked up by path among the nodes already loaded. If that folder
            ' was never loaded into the tree, Target is Nothing and the destination is not
            ' refreshed.
            Dim Target = FlattenTree(TreeListView1).FirstOrDefault(Function(N) N._Path = TargetPath AndAlso N._FileOrFolder <> CustomsItemNode.TypeEnum.File)
            If Move Then
                ' After a move, each distinct source folder is refreshed once, skipping the
                ' destination so it is not refreshed twice. These calls are not awaited and run
                ' side by side.
                For Each Source In Nodes.Select(Function(N) DirectCast(N.ParentNode, CustomsItemNode)).Distinct().Where(Function(N) N IsNot Target).ToList()
                    RefreshAfterMove(Source)
                Next
                If Target IsNot Nothing Then RefreshAfterMove(Target)
            ElseIf Target IsNot Nothing Then
                RefreshAfterCopy(Target)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Shows the assembly's own name and version.
    ''' </summary>
    Private Sub B_About_Click(sender As Object, e As EventArgs) Handles B_About.Click
        Dim Program = GetType(MainForm).Assembly.GetName()
        MsgBox(String.Format("{0} {1}", Program.Name, Program.Version), MsgBoxStyle.Information, "About")
    End Sub

#Region "Transfers"
    ''' <summary>
    ''' Each transfer start replaces these sources, so a Cancel from an earlier run does not affect
    ''' a new one. The cancel buttons act on whichever source is current.
    ''' </summary>
    Private UploadCancel As New Threading.CancellationTokenSource
    Private DownloadCancel As New Threading.CancellationTokenSource
    ''' <summary>
    ''' Created with the form on the UI thread, so Progress(Of T) posts each report back to that
    ''' thread and ReportDWProgressChange can update controls directly.
    ''' </summary>
    Dim DWprog_ReportCls As New Progress(Of ReportStatus)(AddressOf ReportDWProgressChange)

    ''' <summary>The folder itself, or the folder that holds a file.</summary>
    Friend Shared Function FolderOf(Node As CustomsItemNode) As CustomsItemNode
        ' Example: a file under '/docs' gives the '/docs' node, while a folder or the Root node
        ' gives itself.
        Return DirectCast(If(Node._FileOrFolder = CustomsItemNode.TypeEnum.File, Node.ParentNode, Node), CustomsItemNode)
    End Function

    ''' <summary>Uploads each local file into the folder TargetPath, showing progress in the upload panel; False when one fails or is cancelled.</summary>
    Private Async Function UploadFiles(Files As IEnumerable(Of String), TargetPath As String) As Task(Of Boolean)
        ' Files are uploaded one at a time. The first failure or cancel stops the rest and returns
        ' False. Other exception types reach the caller after Finally has stopped the indicator.
        UploadCancel = New Threading.CancellationTokenSource
        ProgressIndicator1.Start()
        Try
            For Each LocalFile In Files
                Await ydx.UploadFile(LocalFile, TargetPath, UPprog_ReportCls, UploadCancel.Token)
                L_status.Text = FuncCore.Logging(LoggingTable.LoggingEnum.Upload, String.Format("File <{0}> Uploaded to <{1}>", Path.GetFileName(LocalFile), TargetPath), Nothing)
            Next
            Return True
        Catch ex As YandexException
            ThrowError(ex.Message)
        Catch ex As OperationCanceledException
            L_status.Text = "Upload cancelled"
        Finally
            ProgressIndicator1.Stop()
        End Try
        Return False
    End Function

    ''' <summary>Uploads the local files into Target and refreshes it.</summary>
    Friend Async Function UploadInto(Files As IEnumerable(Of String), Target As CustomsItemNode) As Task(Of Boolean)
        ' The target is refreshed only after every file succeeds, and that refresh is awaited
        ' before Done is returned.
        Dim Done = Await UploadFiles(Files, Target._Path)
        If Done Then Await RefreshAfterUpload(Target)
        Return Done
    End Function

    ''' <summary>Makes the local folder under TargetPath and uploads all it holds.</summary>
    Private Async Function UploadFolder(LocalFolder As String, TargetPath As String) As Task(Of Boolean)
        ' The trailing separator is trimmed so GetFileName returns the folder's own name:
        ' 'C:\Photos\' gives 'Photos'.
        Dim Name = Path.GetFileName(LocalFolder.TrimEnd(Path.DirectorySeparatorChar))
        Try
            ' The remote folder is created first; if that fails, nothing inside it is uploaded.
            Await ydx.CreateNewFolder(TargetPath, Name)
        Catch ex As YandexException
            ThrowError(ex.Message)
            Return False
        End Try
        Dim FolderPath = TargetPath.TrimEnd("/"c) & "/" & Name
        ' A folder's files go up before its subfolders, depth first, and a False at any level is
        ' passed up through every level, ending the whole upload. Each UploadFiles call makes a
        ' new cancellation source, so Cancel stops only the batch running at that moment, which
        ' still ends the whole folder through the False result.
        If Not Await UploadFiles(Directory.GetFiles(LocalFolder), FolderPath) Then Return False
        For Each SubFolder In Directory.GetDirectories(LocalFolder)
            If Not Await UploadFolder(SubFolder, FolderPath) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' When a file is selected, the upload goes into the folder that holds it.
    ''' </summary>
    Private Async Sub MB_UploadFile_Click(sender As Object, e As EventArgs) Handles MB_UploadFile.Click
        Dim Target = FolderOf(DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode))
        Using Dialog As New OpenFileDialog With {.Title = "Upload files", .Multiselect = True}
            If Dialog.ShowDialog() = DialogResult.OK Then Await UploadInto(Dialog.FileNames, Target)
        End Using
    End Sub

    ''' <summary>Uploads a local folder with all it holds, or packed into one .zip.</summary>
    Private Async Sub MB_UploadFolder_Click(sender As Object, e As EventArgs) Handles MB_UploadFolder.Click, MB_UploadCompressedFile.Click
        Dim Target = FolderOf(DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode))
        Dim Dialog As New DeQma.FileFolderDialogs.VistaFolderBrowserDialog With {.Description = "Upload folder", .UseDescriptionForTitle = True}
        If Dialog.ShowDialog() <> DialogResult.OK OrElse String.IsNullOrEmpty(Dialog.SelectedPath) Then Exit Sub
        ' Both menu items share this handler. The folder item uploads the folder as it is and
        ' refreshes the target only on full success; the compressed item goes on to zipping.
        If sender Is MB_UploadFolder Then
            If Await UploadFolder(Dialog.SelectedPath, Target._Path) Then RefreshAfterFolderUpload(Target)
            Exit Sub
        End If
        ' The archive goes to the temp folder under the folder's name, so 'C:\Photos' becomes
        ' 'Photos.zip'. An earlier file of that name is deleted first, which File.Delete allows
        ' even when none exists. With includeBaseDirectory True, the archive holds the Photos
        ' folder itself, not just its contents.
        Dim Zip = Path.Combine(Path.GetTempPath(), Path.GetFileName(Dialog.SelectedPath.TrimEnd(Path.DirectorySeparatorChar)) & ".zip")
        File.Delete(Zip)
        IO.Compression.ZipFile.CreateFromDirectory(Dialog.SelectedPath, Zip, IO.Compression.CompressionLevel.Optimal, True)
        Await UploadInto({Zip}, Target)
        ' The temporary archive is removed after the upload, whether UploadInto returned True or
        ' False.
        File.Delete(Zip)
    End Sub

    Private Async Sub TreeListView1_DragDrop(sender As Object, e As DragEventArgs) Handles TreeListView1.DragDrop
        ' A drop only uploads when the setting allows it and the dragged data is a file list.
        If Not ReadOnlySettings.opt.UploadingFilesByDragDrop OrElse Not e.Data.GetDataPresent(DataFormats.FileDrop) Then Exit Sub
        Dim Point = TreeListView1.PointToClient(New Point(e.X, e.Y))
        ' The node under the pointer is the target; dropping on empty space does nothing.
        Dim Node = TryCast(TreeListView1.GetItemAt(Point.X, Point.Y), CustomsItemNode)
        If Node Is Nothing Then Exit Sub
        ' File.Exists is False for directories, so dropped folders are skipped and only plain
        ' files are uploaded.
        Await UploadInto(DirectCast(e.Data.GetData(DataFormats.FileDrop), String()).Where(AddressOf File.Exists), FolderOf(Node))
    End Sub

    Private Sub B_cancelUpload_Click(sender As Object, e As EventArgs) Handles B_cancelUpload.Click
        ' Cancels the token that the running upload batch uses; UploadFiles then shows 'Upload
        ' cancelled'.
        UploadCancel.Cancel()
    End Sub

    Private Sub B_cancelDownlod_Click(sender As Object, e As EventArgs) Handles B_cancelDownlod.Click
        DownloadCancel.Cancel()
    End Sub

    ''' <summary>While the button is checked the basket shows; closing the basket unchecks it.</summary>
    Private Sub B_UploadBasket_CheckedChanged(sender As Object, e As EventArgs) Handles B_UploadBasket.CheckedChanged
        ' Only one basket is kept: an open one is found through Application.OpenForms rather than
        ' through a field.
        Dim Basket = Application.OpenForms.OfType(Of _UploadBasket)().FirstOrDefault()
        If B_UploadBasket.Checked AndAlso Basket Is Nothing Then
            Basket = New _UploadBasket
            ' Closing the basket by any means unchecks the button, so the button and the window
            ' stay in step.
            AddHandler Basket.FormClosed, Sub() B_UploadBasket.Checked = False
            Basket.Show(Me)
        ElseIf Not B_UploadBasket.Checked AndAlso Basket IsNot Nothing Then
            Basket.Close()
        End If
    End Sub

    ''' <summary>Downloads the selected file, or folder with all it holds, into a local folder.</summary>
    Private Async Sub MB_Download_Click(sender As Object, e As EventArgs) Handles MB_Download.Click
        ' The item's metadata is fetched first so DownloadItem gets its type, direct link and
        ' name; the first entry is taken as the item itself.
        Dim Node = DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode)
        Dim Dialog As New DeQma.FileFolderDialogs.VistaFolderBrowserDialog With {.Description = "Set saving directory", .UseDescriptionForTitle = True, .ShowNewFolderButton = True}
        If Dialog.ShowDialog() <> DialogResult.OK OrElse String.IsNullOrEmpty(Dialog.SelectedPath) Then Exit Sub
        ' One fresh source serves every file of a folder download, so a single Cancel stops all of
        ' it.
        DownloadCancel = New Threading.CancellationTokenSource
        ProgressIndicator1.Start()
        Try
            Await DownloadItem((Await ydx.GetFileFolderMetadata(Node._Path, False, Nothing)).Entries.items(0), Dialog.SelectedPath)
            L_status.Text = FuncCore.Logging(LoggingTable.LoggingEnum.Download, String.Format("{0} <{1}> Downloaded to <{2}>", Node._FileOrFolder, Node._Path, Dialog.SelectedPath), Nothing)
            ' The remote folder is refreshed after the download; the refresh is started without
            ' being awaited.
            RefreshAfterDownload(FolderOf(Node))
        Catch ex As YandexException
            ThrowError(ex.Message)
        Catch ex As OperationCanceledException
            L_status.Text = "Download cancelled"
        End Try
        ProgressIndicator1.Stop()
    End Sub

    ''' <summary>A file into LocalFolder, or a folder as a subfolder of it with all it holds.</summary>
    Private Async Function DownloadItem(Item As JSON_Item, LocalFolder As String) As Task
        ' A file is saved under its own name in LocalFolder. A folder gets a local subfolder of
        ' the same name, and each child is downloaded into it recursively. Example: folder
        ' 'Photos' holding 'a.jpg', saved into 'D:\Save', gives 'D:\Save\Photos\a.jpg'.
        If Item.fileORfolder = fileORfolder.file Then
            Await ydx.DownloadFile(Item.FileDirectUrl, LocalFolder, Item.Name, DWprog_ReportCls, DownloadCancel.Token)
            Exit Function
        End If
        Dim Folder = Path.Combine(LocalFolder, Item.Name)
        ' CreateDirectory does nothing when the folder already exists, so downloading over an
        ' earlier copy merges into it.
        Directory.CreateDirectory(Folder)
        ' The children are listed sorted by name and fetched again from the server for each folder
        ' level.
        For Each Child In (Await ydx.ListAllFilesAndFolders(Item.Path, utilitiez.Fields.items, 0, 0, False, Nothing, utilitiez.Sort._name)).Entries.items
            Await DownloadItem(Child, Folder)
        Next
    End Function

    Private Sub ReportDWProgressChange(Report As ReportStatus)
        ISProgressPar_Download.Value = Report.ProgressPercentage
        ' A text status, when given, replaces the byte counter; otherwise the label shows
        ' transferred and total sizes, both formatted by ConvSize.
        lbl_DownloadStatus.Text = If(Report.TextStatus, String.Format("{0}/{1}", ConvSize(Report.BytesTransferred), ConvSize(Report.TotalBytes)))
    End Sub

    Private Sub B_ShowAsyncTasksStatus_Click(sender As Object, e As EventArgs) Handles B_ShowAsyncTasksStatus.Click
        Using StatusDialog As New _RemoteUploadStatus
            StatusDialog.ShowDialog()
        End Using
    End Sub

    ''' <summary>Hands the selected file's direct link to the service the item names.</summary>
    Private Async Sub SendToCloud_Click(sender As Object, e As EventArgs) Handles MB_Dropbox.Click, MB_PCloud.Click, MB_Fembed.Click, B_SendToDailymotion.Click
        Dim Node = DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode)
        ' The service is picked from the clicked item; the Dailymotion button falls to the last
        ' branch of the nested If. The fresh metadata supplies the direct file URL, which is sent
        ' along with the node's name.
        Dim Service = If(sender Is MB_Dropbox, ExportToCloud.Services.Dropbox, If(sender Is MB_PCloud, ExportToCloud.Services.pCloud, If(sender Is MB_Fembed, ExportToCloud.Services.Fembed, ExportToCloud.Services.Dailymotion)))
        ProgressIndicator1.Start()
        Try
            Dim Metadata = Await ydx.GetFileFolderMetadata(Node._Path, False, Nothing)
            Await ExpClnt.SendUrl(Service, Metadata.RootFileDirectUrl, Node._Name)
            L_status.Text = FuncCore.Logging(LoggingTable.LoggingEnum.SendURL, String.Format("File <{0}> Sent to {1}", Node._Name, Service), Nothing)
        Catch ex As Exception When TypeOf ex Is YandexException OrElse TypeOf ex Is Net.WebException OrElse TypeOf ex Is ArgumentNullException
            ThrowError(ex.Message)
        End Try
        ProgressIndicator1.Stop()
    End Sub
#End Region

    ''' <summary>
    ''' Each non-blank line is one remote upload into the selected folder, or into the file's parent
    ''' when a file is selected. A line may carry a name after '*': 'SRC*notes.txt' sends 'SRC' with
    ''' the name 'notes.txt', while a line without '*' sends an empty name. Lines are handled in
    ''' turn, and a failure on one is reported without stopping the rest.
    ''' </summary>
    Private Async Sub UploadFromUrls() Handles MB_UploadUrl.Click
        Dim SelectedNode As CustomsItemNode = DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode)
        Dim TargetNode As CustomsItemNode = DirectCast(If(SelectedNode._FileOrFolder = CustomsItemNode.TypeEnum.Directory OrElse SelectedNode._FileOrFolder = CustomsItemNode.TypeEnum.Root, SelectedNode, SelectedNode.ParentNode), CustomsItemNode)
        Using UrlsDialog As New _AddUrls()
            If UrlsDialog.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrEmpty(UrlsDialog.T_UrlsLines.Text) Then
                Dim Urls As List(Of String) = UrlsDialog.T_UrlsLines.Lines.Select(Function(Line) Line.Trim()).Where(Function(Line) Line <> String.Empty).ToList()
                For Each Url As String In Urls
                    ProgressIndicator1.Start()
                    Try
                        Dim FileUrl As String = If(Url.Contains("*"), Url.Split("*"c)(0), Url)
                        Dim FileName As String = If(Url.Contains("*"), Url.Split("*"c)(1), String.Empty)
                        Dim UploadResult As JSONLink = Await ydx.UploadRemoteFile(FileUrl, TargetNode._Path, FileName, False)
                        L_status.Text = FuncCore.Logging(LoggingTable.LoggingEnum.Upload, String.Format("File <{0}> Uploaded to <{1}>", FileUrl, TargetNode._Path), UploadResult.JobID)
                        ' A returned job ID is handed to FuncCore.AddAsynctask; a result without
                        ' one is only logged.
                        If Not String.IsNullOrEmpty(UploadResult.JobID) Then FuncCore.AddAsynctask(UploadResult.JobID)
                    Catch ex As YandexException
                        ThrowError(ex.Message)
                    End Try
                    ProgressIndicator1.Stop()
                Next
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Publishes the item, then reads its metadata again to get the public URL. The URL is shown in
    ''' the URL dialog with the shorten option visible, and the dialog opens even after an error,
    ''' holding whatever text it had. Closing it with OK returns at once; any other result refreshes
    ''' the parent.
    ''' </summary>
    Private Async Sub ShareSelectedItem() Handles MB_SharePublic.Click
        Dim SelectedNode As CustomsItemNode = DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode)
        Using UrlsDialog As New _AddUrls()
            With UrlsDialog
                .CB_Shorten.Visible = True
                ProgressIndicator1.Start()
                Try
                    Dim IsPublished As Boolean = Await ydx.Publish(SelectedNode._Path, True)
                    Dim Metadata As JSONFilesandFolders = Await ydx.GetFileFolderMetadata(SelectedNode._Path, True, Nothing)
                    .T_UrlsLines.Text = Metadata.RootPublicUrl
                    L_status.Text = FuncCore.Logging(LoggingTable.LoggingEnum.Share, String.Format("{0} <{1}> Shared: <{2}>", SelectedNode._FileOrFolder, SelectedNode._Path, Metadata.RootPublicUrl), Nothing)
                Catch ex As YandexException
                    ThrowError(ex.Message)
                End Try
                ProgressIndicator1.Stop()
            End With
            If UrlsDialog.ShowDialog() = DialogResult.OK Then Exit Sub
        End Using
        Dim ParentNode As CustomsItemNode = DirectCast(If(SelectedNode._FileOrFolder = CustomsItemNode.TypeEnum.Root, SelectedNode, SelectedNode.ParentNode), CustomsItemNode)
        Await RefreshAfterTaskFire(TaskKind.RENAME, New List(Of CustomsItemNode) From {ParentNode}, Nothing)
    End Sub

    Private Async Sub UnShareSelectedItem() Handles MB_UnShare.Click
        Dim SelectedNode As CustomsItemNode = DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode)
        ProgressIndicator1.Start()
        Try
            ' The parent is refreshed only when the server confirms the unshare.
            If Await ydx.Publish(SelectedNode._Path, False) Then
                L_status.Text = FuncCore.Logging(LoggingTable.LoggingEnum.UnShare, String.Format("{0} <{1}> UnShared", SelectedNode._FileOrFolder.ToString(), SelectedNode._Path), Nothing)
                Dim ParentNode As CustomsItemNode = DirectCast(If(SelectedNode._FileOrFolder = CustomsItemNode.TypeEnum.Root, SelectedNode, SelectedNode.ParentNode), CustomsItemNode)
                Await RefreshAfterTaskFire(TaskKind.UNSHARE, New List(Of CustomsItemNode) From {ParentNode}, Nothing)
            End If
        Catch ex As YandexException
            ThrowError(ex.Message)
        End Try
        ProgressIndicator1.Stop()
    End Sub

    Private Sub MB_GetAccountSharedLinks_Click(sender As Object, e As EventArgs) Handles MB_GetAccountSharedLinks.Click
        Using LinksDialog As New _GetAccountSharedLinks
            LinksDialog.ShowDialog()
        End Using
    End Sub

    Private Sub MB_SharedFolderExplorer_Click(sender As Object, e As EventArgs) Handles MB_SharedFolderExplorer.Click
        Using Explorer As New _SharedFolderExplorer
            Explorer.ShowDialog()
        End Using
    End Sub

    Private Sub RecentlyUploadedFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecentlyUploadedFilesToolStripMenuItem.Click
        Using LatestDialog As New _LatestUploadedFiles
            LatestDialog.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Passes the direct download link and the item's name to the external download manager's link
    ''' transmitter. Nothing is caught here, so errors leave the handler.
    ''' </summary>
    Private Async Sub SendToDownloadManager() Handles B_SendToIDM.Click
        Dim SelectedNode As CustomsItemNode = DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode)
        Dim IdmTransmitter As New IDManLib.CIDMLinkTransmitterClass()
        Dim Metadata As JSONFilesandFolders = Await ydx.GetFileFolderMetadata(SelectedNode._Path, True, "S")
        IdmTransmitter.SendLinkToIDM(Metadata.RootFileDirectUrl, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, SelectedNode._Name, 0)
    End Sub

    ''' <summary>
    ''' Assumes an item is selected when the menu opens. The root cannot be copied, moved, renamed
    ''' or deleted, and cannot take a folder upload from here. New folders can only go into the root
    ''' or a directory, refresh is off for files, and exactly one of Share or Unshare is shown,
    ''' based on the node's _Shared flag.
    ''' </summary>
    Private Async Sub UpdateItemsMenuState() Handles ContextMenuStrip2.Opening
        Dim SelectedNode As CustomsItemNode = DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode)
        MB_Copy.Enabled = Not SelectedNode.IsRootNode
        MB_Delete.Enabled = Not SelectedNode.IsRootNode
        MB_Move.Enabled = Not SelectedNode.IsRootNode
        MB_Rename.Enabled = Not SelectedNode.IsRootNode
        MB_CreateNewFolder.Enabled = SelectedNode.IsRootNode OrElse SelectedNode._FileOrFolder = CustomsItemNode.TypeEnum.Directory
        MB_UploadFolder.Enabled = Not SelectedNode.IsRootNode
        MB_Refresh.Enabled = SelectedNode._FileOrFolder <> CustomsItemNode.TypeEnum.File
        MB_SharePublic.Visible = Not SelectedNode._Shared
        MB_UnShare.Visible = SelectedNode._Shared
    End Sub

    ''' <summary>
    ''' Fills a summary dialog whose list must already hold at least eleven rows in this fixed
    ''' order; row 3 gets an embedded usage bar instead of text. The user info is fetched again
    ''' rather than reused from login, so the figures are current when the dialog opens.
    ''' </summary>
    Private Async Sub ShowAccountSummary() Handles L_UsageResult.Click
        Dim SummaryDialog As New _AccountSummary()
        ProgressIndicator1.Start()
        Dim UserInfo As JSON_UserInfo = Await ydx.UserInfo()
        SummaryDialog.ListViewEmbeddedControls1.Items(0).SubItems(1).Text = UserInfo.user.display_name
        SummaryDialog.ListViewEmbeddedControls1.Items(1).SubItems(1).Text = UserInfo.user.uid
        SummaryDialog.ListViewEmbeddedControls1.Items(2).SubItems(1).Text = UserInfo.user.login
        SummaryDialog.ListViewEmbeddedControls1.AddEmbeddedControl(SummaryDialog.CreateSegmentProgressBar(UserInfo.used_space, UserInfo.total_space, False), 1, 3)
        SummaryDialog.ListViewEmbeddedControls1.Items(4).SubItems(1).Text = ConvSize(UserInfo.used_space)
        SummaryDialog.ListViewEmbeddedControls1.Items(5).SubItems(1).Text = ConvSize(UserInfo.total_space)
        SummaryDialog.ListViewEmbeddedControls1.Items(6).SubItems(1).Text = ConvSize(UserInfo.trash_size)
        SummaryDialog.ListViewEmbeddedControls1.Items(7).SubItems(1).Text = CStr(UserInfo.unlimited_autoupload_enabled)
        SummaryDialog.ListViewEmbeddedControls1.Items(8).SubItems(1).Text = UserInfo.max_file_size
        SummaryDialog.ListViewEmbeddedControls1.Items(9).SubItems(1).Text = UserInfo.system_folders.applications
        SummaryDialog.ListViewEmbeddedControls1.Items(10).SubItems(1).Text = If(UserInfo.is_paid, "Paid", "Free")
        ProgressIndicator1.Stop()
        SummaryDialog.ShowDialog()
    End Sub

End Class
