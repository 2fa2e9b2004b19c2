''' <summary>The account's values, one row each, with its usage as a bar in row 3.</summary>
Public Class _AccountSummary
    Inherits Form

    ''' <summary>
    ''' Details view with full-row selection, filling the form. The Usage bar can be laid over a
    ''' cell through AddEmbeddedControl.
    ''' </summary>
    Friend WithEvents ListViewEmbeddedControls1 As New ListViewEmbeddedControls With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}

    Public Sub New()
        Text = "Account Summary"
        Size = New Size(460, 330)
        StartPosition = FormStartPosition.CenterParent
        Icon = MainForm.Icon
        ListViewEmbeddedControls1.Columns.Add("Property", 160)
        ListViewEmbeddedControls1.Columns.Add("Value", 260)
        ' The row order is fixed and gives each property its item index. "Usage" is index 3, the
        ' row the summary names for the bar.
        For Each RowName In {"Display name", "UID", "Login", "Usage", "Used space", "Total space", "Trash size", "Unlimited autoupload", "Max file size", "Applications folder", "Account type"}
            ' Each row gets an empty Value subitem, so SubItems(1) exists for every row before any
            ' value is written.
            ListViewEmbeddedControls1.Items.Add(RowName).SubItems.Add(String.Empty)
        Next
        Controls.Add(ListViewEmbeddedControls1)
    End Sub

    Public Function CreateSegmentProgressBar(UsedSpace As Long, TotalSpace As Long, ShowGloss As Boolean) As SegmentProgressBar
        ' Math.Max(1, TotalSpace) keeps the maximum at least 1, so a total of 0 or below becomes
        ' 1. UsedSpace is passed as given.
        Return New SegmentProgressBar With {.MaximumValue = Math.Max(1, TotalSpace), .Value = UsedSpace, .ShowGloss = ShowGloss, .ShowPercent = True,
                                            .BorderStyle = BorderStyle.FixedSingle, .ForeColor = Color.FromArgb(0, 97, 213), .ChangeAtPercent = 46}
    End Function
End Class

''' <summary>A details ListView that can lay a control over one of its cells.</summary>
Public Class ListViewEmbeddedControls
    Inherits ListView

    ''' <summary>
    ''' Each tuple holds the control (Item1), its column index (Item2) and its row index (Item3).
    ''' </summary>
    Private ReadOnly Embedded As New List(Of Tuple(Of Control, Integer, Integer))

    Public Sub AddEmbeddedControl(Ctrl As Control, Column As Integer, Row As Integer)
        Embedded.Add(Tuple.Create(Ctrl, Column, Row))
        Controls.Add(Ctrl)
        ' Forces OnLayout now, so the new control is placed over its cell at once.
        PerformLayout()
    End Sub

    Protected Overrides Sub OnLayout(e As LayoutEventArgs)
        MyBase.OnLayout(e)
        ' The base constructor lays the list out before Embedded is made.
        If Embedded Is Nothing Then Return
        For Each cell In Embedded
            ' Item3 must be the index of an existing item, or the Items indexer throws.
            Dim row = Items(cell.Item3).Bounds
            ' The left edge is the sum of the widths of the columns before the target one. For
            ' column 1 with widths 160 and 260, left is 160.
            Dim left = Columns.Cast(Of ColumnHeader)().Take(cell.Item2).Sum(Function(c) c.Width)
            ' The control is inset 2 pixels on each side and 1 pixel at top and bottom. For column
            ' 1 (width 260) and a row at top 20 with height 17, this gives Rectangle(162, 21, 256,
            ' 15).
            cell.Item1.Bounds = New Rectangle(left + 2, row.Top + 1, Columns(cell.Item2).Width - 4, row.Height - 2)
        Next
    End Sub
End Class
