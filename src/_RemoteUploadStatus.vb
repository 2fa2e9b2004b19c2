Imports ExportToCloud
Imports LiteDB

Public Class _RemoteUploadStatus
    Private Sub DataGridView1_CellMouseMove(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseMove
        ' Indexes 3 and 4 are Col_RefreshStatus and Col_Clear, from the designer's column order;
        ' reordering columns changes which cells show the hand.
        If Not DataGridView1.Columns(e.ColumnIndex).Index = 3 AndAlso Not DataGridView1.Columns(e.ColumnIndex).Index = 4 Then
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
        ' The file path and collection name must match the clear handler.
        Using db = New LiteDatabase(Application.StartupPath & "\Settings\AsyncTasks.db")
            Dim co = db.GetCollection(Of AsyncTasksTB)("AsyncTasks")
            Dim _List = co.FindAll
            For Each _Pk In _List
                ' Only ID and JobID are filled, so the Status column stays blank.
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

    ''' <summary>
    ''' This fires for any item on ToolStrip1, and B_clear is the only item, so a new item would
    ''' also clear every job.
    ''' </summary>
    Private Sub ToolStrip1_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

        Using db = New LiteDatabase(Application.StartupPath & "\Settings\AsyncTasks.db")
            Dim co = db.GetCollection(Of AsyncTasksTB)("AsyncTasks")
            Dim _List = co.FindAll
            For Each _Pk In _List
                co.Delete(_Pk._id)
            Next
        End Using

        ' The grid clears only after every stored job is deleted.
        DataGridView1.Rows.Clear()
    End Sub
End Class
