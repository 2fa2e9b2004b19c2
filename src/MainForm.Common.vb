' Holds the main window's shared plumbing: startup and shutdown, the settings store, status and
' progress display, item details and reloading folders after a task. On load, CreateDB makes sure
' the LiteDB file holds an options record, and LoadSaveDB then reads the record with id 1 into
' ReadOnlySettings.opt. Closing writes that object back, so options changed in between persist.
' Tree refreshes go through RefreshAfterTaskFire: the list overload chooses which folders to
' reload and hands each one to the single-node overload, which clears it and fetches its first
' page again.
Imports CloudsLoginAPI.HelperFunctions
Imports DraviRioTreeListView.CustomNode
Imports WinControls.ListView
Imports YandexDiskClient.My.Resources
Imports YandexDiskSDK
Imports YandexDiskSDK.Client
Imports YandexDiskSDK.Resource

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Public Shared Property ydx As YandexDiskSDK.IClient
    Public Property GrandRoot As CustomsItemNode


    Private Sub B_close_Click(sender As Object, e As EventArgs) Handles B_close.Click
        ' Saved before Close so that option changes made during the session survive to the next
        ' start.
        LoadSaveDB(DBEnum.Save)
        Close()
    End Sub

    Private Sub B_Minimize_Click(sender As Object, e As EventArgs) Handles B_Minimize.Click
        WindowState = FormWindowState.Minimized
    End Sub
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The title panel becomes the handle for dragging the window, and double-clicking it
        ' maximises the window.
        Dim ddc As New DragControl
        With ddc
            .TargetControl = P_TITLE
            .MaximiseOnDoubleClick = True
        End With

        TreeListView1.TurnoffChildrenChecksIfParentChecked = True

        ' These are attached here rather than with Handles, and they swap the cancel icons between
        ' the hover and normal images.
        AddHandler B_cancelUpload.MouseLeave, AddressOf Me.b_cancelUpload_MouseLeave
        AddHandler B_cancelUpload.MouseHover, AddressOf Me.b_cancelUpload_MouseHover
        AddHandler B_cancelDownlod.MouseLeave, AddressOf Me.b_cancelDownlod_MouseLeave
        AddHandler B_cancelDownlod.MouseHover, AddressOf Me.b_cancelDownlod_MouseHover
        ProgressIndicator1.Start()
        ' CreateDB must come first: on a first run the settings file and its options record do not
        ' exist yet for the load to read.
        Me.CreateDB()
        LoadSaveDB(DBEnum.Load)
        ProgressIndicator1.Stop()
    End Sub

    Public Sub CreateDB()
        Try
            IO.Directory.CreateDirectory(Application.StartupPath & "\Settings")
            Using DB As New LiteDB.LiteDatabase(Application.StartupPath & "\Settings\YDCdb.db")
                Dim opt = DB.GetCollection(Of OptionsTable)("Options")

                ' The collection only counts as existing once a document is stored in it, so the
                ' default options are inserted only on the first run.
                If (Not DB.CollectionExists("Options")) Then
                    opt.Insert(New OptionsTable())
                End If
            End Using
        Catch ex As LiteDB.LiteException
            ' Only LiteDB errors are caught here; any other exception propagates to the caller.
            MsgBox(ex.Message)
        End Try


    End Sub
    Public Sub LoadSaveDB(Action As DBEnum)
        Try
            Using DB As New LiteDB.LiteDatabase(Application.StartupPath & "\Settings\YDCdb.db")
                Dim opt = DB.GetCollection(Of OptionsTable)("Options")
                Select Case Action
                    Case DBEnum.Load
                        ' FindById returns Nothing when there is no record with id 1, and opt is
                        ' then left as Nothing.
                        ReadOnlySettings.opt = opt.FindById(1)
                    Case DBEnum.Save
                        ' Update overwrites the stored record that has the same id as the
                        ' in-memory options object.
                        opt.Update(ReadOnlySettings.opt)
                End Select

            End Using
        Catch ex As LiteDB.LiteException
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub TSB_Opations_Click(sender As Object, e As EventArgs) Handles TSB_Opations.Click
        Dim opationsForm As New _opations

        ' Whatever the dialog returns, the preview checkbox is synced from the options afterwards.
        If opationsForm.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
        CB_ShowPreview.Checked = ReadOnlySettings.opt.ShowImageThumbnail
    End Sub

    <DebuggerStepThrough> _
    Public Shared Function Status(ByVal Control As Label) As Task
        Return Task.Run(Sub()
                            ' The index runs from 0 to 1001, so PROGRESSTEXTS needs at least 1002
                            ' entries; at 200 ms per step the loop lasts about 200 seconds. The
                            ' label is set on its own thread, and the loop ends with its window.
                            For i% = -1 To 1000
                                If Control.IsDisposed Then Exit For
                                Dim Text = "WAIT " & PROGRESSTEXTS(i + 1)
                                ' BeginInvoke posts the change to the label's UI thread; Text is a
                                ' new variable on each pass, so each post shows its own step.
                                Control.BeginInvoke(Sub() Control.Text = Text)
                                System.Threading.Thread.Sleep(200)
                            Next
                        End Sub)
    End Function

    Public Shared Function ConvSize(Size As String) As String
        ' CDbl parses the string, so a value that is not numeric throws InvalidCastException.
        Return ISisFunctions.Bytes_To_KbMbGb.SetBytes(CDbl(Size))
    End Function
    Public Sub ThrowError(ErrorMsg As Object)
        ' The spinner stops before the modal box appears, and the label keeps the message after
        ' the box closes.
        ProgressIndicator1.Stop()
        MsgBox(ErrorMsg)
        L_status.Text = CStr(ErrorMsg)
    End Sub

    Private Sub b_cancelUpload_MouseHover(sender As Object, e As EventArgs)
        B_cancelUpload.BackgroundImage = My.Resources.Delete_16
    End Sub

    Private Sub b_cancelUpload_MouseLeave(sender As Object, e As EventArgs)
        B_cancelUpload.BackgroundImage = My.Resources.delete_13
    End Sub

    Private Sub b_cancelDownlod_MouseHover(sender As Object, e As EventArgs)
        B_cancelDownlod.BackgroundImage = My.Resources.Delete_16
    End Sub

    Private Sub b_cancelDownlod_MouseLeave(sender As Object, e As EventArgs)
        B_cancelDownlod.BackgroundImage = My.Resources.delete_13
    End Sub

    Private Sub TSB_Log_Click(sender As Object, e As EventArgs) Handles TSB_Log.Click
        Using LogForm As New _Log
            LogForm.ShowDialog()
        End Using
    End Sub

    ''' <summary>Loads Node's children again; with ReloadParent the folder that holds Node.</summary>
    Private Async Function RefreshAfterTaskFire(Node As CustomsItemNode, ReloadParent As Boolean) As Task
        ' For example, after a rename the folder holding the item is reloaded; a node without a
        ' parent is reloaded itself.
        If ReloadParent AndAlso Node.ParentNode IsNot Nothing Then Node = DirectCast(Node.ParentNode, CustomsItemNode)
        Node.Nodes.Clear()
        B_LoadMore.Enabled = False
        ' Paging restarts at offset 0 with the configured limit.
        Await Get_FoldersFiles(Node, ReadOnlySettings.opt.LimitResults, 0)
    End Function

    ''' <summary>
    ''' Refreshes the folders a task changed: the given nodes, or for DELETE the folders that held
    ''' them, then Target when one is given.
    ''' </summary>
    Private Async Function RefreshAfterTaskFire(Task As TaskKind, Nodes As List(Of CustomsItemNode), Target As CustomsItemNode) As Task
        ' Deleted nodes no longer exist, so their parent folders are reloaded instead. Distinct
        ' means that deleting two files from the same folder reloads that folder only once.
        Dim Folders = If(Task = TaskKind.DELETE, Nodes.Select(Function(N) DirectCast(If(N.ParentNode, N), CustomsItemNode)), Nodes).Distinct().ToList()
        ' Target is reloaded as well, unless it is already in the list.
        If Target IsNot Nothing AndAlso Not Folders.Contains(Target) Then Folders.Add(Target)
        For Each Folder In Folders
            ' Folders are reloaded one at a time, each after the previous one finishes.
            Await RefreshAfterTaskFire(Folder, False)
        Next
    End Function

    ''' <summary>Shows the selected item's details, and its preview when it is an image and thumbnails are on.</summary>
    Private Sub Properties()
        ' Needs a selected item; with an empty selection, index 0 throws.
        Dim Node = DirectCast(TreeListView1.SelectedItems(0), CustomsItemNode)
        PropertyGridEx1.SelectedObject = New ItemProperties(Node)
        ' The default picture is set first, so non-images and items without a preview URL show it.
        PictureBox2.Image = My.Resources.image_128
        ' The extension is lower-cased before the lookup; for example, "photo.JPG" becomes ".jpg".
        If ReadOnlySettings.opt.ShowImageThumbnail AndAlso ListOfImgExt.Contains(IO.Path.GetExtension(Node._Name).ToLower()) AndAlso Not String.IsNullOrEmpty(Node._PreviewUrl) Then
            ' DownloadData is synchronous, so the window waits until the preview has arrived.
            Using Client As New Net.WebClient, Stream As New IO.MemoryStream(Client.DownloadData(Node._PreviewUrl))
                ' Copying into a new Bitmap lets the stream be disposed; an image from FromStream
                ' needs its stream to stay open.
                PictureBox2.Image = New Bitmap(Image.FromStream(Stream))
            End Using
        End If
    End Sub

    Private Sub ReportUPProgressChange(Report As ReportStatus)
        ISProgressPar_Upload.Value = Report.ProgressPercentage
        ' A text status, when present, replaces the byte counts; otherwise the label reads
        ' "transferred/total" in readable sizes.
        lbl_UploadStatus.Text = If(Report.TextStatus, String.Format("{0}/{1}", ConvSize(Report.BytesTransferred), ConvSize(Report.TotalBytes)))
    End Sub

    ''' <summary>
    ''' Same display as ReportUPProgressChange, for the ExportToCloud report type; both drive the
    ''' upload bar.
    ''' </summary>
    Private Sub ReportPercentChanged(Report As ExportToCloud.ReportStatus)
        ISProgressPar_Upload.Value = Report.ProgressPercentage
        lbl_UploadStatus.Text = If(Report.TextStatus, String.Format("{0}/{1}", ConvSize(Report.BytesTransferred), ConvSize(Report.TotalBytes)))
    End Sub
End Class

''' <summary>The details of one item as the property grid shows them.</summary>
Public Class ItemProperties
    ''' <summary>
    ''' The properties below read the node's fields on each access, so the grid shows the node's
    ''' current values.
    ''' </summary>
    Private ReadOnly Node As CustomsItemNode
    Public Sub New(Node As CustomsItemNode)
        Me.Node = Node
    End Sub
    Public ReadOnly Property Name As String
        Get
            Return Node._Name
        End Get
    End Property
    Public ReadOnly Property Path As String
        Get
            Return Node._Path
        End Get
    End Property
    Public ReadOnly Property Type As CustomsItemNode.TypeEnum
        Get
            Return Node._FileOrFolder
        End Get
    End Property
    Public ReadOnly Property Size As String
        Get
            Return Node._Size_Str
        End Get
    End Property
    Public ReadOnly Property ModifiedDate As String
        Get
            Return Node._ModifiedDate
        End Get
    End Property
    Public ReadOnly Property CreatedDate As String
        Get
            Return Node._CreatedDate
        End Get
    End Property
    Public ReadOnly Property PublicLink As String
        Get
            Return Node._SharesLink
        End Get
    End Property
End Class

''' <summary>Where Load More goes on: the next page of Root's items.</summary>
Public Class Pageing
    Public Property Limit As Integer
    Public Property OffSet As Integer
    Public Property Root As CustomsItemNode
End Class

''' <summary>
''' RefreshAfterTaskFire treats only DELETE differently: it reloads parents instead of the nodes
''' themselves.
''' </summary>
Public Enum TaskKind
    CREATE
    DELETE
    RENAME
    UNSHARE
End Enum
