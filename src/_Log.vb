Imports LiteDB

''' <summary>Every entry of the log, with its icon, description, note and date.</summary>
Public Class _Log
    Inherits Form

    ''' <summary>
    ''' Read-only, with no new-row line or row headers, and columns stretched to fill the width.
    ''' </summary>
    Friend WithEvents DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True, .RowHeadersVisible = False,
                                                              .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .BackgroundColor = Color.White}

    Public Sub New()
        Text = "Log"
        Size = New Size(760, 420)
        StartPosition = FormStartPosition.CenterParent
        Icon = MainForm.Icon
        DataGridView1.Columns.Add("Col_ID", "#")
        DataGridView1.Columns.Add(New DataGridViewImageColumn With {.Name = "Col_Icon", .HeaderText = String.Empty})
        DataGridView1.Columns.Add("Col_Description", "Description")
        DataGridView1.Columns.Add("Col_Note", "Note")
        DataGridView1.Columns.Add("Col_Date", "Date")
        Controls.Add(DataGridView1)
    End Sub

    Private Sub _Log_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The database under Settings beside the executable is opened only while loading and is
        ' disposed once every record has been read.
        Using db As New LiteDatabase(Application.StartupPath & "\Settings\Log.db")
            ' FindAll reads the whole "Log" collection, and each record becomes one grid row in
            ' the order returned.
            For Each Record In db.GetCollection(Of LoggingTable)("Log").FindAll()
                DataGridView1.Rows.Add(New DataGridViewLogRow(Record))
            Next
        End Using
    End Sub
End Class
