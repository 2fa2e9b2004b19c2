Imports YandexDiskSDK

Partial Public Class _SharedFolderExplorer
    Private Property FolderName As String
    Private Async Sub T_sharedfolderurl_BTNButtonClicked(sender As Object, e As EventArgs) Handles T_sharedfolderurl.BTNButtonClicked
        'Check If Folder Is Public
        Dim Is_public_Value As String = Await YaD_C.Check_isFolderPubLic(T_sharedfolderurl.TextboxText)
        ' Only the exact text "Lets Go" continues. Any other text is shown as an error, and
        ' Nothing ends without a message.
        If Is_public_Value = "Lets Go" Then
            'Start the function that finds the Public Folder Name from Url
            Dim RES As String = Await YaD_C.Get_PublicFolderName(T_sharedfolderurl.TextboxText)
            ' When no name comes back, FolderName keeps whatever value it had from an earlier
            ' link.
            If Not String.IsNullOrEmpty(RES) Then
                Me.FolderName = YaD_C.RmEnd(RES, ".")
                'If Folder Name is Not Null or Empty Continue
            End If
            'Get Folder Items
            Dim uris As String = T_sharedfolderurl.TextboxText
            ' The resource and its listing are fetched separately. The owner and name labels come
            ' from the resource, and the counts come from the listing.
            Dim item As JSON.JSON_Item = Await YaD_Client.YDisk_GetPUBLIC_RESOURCE_(T_sharedfolderurl.TextboxText)
            Dim TreeArrayList As JSON.JSON_TreeArray(Of JSON.JSON_Item)
            TreeArrayList = Await YaD_Client.YDisk_GetLIST_PUBLIC_RESOURCE(T_sharedfolderurl.TextboxText)
            L_OwnerName.Text = item.PUBLIC_USER
            L_PublicFolderName.Text = item.PublicKey2

            ' Counts cover only the top-level listing, not nested folders. Items of kind oth are
            ' in neither count.
            Dim DirNo As Integer = TreeArrayList.Count(Function(c As JSON.JSON_Item) c.fileORfolder = YandexDiskSDK.JSON.fileORfolder.dir)
            L_FoldersCount.Text = DirNo.ToString
            Dim FileNo As Integer = TreeArrayList.Count(Function(c As JSON.JSON_Item) c.fileORfolder = YandexDiskSDK.JSON.fileORfolder.file)
            L_FilesCount.Text = FileNo.ToString
            ' The grid is cleared only after both requests finish, so the previous link's rows
            ' stay visible while loading.
            Me.DataGridView1.Rows.Clear()
            'Create The Root Node
            Dim RootNode As DataGridViewRowEX = DataGridViewRowEX.CreateRootNode(item)
            'Set Root Node Cell Values
            Call RootNode.SetNodeCellValues()
            Call RootNode.SetNodeImages()
            'Add RootNode 
            Me.DataGridView1.Rows.Add(RootNode)
            'Get Folders
            Await Get_Folders(RootNode, True)
        Else
            If Is_public_Value IsNot Nothing Then
                MsgBox(Is_public_Value, MsgBoxStyle.Critical)
            End If
        End If


    End Sub
    ''' <summary>
    ''' Recursively Gets Folder Data in a DataGridViewRowEX 
    ''' </summary>
    ''' <param name="RootNode"></param>
    ''' <param name="_LOop"></param>
    ''' <returns></returns>
    Friend Async Function Get_Folders(RootNode As DataGridViewRowEX, _LOop As Boolean) As Task
        ' The row path, with the "disk:/Video" prefix removed by RmBegin, picks which folder of
        ' the shared link is listed.
        Dim TreeArrayList As JSON.JSON_TreeArray(Of JSON.JSON_Item) = Await YaD_Client.YDisk_GetLIST_PUBLIC_RESOURCE(T_sharedfolderurl.TextboxText, CSharp.RmBegin(RootNode._Path, ("disk:/Video")))
        ' A Nothing listing adds no rows, but the grid is still refreshed and its selection
        ' cleared.
        If Not TreeArrayList Is Nothing Then
            For Each itm As JSON.JSON_Item In TreeArrayList.Where(Function(c) c.fileORfolder <> YandexDiskSDK.JSON.fileORfolder.oth)
                Dim ItemNode As DataGridViewRowEX = Me.MaKeSingleRow(itm)
                Call ItemNode.SetNodeCellValues()
                Call ItemNode.SetNodeImages()
                Me.DataGridView1.Rows.Add(ItemNode)
                ' With _LOop True, every dir item is listed in turn. Its rows go to the end of the
                ' grid, not directly under their parent row.
                If _LOop Then
                    If itm.fileORfolder = YandexDiskSDK.JSON.fileORfolder.dir Then
                        Call Get_Folders(ItemNode, True)
                    End If
                End If
            Next
        End If
        Me.DataGridView1.Update()
        Me.DataGridView1.ClearSelection()
    End Function
    ''' <summary>
    ''' Returns a New DataGridViewRowEX
    ''' </summary>
    ''' <param name="itm"></param>
    ''' <returns></returns>
    Public Function MaKeSingleRow(itm As JSON.JSON_Item) As DataGridViewRowEX
        ' Size is converted to Double for display. The path and direct url are kept on the row for
        ' later listing and download.
        Dim SingleNode As New DataGridViewRowEX(itm.Name, itm.fileORfolder.ToString(), ISisFunctions.Bytes_To_KbMbGb.SetBytes(CDbl(itm.Size)), itm.Path, itm.FileDirectUrl)
        Return SingleNode
    End Function
    Private Async Sub DataGridView1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick
        Try
            If Not DataGridView1.CurrentRow Is Nothing Then
                If Not e.RowIndex = -1 Then
                    Dim R0W As DataGridViewRowEX = DirectCast(Me.DataGridView1.Rows(e.RowIndex), DataGridViewRowEX)
                    If Not R0W.IsNewRow Then
                        'If The currently active column of the current row of the DataGridView1 equal the Download_FolderImage Column Start download Task
                        If DataGridView1.CurrentCell.OwningColumn Is Me.Col_Start Then
                            ' "Not Exists" only opens the output options and does not start the
                            ' download, so Start must be clicked again.
                            Dim outPutDir_Status As String = Await YaD_C.Check_OutPutDir(B_OutputPath.Text)
                            If outPutDir_Status = "Not Exists" Then
                                YaD_C.Set_OutputOptions(B_OutputPath.Text)
                            ElseIf outPutDir_Status = "Lets Go" Then
                                Await Me.StartUpload(R0W, B_OutputPath.Text)
                            Else
                                MsgBox(outPutDir_Status, MsgBoxStyle.Critical)
                                Exit Sub
                            End If
                        ElseIf DataGridView1.CurrentCell.OwningColumn Is Me.Col_Cancel Then
                            ' Cancelling only sets Row_Cancel on the row; nothing here stops a
                            ' transfer directly.
                            R0W.Row_Cancel = True
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Async Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            If Not DataGridView1.CurrentRow Is Nothing Then
                If Not e.RowIndex = -1 Then
                    Dim R0W As DataGridViewRowEX = DirectCast(Me.DataGridView1.Rows(e.RowIndex), DataGridViewRowEX)
                    If Not R0W.IsNewRow Then
                        'If The currently active column of the current row of the DataGridView1 equal the Download_FolderImage Column Start download Task
                        If DataGridView1.CurrentCell.OwningColumn Is Me.Col_Start Then
                            ' "Not Exists" only opens the output options and does not start the
                            ' download, so Start must be clicked again.
                            Dim outPutDir_Status As String = Await YaD_C.Check_OutPutDir(B_OutputPath.Text)
                            If outPutDir_Status = "Not Exists" Then
                                YaD_C.Set_OutputOptions(B_OutputPath.Text)
                            ElseIf outPutDir_Status = "Lets Go" Then
                                Await Me.StartUpload(R0W, B_OutputPath.Text)
                            Else
                                MsgBox(outPutDir_Status, MsgBoxStyle.Critical)
                                Exit Sub
                            End If
                        ElseIf DataGridView1.CurrentCell.OwningColumn Is Me.Col_Cancel Then
                            ' Cancelling only sets Row_Cancel on the row; nothing here stops a
                            ' transfer directly.
                            R0W.Row_Cancel = True
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Async Function StartUpload(R0W As DataGridViewRowEX, outPutDir As String) As Task
        Dim _ReportStatus As New Progress(Of YandexDiskSDK.ReportStatus)(
      Sub(ReportClass)
          ' Progress(Of T) runs this callback on the context it was created on, here the UI
          ' thread, so cells can be set directly.
          R0W.Cells("Col_Prog").Value = CInt(ReportClass.ProgressPercentage)
          ' With no TextStatus, the status shows the transferred and total sizes joined by "/".
          R0W.Cells("Col_Status").Value = If(ReportClass.TextStatus Is Nothing, String.Format("{0}/{1}", ISisFunctions.Bytes_To_KbMbGb.SetBytes(ReportClass.BytesTransferred), ISisFunctions.Bytes_To_KbMbGb.SetBytes(ReportClass.TotalBytes)), ReportClass.TextStatus)
      End Sub)
        ' Only rows whose Tag is file download; folder and root rows do nothing here.
        If R0W.Tag = JSON.fileORfolder.file Then
            '=====================================================================================
            Dim result = Await YaD_Client.Download_File(Of System.IO.FileStream)(
            R0W.Tag1,
            outPutDir,
            R0W.Cells("Col_Name").Value.ToString,
            ".M",
            R0W.token,
            _ReportStatus
            )
            '=====================================================================================
        End If
    End Function
    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        ' Header cells have index -1, so only right clicks on real cells open the menu.
        If Not e.ColumnIndex = -1 AndAlso Not e.RowIndex = -1 AndAlso e.Button = MouseButtons.Right Then
            Dim CurrentCell As DataGridViewCell = TryCast(sender, DataGridView)(e.ColumnIndex, e.RowIndex)
            Dim CurrentRow As DataGridViewRowEX = CType(Me.DataGridView1.Rows(e.RowIndex), DataGridViewRowEX)
            ' The clicked cell becomes current because MB_Open and MB_Download read the row from
            ' CurrentCell.
            If Not CurrentCell.Selected Then
                CurrentCell.DataGridView.ClearSelection()
                CurrentCell.DataGridView.CurrentCell = CurrentCell
                CurrentCell.Selected = True
            End If
            ' The _Type text must match "dir" or "Root" exactly for Open and Download to be
            ' enabled.
            MB_Open.Enabled = (CurrentRow._Type = "dir") OrElse (CurrentRow._Type = "Root")
            MB_Download.Enabled = (CurrentRow._Type = "dir") OrElse (CurrentRow._Type = "Root")
            Me.DataGridView1.CurrentCell = CurrentCell
            Dim Pt = Me.DataGridView1.PointToClient(Cursor.Position)
            Me.MbContextMenuStrip1.Show(Me.DataGridView1, Pt)
        End If
    End Sub
    Private Async Sub MB_Open_Click(sender As Object, e As EventArgs) Handles MB_Open.Click
        ' Depends on CurrentCell being set by the right-click handler.
        Dim CurrentRow As DataGridViewRowEX = CType(Me.DataGridView1.Rows(Me.DataGridView1.CurrentCell.RowIndex), DataGridViewRowEX)
        If CurrentRow._FileOrFolder = JSON.fileORfolder.dir OrElse CurrentRow._FileOrFolder = JSON.fileORfolder.Root Then
            ' Rows are appended each time the folder is opened; none are removed first.
            Await Me.Get_Folders(CurrentRow, True)
        ElseIf CurrentRow._FileOrFolder = JSON.fileORfolder.file Then
            Stop
        End If
    End Sub

    Private Async Sub MB_Download_Click(sender As Object, e As EventArgs) Handles MB_Download.Click
        Dim CurrentRow As DataGridViewRowEX = CType(Me.DataGridView1.Rows(Me.DataGridView1.CurrentCell.RowIndex), DataGridViewRowEX)
    End Sub

    Private Sub Button_close_Click(sender As Object, e As EventArgs) Handles Button_close.Click
        Me.Close()
    End Sub

    Private Sub _SharedFolderExplorer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Forms.MainForm.Icon
        ' The form has no border, so dragging the title panel or label is what moves it.
        Dim FormDrag As New DragControl With {.TargetControl = P_TITLE, .MaximiseOnDoubleClick = False}
        Dim FormDrag2 As New DragControl With {.TargetControl = L_apptitle, .MaximiseOnDoubleClick = False}
    End Sub

    Private Sub B_OutputPath_Click(sender As Object, e As EventArgs) Handles B_OutputPath.Click
        Dim fld = New DeQma.FileFolderDialogs.VistaFolderBrowserDialog With {.Description = "Set saving directory", .UseDescriptionForTitle = True, .ShowNewFolderButton = True}
        ' The dialog opens only while no output path is set, so once chosen the path is not
        ' changed here.
        If String.IsNullOrEmpty(B_OutputPath.Text) Then
            If fld.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(fld.SelectedPath) Then
                    B_OutputPath.Text = fld.SelectedPath
                End If
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseMove
        ' Indices 7 and 8 are Col_Start and Col_Cancel in the designer column order; reordering
        ' the columns changes which cells show the hand cursor.
        If Me.DataGridView1.Columns(e.ColumnIndex).Index = 7 OrElse Me.DataGridView1.Columns(e.ColumnIndex).Index = 8 Then
            Me.DataGridView1.Cursor = Cursors.Hand
        Else
            Me.DataGridView1.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub DataGridView1_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseLeave
        Me.DataGridView1.Cursor = Cursors.Default
    End Sub
End Class
