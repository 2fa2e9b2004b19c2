''' <summary>
''' Files gathered to upload together: added by the button or dropped on the list, then all sent
''' into the folder selected in the main tree, each row showing its result.
''' </summary>
Partial Public Class _UploadBasket
    ''' <summary>
    ''' AllowDrop must be on, or DragEnter and DragDrop never fire.
    ''' </summary>
    Friend WithEvents ListView1 As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .AllowDrop = True}
    Friend WithEvents B_Add As New Button With {.Text = "Add files", .Dock = DockStyle.Left, .Width = 100}
    Friend WithEvents B_Upload As New Button With {.Text = "Upload", .Dock = DockStyle.Right, .Width = 100}

    Public Sub New()
        Text = "Upload Basket"
        Size = New Size(520, 320)
        Icon = MainForm.Icon
        ListView1.Columns.Add("Name", 220)
        ListView1.Columns.Add("Size", 90)
        ListView1.Columns.Add("Status", 180)
        Dim Buttons As New Panel With {.Dock = DockStyle.Bottom, .Height = 30}
        Buttons.Controls.AddRange({B_Add, B_Upload})
        Controls.AddRange({ListView1, Buttons})
    End Sub

    Public Sub AddFiles(Files As IEnumerable(Of String))
        ' Only paths where File.Exists is true are kept, so missing files and dropped folders are
        ' skipped. The same file can be added twice and then gets two rows.
        For Each LocalFile In Files.Where(AddressOf IO.File.Exists)
            ' Tag keeps the full local path for the upload. The Status column starts as "Waiting".
            ListView1.Items.Add(New ListViewItem({IO.Path.GetFileName(LocalFile), MainForm.ConvSize(New IO.FileInfo(LocalFile).Length), "Waiting"}) With {.Tag = LocalFile})
        Next
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Using Dialog As New OpenFileDialog With {.Title = "Add files", .Multiselect = True}
            If Dialog.ShowDialog() = DialogResult.OK Then AddFiles(Dialog.FileNames)
        End Using
    End Sub

    Private Sub ListView1_DragEnter(sender As Object, e As DragEventArgs) Handles ListView1.DragEnter
        ' Only file drops get the Copy effect. Any other data leaves the effect unchanged, so the
        ' drop is refused.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub ListView1_DragDrop(sender As Object, e As DragEventArgs) Handles ListView1.DragDrop
        AddFiles(DirectCast(e.Data.GetData(DataFormats.FileDrop), String()))
    End Sub

    Private Async Sub B_Upload_Click(sender As Object, e As EventArgs) Handles B_Upload.Click
        If MainForm.TreeListView1.SelectedItems.Count = 0 Then
            MsgBox("Select the folder to upload into")
            Exit Sub
        End If
        ' The first selected tree item must be a CustomsItemNode, or DirectCast throws. Its folder
        ' is the target for every row.
        Dim Target = MainForm.FolderOf(DirectCast(MainForm.TreeListView1.SelectedItems(0), CustomsItemNode))
        For Each Row As ListViewItem In ListView1.Items
            ' Rows already "Uploaded" are skipped, so pressing Upload again retries only the
            ' Waiting and Failed rows.
            If Row.SubItems(2).Text = "Uploaded" Then Continue For
            Row.SubItems(2).Text = "Uploading"
            ' Each file is awaited before the next starts, so uploads run one at a time. True
            ' shows "Uploaded" and False shows "Failed".
            Row.SubItems(2).Text = If(Await MainForm.UploadInto({CStr(Row.Tag)}, Target), "Uploaded", "Failed")
        Next
    End Sub
End Class
