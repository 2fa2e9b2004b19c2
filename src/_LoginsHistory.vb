''' <summary>
''' A dialog that lists stored Yandex logins in a grid and lets the user pick one, copy its token,
''' delete it, or change its default mark. Load fills one row per login from
''' ReadOnlySettings.CLoginAPI. Clicking the OK column looks that login up again by the hidden ID,
''' stores it in LoginNode and sets DialogResult, so the caller reads LoginNode after the dialog
''' closes. Right-clicking a row selects it and attaches the context menu, whose copy and delete
''' items act on the grid's current row. On closing, each remaining row's radio-column value is
''' written back to its stored login by ID.
''' </summary>
Public Class _LoginsHistory

    ''' <summary>
    ''' Stays Nothing unless an OK cell was clicked, since only that path assigns it.
    ''' </summary>
    Public Property LoginNode As CloudsLoginAPI.Model.Yandex
    Private Sub _LoginsHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Forms.MainForm.Icon
        Dim ObjDrag As New DragControl()

        ObjDrag.TargetControl = Me.P_TITLE
        ObjDrag.MaximiseOnDoubleClick = False
        ' A new DragControl is created so the title label gets its own instance instead of
        ' retargeting the panel's.
        ObjDrag = New DragControl()
        ObjDrag.TargetControl = Me.L_apptitle
        ObjDrag.MaximiseOnDoubleClick = False

        Dim LL = ReadOnlySettings.CLoginAPI.Select.Collection.Yandex()

        ' Returning here also skips hiding the ID column, so it stays visible when the grid is
        ' empty.
        If LL Is Nothing OrElse LL.Count.Equals(0) Then Exit Sub

        For Each i As CloudsLoginAPI.Model.Yandex In LL

            ' Values go in grid column order: ID, default-mark radio, token, used date.
            Me.DataGridView1.Rows.Add(i._id, i._TheDefaultMark, i.Token, i._UsedDate)

        Next

        Me.ID.Visible = False

    End Sub

    Private Sub DataGridView1_CellMouseMove(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseMove
        ' The hand cursor shows only over the clickable OK image.
        If DataGridView1.Columns(e.ColumnIndex) Is Col_ok Then
            Me.DataGridView1.Cursor = Cursors.Hand
        Else
            Me.DataGridView1.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub DataGridView1_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseLeave
        Me.DataGridView1.Cursor = Cursors.Default
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        ' Header clicks report row -1 and have no ID cell to read.
        If e.RowIndex = -1 Then Exit Sub
        If Me.DataGridView1.Rows.Count <= 0 Then Exit Sub

        Dim theRow As DataGridViewRow = Me.DataGridView1.Rows(e.RowIndex)

        Select Case e.ColumnIndex
            Case Me.DataGridView1.Columns("Col_ok").Index

                ' The login is fetched from the store by ID rather than rebuilt from the row's
                ' cells.
                LoginNode = ReadOnlySettings.CLoginAPI.Select.ByID.Yandex(CInt(theRow.Cells("ID").Value))

                ' Setting DialogResult closes the modal form, which then runs the FormClosing save
                ' below.
                Me.DialogResult = DialogResult.OK
        End Select

    End Sub

    Private Sub DataGridView1_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        If Me.DataGridView1.Rows.Count <= 0 Then Exit Sub
        If e.Button = MouseButtons.Right Then
            If Not (e.RowIndex = -1) Then
                DataGridView1.ClearSelection()
                Me.DataGridView1.Rows(e.RowIndex).Selected = True
                ' The context menu is attached only once a data row has been right-clicked.
                Me.DataGridView1.ContextMenuStrip = MbContextMenuStrip1
            End If
        End If
    End Sub

    Private Sub CopyAccessToken_TSMI_Click(sender As Object, e As EventArgs) Handles CopyAccessToken_TSMI.Click
        Dim theRow As DataGridViewRow = Me.DataGridView1.CurrentRow
        Clipboard.SetText(CStr(theRow.Cells("Col_token").Value))
    End Sub

    Private Sub _LoginsHistory_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DataGridView1.Rows.Count = 0 Then Exit Sub
        For Each theRow As DataGridViewRow In Me.DataGridView1.Rows
            Dim CacheLogin = ReadOnlySettings.CLoginAPI.Select.ByID.Yandex(CInt(theRow.Cells("ID").Value))
            ' The radio cell value is stored as a string through CStr.
            CacheLogin._TheDefaultMark = CStr(theRow.Cells("colRadioButton").Value)
            ReadOnlySettings.CLoginAPI.Update.Yandex(CacheLogin)
        Next
    End Sub

    Private Sub DeleteLoginDetails_TSMI_Click(sender As Object, e As EventArgs) Handles DeleteLoginDetails_TSMI.Click
        If MessageBox.Show("Are you sure about deleting this access token?", "Deleting", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Dim DeletedRowsResult As Boolean = ReadOnlySettings.CLoginAPI.Delete.Yandex(CType(Me.DataGridView1.CurrentRow.Cells("ID").Value, Integer))
            ' The row is removed only when the store reports success, keeping grid and store
            ' matched.
            If DeletedRowsResult = True Then
                Me.DataGridView1.Rows.Remove(Me.DataGridView1.CurrentRow)
                MsgBox("Deleted successfully")
            Else
                MsgBox("Delete failed")
            End If
        End If
    End Sub

End Class
