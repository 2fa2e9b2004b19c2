' Turns one LoggingTable record into a grid row. The constructor adds five cells and also copies
' the same record values into properties, so callers can read the record back without reading cell
' values. GetImage picks an icon for the cell from the record's task type.
Imports System.Windows.Forms
Public Class DataGridViewLogRow
    Inherits DataGridViewRow
    ''' <summary>
    ''' These properties hold the same values as the cells, but they are set only in the constructor
    ''' and are not kept in step if a cell is edited later.
    ''' </summary>
    Public Property _ID As Integer
    Public Property _Task As LoggingTable.LoggingEnum
    Public Property _Description As String
    Public Property _Date As String
    Public Property _Note As String

    ''' <summary>
    ''' Cells are added in a fixed order (id, task icon, description, note, date), so the grid's
    ''' columns must follow that same order.
    ''' </summary>
    Public Sub New(Record As LoggingTable)
        Cells.Add(New DataGridViewTextBoxCell With {.Value = Record._id})
        Cells.Add(New DataGridViewImageCell With {.Value = Me.GetImage(Record.Task)})
        Cells.Add(New DataGridViewTextBoxCell With {.Value = Record.Description})
        Cells.Add(New DataGridViewTextBoxCell With {.Value = Record.Note})
        Cells.Add(New DataGridViewTextBoxCell With {.Value = Record.TaskDate})
        _ID = Record._id
        _Task = Record.Task
        _Description = Record.Description
        _Note = Record.Note
        _Date = Record.TaskDate
    End Sub

    ''' <summary>
    ''' Each task type listed here returns its own 16-pixel resource. Any other value falls through
    ''' the Select, and the function then returns Nothing.
    ''' </summary>
    Function GetImage(tsk As LoggingTable.LoggingEnum) As Image
        Select Case tsk
            Case LoggingTable.LoggingEnum.Copy
                Return My.Resources.log_copy_16
            Case LoggingTable.LoggingEnum.CreateFolder
                Return My.Resources.folder_16
            Case LoggingTable.LoggingEnum.Delete
                Return My.Resources.log_delete_16
            Case LoggingTable.LoggingEnum.Download
                Return My.Resources.log_download_16
            Case LoggingTable.LoggingEnum.Move
                Return My.Resources.log_move_16
            Case LoggingTable.LoggingEnum.Rename
                Return My.Resources.log_rename_16
            Case LoggingTable.LoggingEnum.SendURL
                Return My.Resources.log_send_16
            Case LoggingTable.LoggingEnum.Share
                Return My.Resources.log_share_16
            Case LoggingTable.LoggingEnum.UnShare
                Return My.Resources.log_unshare_16
            Case LoggingTable.LoggingEnum.Unknown
                Return My.Resources.log_unknown_16
            Case LoggingTable.LoggingEnum.Upload
                Return My.Resources.log_upload_16
            Case LoggingTable.LoggingEnum.LoggedIn
                Return My.Resources.log_login_16
        End Select
    End Function

End Class
