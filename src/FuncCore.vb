Imports LiteDB

''' <summary>
''' Shared helpers for fonts, logging, background-task records, token menus and random names.
''' </summary>
Public Module FuncCore
    ''' <summary>The texts that MainForm.Status shows in turn after "WAIT ".</summary>
    Public ReadOnly PROGRESSTEXTS As String() = Enumerable.Range(0, 1002).Select(Function(i) New String("."c, i Mod 4)).ToArray()

    ''' <summary>
    ''' Names of the font families installed on the machine.
    ''' </summary>
    Public Function fontNames() As String()
        Return FontFamily.Families.Select(Function(f) f.Name).ToArray()
    End Function

    ''' <summary>Writes an entry to the log and returns its description.</summary>
    Public Function Logging(Task As LoggingTable.LoggingEnum, Description As String, Note As String) As String
        ' Each call opens the log file and closes it again before returning, so every entry is
        ' written on its own.
        Using db As New LiteDatabase(Application.StartupPath & "\Settings\Log.db")
            ' TaskDate is stored as text formatted with the current culture, not as a Date.
            db.GetCollection(Of LoggingTable)("Log").Insert(New LoggingTable With {.Task = Task, .Description = Description, .Note = Note, .TaskDate = Date.Now.ToString()})
        End Using
        ' Returning the description lets a caller log and set a status label in one expression.
        Return Description
    End Function

    Public Sub AddAsynctask(JobID As String)
        ' One record per call, holding only the job id. Duplicate ids are not checked.
        Using db As New LiteDatabase(Application.StartupPath & "\Settings\AsyncTasks.db")
            db.GetCollection(Of AsyncTasksTB)("AsyncTasks").Insert(New AsyncTasksTB With {.JobID = JobID})
        End Using
    End Sub

    ''' <summary>Drops a menu from the box's button that opens, or copies, the address where the service grants a token.</summary>
    Public Function TokenContextMenu(Url As String, Box As TextboxButton, Service As String) As ContextMenuStrip
        Dim menu As New ContextMenuStrip
        menu.Items.Add(String.Format("Get {0} token (one year)", Service), Nothing, Sub()
                                                                                      Try
                                                                                          Process.Start(Url)
                                                                                      Catch ex As ComponentModel.Win32Exception
                                                                                          ' Only a Win32Exception from Process.Start leads to
                                                                                          ' this fallback. Other exceptions pass to the
                                                                                          ' caller.
                                                                                          Clipboard.SetText(Url)
                                                                                          MsgBox("No browser could open the address, so it was copied to the clipboard:" & vbNewLine & Url)
                                                                                      End Try
                                                                                  End Sub)
        menu.Items.Add("Copy the link", Nothing, Sub() Clipboard.SetText(Url))
        ' Each call builds a new menu and replaces the button's previous one, which then also
        ' opens on right-click.
        Box.Button.ContextMenuStrip = menu
        ' Point (0, Height) in the button's coordinates places the menu just below it.
        menu.Show(Box.Button, New Point(0, Box.Button.Height))
        Return menu
    End Function
End Module

Public Class GenerateRandomString
    ''' <summary>
    ''' Seeded once and shared by every call.
    ''' </summary>
    Private Shared ReadOnly Generator As New Random()

    Public Shared Function RandomString(Length As Integer) As String
        Const Chars As String = "abcdefghijklmnopqrstuvwxyz0123456789"
        ' Each character is drawn from the 36 letters and digits, so Length 6 gives six of them
        ' and Length 0 gives an empty string.
        Return New String(Enumerable.Range(0, Length).Select(Function(i) Chars(Generator.Next(Chars.Length))).ToArray())
    End Function
End Class
