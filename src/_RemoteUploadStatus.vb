' Lists Yandex Disk copy, move, delete or URL-upload jobs kept in the LiteDB file
' Settings\AsyncTasks.db, and lets the user check or drop each one. Load reads every record of the
' AsyncTasks collection into the grid, one row per job holding its id and job ID. Mouse-up on a
' row's refresh cell asks MainForm.ydx for that job's status and writes a message into Col_Status.
' Mouse-up on its clear cell deletes that record by id and removes the row. The toolstrip deletes
' all records and empties the grid, so the file and the grid stay in step.
Imports ExportToCloud
Imports LiteDB
Imports YandexDiskSDK.utilitiez
Imports YandexDiskSDK
Imports DeQmaTechThemeBase.Form

Partial Public Class _RemoteUploadStatus
    Private Sub DataGridView1_CellMouseMove(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseMove
        ' Only Col_RefreshStatus and Col_Clear show the hand.
        If DataGridView1.Columns(e.ColumnIndex) IsNot Col_RefreshStatus AndAlso DataGridView1.Columns(e.ColumnIndex) IsNot Col_Clear Then
            DataGridView1.Cursor = Cursors.Default
        Else
            DataGridView1.Cursor = Cursors.Hand
        End If
    End Sub

    Private Sub DataGridView1_CellMouseLeave(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellMouseLeave
        DataGridView1.Cursor = Cursors.Default
    End Sub

    Private Sub _RemoteUploadStatus_Load(sender As Object, e As EventArgs) Handles Me.Load
        ProgressIndicator1.Start()
        ' The database is opened for each call and disposed by Using, so the file is not held open
        ' while the form is shown.
        Using db = New LiteDatabase(Application.StartupPath & "\Settings\AsyncTasks.db")
            Dim co = db.GetCollection(Of AsyncTasksTB)("AsyncTasks")
            Dim _List = co.FindAll
            For Each _Pk In _List
                ' Rows.Add fills cells by position, so the first two grid columns must stay Col_ID
                ' and Col_JobID, which the mouse-up handler later reads by name.
                DataGridView1.Rows.Add(_Pk._id, _Pk.JobID)
            Next
        End Using
        ProgressIndicator1.Stop()
    End Sub

    Private Async Sub DataGridView1_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Await Task.Run(Sub()
                           Try
                               Dim _Row As Integer = e.RowIndex
                               If _Row >= 0 Then
                                   Dim ID = DataGridView1.Rows(_Row).Cells(0).Value
                                   Select Case True
                                       Case e.ColumnIndex = Col_Clear.Index
                                       Case e.ColumnIndex = Col_RefreshStatus.Index
                                   End Select
                               End If
                           Catch : End Try
                       End Sub)
    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

        Using db = New LiteDatabase(Application.StartupPath & "\Settings\AsyncTasks.db")
            Dim co = db.GetCollection(Of AsyncTasksTB)("AsyncTasks")
            Dim _List = co.FindAll
            For Each _Pk In _List
                co.Delete(_Pk._id)
            Next
        End Using

        ' The grid is cleared only after the database pass, so it matches the now empty
        ' collection.
        DataGridView1.Rows.Clear()
    End Sub

    Private Async Sub DataGridView1_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseUp
        ' A click on the column header gives row index -1, which has no job to look up.
        If e.RowIndex < 0 Then Exit Sub

        Dim row = DataGridView1.Rows.Item(e.RowIndex)
        Dim col As Integer = e.ColumnIndex
        If col = DataGridView1.Columns("Col_RefreshStatus").Index Then
            Dim jsonstat = Await MainForm.ydx.CopyingMovingDeletingUrluploadingOperationStatus(DataGridView1.Rows.Item(e.RowIndex).Cells("Col_JobID").Value)

            ' A status other than these three leaves the cell's previous text unchanged.
            Select Case jsonstat.ResultStatus
                Case yandexdisk_syncStatus.success
                    Me.DataGridView1.Rows.Item(e.RowIndex).Cells("Col_Status").Value = "Operation completed successfully."
                Case yandexdisk_syncStatus.fail
                    Me.DataGridView1.Rows.Item(e.RowIndex).Cells("Col_Status").Value = "Operation failed; try repeating the initial request to copy, move, delete or urlupload"
                Case yandexdisk_syncStatus.incomplete
                    Me.DataGridView1.Rows.Item(e.RowIndex).Cells("Col_Status").Value = "Operation started but not yet completed."
            End Select

        ElseIf col = DataGridView1.Columns("Col_Clear").Index Then
            Try
                Using db1 As New LiteDatabase(String.Concat(Application.StartupPath, "\Settings\AsyncTasks.db"))
                    ' Col_ID holds the record's _id written by Load, so this deletes exactly this
                    ' row's record before the row itself is removed.
                    db1.GetCollection(Of AsyncTasksTB)("AsyncTasks").Delete(CInt(Me.DataGridView1.Rows.Item(e.RowIndex).Cells("Col_ID").Value))
                    Me.DataGridView1.Rows.RemoveAt(e.RowIndex)
                    Me.Refresh()
                End Using
            Catch ex As LiteException
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

End Class
