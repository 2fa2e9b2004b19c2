Imports DeQma.FileFolderDialogs

Partial Public Class _SharedFolderExplorer

    Private Async Sub DataGridView1_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        ' Header clicks give a row index of -1.
        If e.RowIndex < 0 Then Exit Sub
        Dim row As DataGridViewRowEX = DataGridView1.Rows(e.RowIndex)
        Select Case e.ColumnIndex
            Case DataGridView1.Columns("Col_start").Index
                ' Folders and the Home row cannot be downloaded from the start column; only other
                ' entries reach the download.
                If row._Type = "dir" Or row._Type = "Root" Then Exit Sub
                Dim FBD As New VistaFolderBrowserDialog With {.Description = "Set saving directory",
                                                   .UseDescriptionForTitle = True, .ShowNewFolderButton = True}
                ' The folder dialog appears only while no output path is set; once picked, that
                ' path is reused for every later download.
                If String.IsNullOrEmpty(B_OutputPath.Text) Then
                    If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If String.IsNullOrEmpty(FBD.SelectedPath) Then Exit Sub
                        B_OutputPath.Text = FBD.SelectedPath
                    Else : Exit Sub
                    End If
                End If
                Await StartUpload(row, B_OutputPath.Text)
            Case DataGridView1.Columns("Col_Cancel").Index
                ' Cancels through this row's own cts, so other rows keep downloading.
                row.cts.Cancel()
        End Select
    End Sub

    Private Async Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim r As DataGridViewRowEX = DataGridView1.Rows(e.RowIndex)
        If r._Type = "dir" Or r._Type = "Root" Then
            ' The clicked row is held in r before the grid is cleared, so the folder loaded below
            ' is the one that was chosen; the grid then restarts with a Home row.
            DataGridView1.Rows.Clear()
            Dim n As New DataGridViewRowEX("Home", "Root", "", "/", String.Empty)
            DataGridView1.Rows.Add(n)
            Await Get_Folders(r, False)
        End If
    End Sub

    Private Async Sub _SharedFolderExplorer_Load(sender As Object, e As EventArgs) Handles Me.Load
        ProgressIndicator1.Start()
        Try

            Dim a = Await MainForm.ydx.ListPublicLink(T_sharedfolderurl.Text, _Path, 1, 300, 0, True, "S")
            Dim publicFolder As YandexDiskSDK.JSON.JSONFilesandFolders = a
            L_PublicFolderName.Text = publicFolder.RootName
            L_OwnerName.Text = publicFolder.owner.display_name
            L_FoldersCount.Text = publicFolder.FoldersCount
            L_FilesCount.Text = publicFolder.FilesCount
            For Each fff In publicFolder.Entries.items
                Dim r As DataGridViewRowEX = MaKeSingleRow(fff)
                DataGridView1.Rows.Add(r)
                ' Each row's folder listing is awaited before the next row is added, so rows load
                ' one at a time.
                If _selectedfolders Then Await Get_Folders(r, True)
            Next

        Catch ex As YandexDiskSDK.YandexException
            MainForm.ThrowError(ex.Message)

        End Try
        ' Also runs after a YandexException has been reported.
        ProgressIndicator1.Stop()
    End Sub

    Private Async Sub _SharedFolderExplorer_BTnClick(Sender As Object, e As EventArgs) Handles Me.ButtonClick
        Dim r As New DataGridViewRowEX("Home", "Root", "", "/", String.Empty)
        DataGridView1.Rows.Add(r)
        Await Get_Folders(r, False)
        DataGridView1.ClearSelection()
    End Sub

    Private Async Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles DOwnloadTOToolStripMenuItem.Click
        Dim r As DataGridViewRowEX = DataGridView1.Rows(DataGridView1.CurrentCell.RowIndex)
        Dim FBD As New VistaFolderBrowserDialog With {.Description = "Set saving directory",
                                                       .UseDescriptionForTitle = True, .ShowNewFolderButton = True}
        ' Same rule as the grid's start column: ask only when no output path is set.
        If String.IsNullOrEmpty(B_OutputPath.Text) Then
            If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
                If String.IsNullOrEmpty(FBD.SelectedPath) Then Exit Sub
                B_OutputPath.Text = FBD.SelectedPath
            Else : Exit Sub
            End If
        End If
        Await StartUpload(r, B_OutputPath.Text)
    End Sub

    Private Async Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles OpenFolderToolStripMenuItem.Click
        Dim r As DataGridViewRowEX = DataGridView1.Rows(DataGridView1.CurrentCell.RowIndex)
        If r._Type = "dir" Or r._Type = "Root" Then
            DataGridView1.Rows.Clear()
            Dim n As New DataGridViewRowEX("Home", "Root", "", "/", String.Empty)
            DataGridView1.Rows.Add(n)
            Await Get_Folders(r, False)
        End If
    End Sub

End Class
