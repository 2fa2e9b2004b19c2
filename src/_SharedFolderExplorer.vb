' Lists a public Yandex.Disk link in a grid and downloads its files. The URL box's button fetches
' the link's top listing, fills the header labels and adds one DataGridViewRowEX per entry, each
' built by MakeSingleRow. Get_Folders appends a folder's entries after the current rows, recursing
' when asked. Opening a dir or Root row, by double-click or the context menu, clears the grid,
' adds a Home row for "/" and lists that folder one level deep. Downloads go through StartUpload,
' which writes progress into the row's cells after a saving folder has been chosen.
Imports DeQma.FileFolderDialogs
Imports YandexDiskSDK

Partial Public Class _SharedFolderExplorer
    Private Property FolderName As String
    ''' <summary>The folder inside the link that the box's button lists; "/" is its top.</summary>
    Private Property _Path As String = "/"
    ''' <summary>With it set, the folders in the link are listed too, their rows after the top ones.</summary>
    Private Property _selectedfolders As Boolean
    ''' <summary>Lists the public link in the box: its owner, name, counts and rows.</summary>
    Private Async Sub T_sharedfolderurl_BTNButtonClicked(sender As Object, e As EventArgs) Handles T_sharedfolderurl.BTNButtonClicked
        ' Old rows are removed first, so each press shows only the new listing.
        DataGridView1.Rows.Clear()
        ProgressIndicator1.Start()
        Try

            ' Lists the folder at _Path inside the link, sorted by path, while Get_Folders sorts
            ' by name.
            Dim publicFolder As YandexDiskSDK.JSON.JSONFilesandFolders = Await MainForm.ydx.ListPublicLink(T_sharedfolderurl.Text, _Path, YandexDiskSDK.utilitiez.Sort._path, 300, 0, True, "S")
            ' As in Get_Folders, a Nothing listing adds no rows.
            If publicFolder Is Nothing OrElse publicFolder.Entries Is Nothing Then Exit Try
            L_PublicFolderName.Text = publicFolder.RootName
            L_OwnerName.Text = publicFolder.owner.display_name
            L_FoldersCount.Text = publicFolder.FoldersCount
            L_FilesCount.Text = publicFolder.FilesCount
            For Each itm In publicFolder.Entries.items
                Dim r As DataGridViewRowEX = MakeSingleRow(itm)
                DataGridView1.Rows.Add(r)
                ' Get_Folders appends after r, so an entry's listing follows its row and comes
                ' before the next top entry; it is called for every entry, not only dirs.
                If _selectedfolders Then Await Get_Folders(r, True)
            Next

        Catch ex As YandexDiskSDK.YandexException
            MainForm.ThrowError(ex.Message)

        End Try
        ' This sits outside the Try, so the indicator also stops after Exit Try or a caught
        ' YandexException.
        ProgressIndicator1.Stop()
    End Sub

    ''' <summary>
    ''' Recursively Gets Folder Data in a DataGridViewRowEX 
    ''' </summary>
    ''' <param name="RootNode"></param>
    ''' <param name="_Loop"></param>
    ''' <returns></returns>
    Friend Async Function Get_Folders(RootNode As DataGridViewRowEX, _Loop As Boolean) As Task
        ' The row path, relative to the shared folder, picks which folder of the link is listed.
        Dim TreeArrayList As JSON.JSON_TreeArray(Of JSON.JSON_Item) = (Await MainForm.ydx.ListPublicLink(T_sharedfolderurl.TextboxText, RootNode._Path, YandexDiskSDK.utilitiez.Sort._name, 0, 0, True, "S")).Entries
        If Not TreeArrayList Is Nothing Then
            ' Entries of type oth get no row.
            For Each itm As JSON.JSON_Item In TreeArrayList.Where(Function(c) c.fileORfolder <> YandexDiskSDK.JSON.fileORfolder.oth)
                ' The row's constructor sets its cell values and images.
                Dim ItemNode As DataGridViewRowEX = Me.MakeSingleRow(itm)
                Me.DataGridView1.Rows.Add(ItemNode)
                ' With _Loop True, every dir item is listed in turn, its rows following it before
                ' the next item; a failed listing reaches the caller's catch.
                If _Loop Then
                    If itm.fileORfolder = YandexDiskSDK.JSON.fileORfolder.dir Then
                        Await Get_Folders(ItemNode, True)
                    End If
                End If
            Next
        End If
        ' This runs even when the listing has no entries, repainting the grid and leaving no row
        ' selected.
        Me.DataGridView1.Update()
        Me.DataGridView1.ClearSelection()
    End Function
    ''' <summary>
    ''' Returns a New DataGridViewRowEX
    ''' </summary>
    ''' <param name="itm"></param>
    ''' <returns></returns>
    Public Function MakeSingleRow(itm As JSON.JSON_Item) As DataGridViewRowEX
        ' The type text is the enum member's name, such as "dir", which the click and menu
        ' handlers compare against; Size goes through CDbl and is shown as the text SetBytes
        ' returns.
        Dim SingleNode As New DataGridViewRowEX(itm.Name, itm.fileORfolder.ToString(), ISisFunctions.Bytes_To_KbMbGb.SetBytes(CDbl(itm.Size)), itm.Path, itm.FileDirectUrl)
        Return SingleNode
    End Function
    Public Async Function StartUpload(Row As DataGridViewRowEX, outPutDir As String) As Task
        ' Progress(Of T) runs this callback on the context it was built on, which is the UI thread
        ' when the grid or menu handlers call this, so cells can be written directly.
        Dim _ReportStatus As New Progress(Of YandexDiskSDK.ReportStatus)(
      Sub(ReportClass)
          Row.Cells("Col_Prog").Value = CInt(ReportClass.ProgressPercentage)
          ' With no TextStatus, the cell shows transferred over total, both formatted by SetBytes
          ' and joined by a slash; a TextStatus replaces that text.
          Row.Cells("Col_Status").Value = If(ReportClass.TextStatus Is Nothing, String.Format("{0}/{1}", ISisFunctions.Bytes_To_KbMbGb.SetBytes(ReportClass.BytesTransferred), ISisFunctions.Bytes_To_KbMbGb.SetBytes(ReportClass.TotalBytes)), ReportClass.TextStatus)
      End Sub)
        ' Only file rows download; folder and root rows do nothing here.
        If Row._Type = "file" Then
            '=====================================================================================
            Try
                ' An OperationCanceledException marks the row Cancelled, and a YandexException
                ' puts its message in the status cell; in both cases Col_Prog keeps its last
                ' reported value.
                Await MainForm.ydx.DownloadFile(Row._DownloadUrl, outPutDir, Row.Cells("Col_Name").Value.ToString, _ReportStatus, Row._Token)
            Catch ex As OperationCanceledException
                Row.Cells("Col_Status").Value = "Cancelled"
            Catch ex As YandexDiskSDK.YandexException
                Row.Cells("Col_Status").Value = ex.Message
            End Try
            '=====================================================================================
        End If
    End Function
    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        ' An index of -1 means a header cell, so only right-clicks on data cells open the menu.
        If Not e.ColumnIndex = -1 AndAlso Not e.RowIndex = -1 AndAlso e.Button = MouseButtons.Right Then
            Dim CurrentCell As DataGridViewCell = TryCast(sender, DataGridView)(e.ColumnIndex, e.RowIndex)
            Dim CurrentRow As DataGridViewRowEX = CType(Me.DataGridView1.Rows(e.RowIndex), DataGridViewRowEX)
            ' A right-click on an already selected cell keeps the current selection; otherwise
            ' that cell alone becomes selected and current.
            If Not CurrentCell.Selected Then
                CurrentCell.DataGridView.ClearSelection()
                CurrentCell.DataGridView.CurrentCell = CurrentCell
                CurrentCell.Selected = True
            End If
            ' Open and Download are enabled only for dir and Root rows; the menu handlers read the
            ' row of the current cell, which is set just below.
            MB_Open.Enabled = (CurrentRow._Type = "dir") OrElse (CurrentRow._Type = "Root")
            MB_Download.Enabled = (CurrentRow._Type = "dir") OrElse (CurrentRow._Type = "Root")
            Me.DataGridView1.CurrentCell = CurrentCell
            Dim Pt = Me.DataGridView1.PointToClient(Cursor.Position)
            Me.MbContextMenuStrip1.Show(Me.DataGridView1, Pt)
        End If
    End Sub
    Private Sub Button_close_Click(sender As Object, e As EventArgs) Handles Button_close.Click
        Me.Close()
    End Sub

    Private Sub _SharedFolderExplorer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Forms.MainForm.Icon
        ' Each DragControl lets its target, the title panel or the title label, drag the form,
        ' without maximising on double-click.
        Dim FormDrag As New DragControl With {.TargetControl = P_TITLE, .MaximiseOnDoubleClick = False}
        Dim FormDrag2 As New DragControl With {.TargetControl = L_apptitle, .MaximiseOnDoubleClick = False}
    End Sub

    Private Sub B_OutputPath_Click(sender As Object, e As EventArgs) Handles B_OutputPath.Click
        Dim fld = New DeQma.FileFolderDialogs.VistaFolderBrowserDialog With {.Description = "Set saving directory", .UseDescriptionForTitle = True, .ShowNewFolderButton = True}
        ' The dialog opens only while no path is set; a cancelled dialog or an empty choice leaves
        ' the box empty.
        If String.IsNullOrEmpty(B_OutputPath.Text) Then
            If fld.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(fld.SelectedPath) Then
                    B_OutputPath.Text = fld.SelectedPath
                End If
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseMove
        ' Only Col_Start and Col_Cancel show the hand cursor.
        If Me.DataGridView1.Columns(e.ColumnIndex) Is Col_Start OrElse Me.DataGridView1.Columns(e.ColumnIndex) Is Col_Cancel Then
            Me.DataGridView1.Cursor = Cursors.Hand
        Else
            Me.DataGridView1.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub DataGridView1_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseLeave
        Me.DataGridView1.Cursor = Cursors.Default
    End Sub
    Private Async Sub DataGridView1_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        If e.RowIndex < 0 Then Exit Sub
        Dim row As DataGridViewRowEX = DataGridView1.Rows(e.RowIndex)
        Select Case e.ColumnIndex
            ' These Case values are column indexes looked up at run time and matched against the
            ' clicked column.
            Case DataGridView1.Columns("Col_Start").Index
                ' Start does nothing for dir and Root rows.
                If row._Type = "dir" Or row._Type = "Root" Then Exit Sub
                Dim FBD As New VistaFolderBrowserDialog With {.Description = "Set saving directory",
                                                   .UseDescriptionForTitle = True, .ShowNewFolderButton = True}
                ' This is the same folder prompt as B_OutputPath_Click, but cancelling or an empty
                ' choice abandons the download.
                If String.IsNullOrEmpty(B_OutputPath.Text) Then
                    If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If String.IsNullOrEmpty(FBD.SelectedPath) Then Exit Sub
                        B_OutputPath.Text = FBD.SelectedPath
                    Else : Exit Sub
                    End If
                End If
                Await StartUpload(row, B_OutputPath.Text)
            Case DataGridView1.Columns("Col_Cancel").Index
                ' Only the clicked row's cts is cancelled, so downloads on other rows go on.
                row.cts.Cancel()
        End Select
    End Sub

    Private Async Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim r As DataGridViewRowEX = DataGridView1.Rows(e.RowIndex)
        If r._Type = "dir" Or r._Type = "Root" Then
            ' r is still held after the clear, so its path picks the folder; the grid then holds
            ' Home first and that folder's entries one level deep, since _Loop is False.
            DataGridView1.Rows.Clear()
            ' Home's path is "/", so opening it lists the link's top again.
            Dim n As New DataGridViewRowEX("Home", "Root", "", "/", String.Empty)
            DataGridView1.Rows.Add(n)
            Await Get_Folders(r, False)
        End If
    End Sub

    Private Async Sub MB_Download_Click(sender As Object, e As EventArgs) Handles MB_Download.Click
        ' The row comes from the current cell, which CellMouseDown sets on the right-click that
        ' opened the menu.
        Dim r As DataGridViewRowEX = DataGridView1.Rows(DataGridView1.CurrentCell.RowIndex)
        Dim FBD As New VistaFolderBrowserDialog With {.Description = "Set saving directory",
                                                       .UseDescriptionForTitle = True, .ShowNewFolderButton = True}
        ' The prompt and exit rules are the same as for the Start column.
        If String.IsNullOrEmpty(B_OutputPath.Text) Then
            If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
                If String.IsNullOrEmpty(FBD.SelectedPath) Then Exit Sub
                B_OutputPath.Text = FBD.SelectedPath
            Else : Exit Sub
            End If
        End If
        Await StartUpload(r, B_OutputPath.Text)
    End Sub

    Private Async Sub MB_Open_Click(sender As Object, e As EventArgs) Handles MB_Open.Click
        Dim r As DataGridViewRowEX = DataGridView1.Rows(DataGridView1.CurrentCell.RowIndex)
        ' This is the same reload as a double-click: the Home row, then one level of r's folder.
        If r._Type = "dir" Or r._Type = "Root" Then
            DataGridView1.Rows.Clear()
            Dim n As New DataGridViewRowEX("Home", "Root", "", "/", String.Empty)
            DataGridView1.Rows.Add(n)
            Await Get_Folders(r, False)
        End If
    End Sub

End Class
