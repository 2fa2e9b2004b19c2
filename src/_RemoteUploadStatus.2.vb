Imports YandexDiskSDK.utilitiez
Imports YandexDiskSDK
Imports LiteDB
Imports DeQmaTechThemeBase.Form

Public Class _RemoteUploadStatus
    Private Async Sub DataGridView1_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseUp
        ' Header clicks have RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub

        Dim row = DataGridView1.Rows.Item(e.RowIndex)
        Dim col As Integer = e.ColumnIndex
        If col = DataGridView1.Columns("Col_RefreshStatus").Index Then
            Dim jsonstat = Await MainForm.ydx.CopyingMovingDeletingUrluploadingOperationStatus(DataGridView1.Rows.Item(e.RowIndex).Cells("Col_JobID").Value)

            ' Any status other than these three leaves the Status cell unchanged.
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
                ' Opened per click and closed by Using, so the database file is not held between
                ' clicks.
                Using db1 As New LiteDatabase(String.Concat(Application.StartupPath, "\Settings\AsyncTasks.db"))
                    ' The record is deleted by the Col_ID value; the grid row is removed only if
                    ' that delete did not throw.
                    db1.GetCollection(Of AsyncTasksTB)("AsyncTasks").Delete(Me.DataGridView1.Rows.Item(e.RowIndex).Cells("Col_ID").Value)
                    Me.DataGridView1.Rows.RemoveAt(e.RowIndex)
                    Me.Refresh()
                End Using
            Catch ex As LiteException
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

End Class
