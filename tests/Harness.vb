Imports System.IO
Imports System.Reflection
Imports YandexDiskClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own windows: an account in the disk stand-in's folder, the main window's
''' default instance, answers to modal dialogs and waits for Async Sub handlers.
''' </summary>
Public Module Harness
    Public ReadOnly DiskRoot As String = Path.Combine(Path.GetTempPath(), "ydc-tests-disk")
    Public Const Login As String = "tester"
    Public Const Token As String = "tester-token"

    Public Function AccountDisk() As String
        Return Path.Combine(DiskRoot, Login, "disk")
    End Function

    ''' <summary>A fresh account: nested folders, files, an image, and 25 files in Many (more than LimitResults).</summary>
    Public Sub MakeAccount()
        AnswerError = Nothing
        If Directory.Exists(DiskRoot) Then Directory.Delete(DiskRoot, True)
        Dim disk = AccountDisk()
        Directory.CreateDirectory(Path.Combine(disk, "Docs", "Inner"))
        Directory.CreateDirectory(Path.Combine(disk, "Many"))
        Directory.CreateDirectory(Path.Combine(DiskRoot, Login, "trash"))
        File.WriteAllText(Path.Combine(DiskRoot, Login, "token"), Token)
        File.WriteAllText(Path.Combine(disk, "readme.txt"), "hello")
        File.WriteAllText(Path.Combine(disk, "Docs", "Inner", "deep.txt"), "deep")
        Using Bmp As New Drawing.Bitmap(4, 4)
            Bmp.Save(Path.Combine(disk, "photo.png"), Drawing.Imaging.ImageFormat.Png)
        End Using
        For i = 1 To 25
            File.WriteAllText(Path.Combine(disk, "Many", String.Format("f{0:00}.txt", i)), New String("x"c, i))
        Next
        Environment.SetEnvironmentVariable("YANDEX_DISK_ROOT", DiskRoot)
        For Each Db In {"Log.db", "Log-log.db", "AsyncTasks.db", "AsyncTasks-log.db"}
            File.Delete(Path.Combine(SettingsFolder(), Db))
        Next
    End Sub

    Public Function SettingsFolder() As String
        Return Path.Combine(Application.StartupPath, "Settings")
    End Function

    ''' <summary>The program's main window, shown, as the program's start makes it.</summary>
    Public Function Main() As MainForm
        StartJanitor()
        Dim Form = YandexDiskClient.My.MyProject.Forms.MainForm
        If Not Form.Visible Then Form.Show()
        Pump()
        Return Form
    End Function

    ''' <summary>Message boxes that no test answered within three seconds, closed by the janitor.</summary>
    Public ReadOnly Unanswered As New List(Of String)
    <ThreadStatic> Private Janitor As Timer
    Private ReadOnly Seen As New Dictionary(Of Form, DateTime)

    ''' <summary>Closes message boxes left over from a finished test's late work, so no run hangs on one.</summary>
    Private Sub StartJanitor()
        If Janitor IsNot Nothing Then Return
        Janitor = New Timer With {.Interval = 500}
        AddHandler Janitor.Tick, Sub()
                                     For Each Box In Application.OpenForms.Cast(Of Form).Where(Function(F) F.GetType().Name = "MessageBoxForm" AndAlso F.Visible).ToList()
                                         If Not Seen.ContainsKey(Box) Then Seen(Box) = DateTime.Now
                                         If DateTime.Now - Seen(Box) < TimeSpan.FromSeconds(3) Then Continue For
                                         Unanswered.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                                         Box.DialogResult = DialogResult.Cancel
                                     Next
                                 End Sub
        Janitor.Start()
    End Sub

    ''' <summary>Closes the main window and forgets it, so the next Main() is a new start.</summary>
    Public Sub CloseMain()
        For Each Open In Application.OpenForms.Cast(Of Form).ToList()
            Open.Dispose()
        Next
        YandexDiskClient.My.MyProject.Forms.MainForm = Nothing
        Pump()
    End Sub

    Public Sub Pump(Optional Milliseconds As Integer = 50)
        Dim Until = DateTime.Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While DateTime.Now < Until
    End Sub

    ''' <summary>What an Answer's action threw; WaitUntil throws it on.</summary>
    Public AnswerError As Exception

    Public Sub WaitUntil(Condition As Func(Of Boolean), Optional Seconds As Integer = 20)
        Dim Until = DateTime.Now.AddSeconds(Seconds)
        Do
            If AnswerError IsNot Nothing Then
                Dim Thrown = AnswerError
                AnswerError = Nothing
                Throw New Exception("an answer to a dialog failed", Thrown)
            End If
            If Condition() Then Exit Do
            If DateTime.Now > Until Then Throw New TimeoutException("condition not met")
            Pump(20)
        Loop
    End Sub

    ''' <summary>Runs Action once on the first open form of type T, from a timer, while a modal loop runs.</summary>
    Public Sub Answer(Of T As Form)(Action As Action(Of T), Optional Title As String = Nothing)
        Dim Tmr As New Timer With {.Interval = 50}
        AddHandler Tmr.Tick, Sub()
                                 Dim Found = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(F) F.Visible AndAlso (Title Is Nothing OrElse F.Text = Title))
                                 If Found Is Nothing Then Return
                                 Tmr.Stop()
                                 Tmr.Dispose()
                                 Try
                                     Action(Found)
                                 Catch ex As Exception
                                     AnswerError = ex
                                     Found.Close()
                                 End Try
                             End Sub
        Tmr.Start()
    End Sub

    ''' <summary>
    ''' The texts of the next message boxes, filled as they come; each is answered with the next of
    ''' Results (OK when none are given).
    ''' </summary>
    Public Function Messages(ParamArray Results As DialogResult()) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Answered As New HashSet(Of Form)
        If Results.Length = 0 Then Results = {DialogResult.OK}
        Dim Tmr As New Timer With {.Interval = 50}
        AddHandler Tmr.Tick, Sub()
                                 Dim Box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(F) F.GetType().Name = "MessageBoxForm" AndAlso F.Visible AndAlso Not Answered.Contains(F))
                                 If Box Is Nothing Then Return
                                 Answered.Add(Box)
                                 Texts.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                                 Box.DialogResult = Results(Texts.Count - 1)
                                 If Texts.Count = Results.Length Then Tmr.Stop()
                             End Sub
        Tmr.Start()
        Return Texts
    End Function

    ''' <summary>Answers the next file dialog titled Title: types Name in its file name box and confirms.</summary>
    Public Sub AnswerFileDialog(Title As String, Name As String)
        Answer(Of Form)(Sub(D)
                            Dim All = Descendants(D)
                            All.OfType(Of ComboBox).First(Function(C) C.DropDownStyle = ComboBoxStyle.DropDown).Text = Name
                            All.OfType(Of Button).First(Function(B) B.Text = "Save" OrElse B.Text = "Open").PerformClick()
                        End Sub, Title)
    End Sub

    ''' <summary>Answers the next folder picker with Folder, as choosing it in its tree and OK do.</summary>
    Public Sub AnswerFolderDialog(Folder As String)
        Answer(Of Form)(Sub(D)
                            Dim Dialog = DirectCast(D.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(D), FolderBrowserDialog)
                            Dialog.SelectedPath = Folder
                            D.DialogResult = DialogResult.OK
                        End Sub, "Browse For Folder")
    End Sub

    ''' <summary>A new empty temporary folder.</summary>
    Public Function LocalFolder(Name As String) As String
        Dim Folder = Path.Combine(Path.GetTempPath(), "ydc-tests-local", Name)
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
        Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    Public Function Descendants(Parent As Control) As List(Of Control)
        Dim All As New List(Of Control)
        For Each Child As Control In Parent.Controls
            All.Add(Child)
            All.AddRange(Descendants(Child))
        Next
        Return All
    End Function

    ''' <summary>Signs in through the login dialog with Token, and waits for Home's first page.</summary>
    Public Function SignIn(Optional WithToken As String = Token) As MainForm
        Dim Form = Main()
        Answer(Of _login)(Sub(D)
                              D.T_AccessToken.Text = WithToken
                              D.B_login.PerformClick()
                          End Sub)
        Form.B_login.PerformClick()
        WaitUntil(Function() Form.TSB_refresh.Enabled)
        WaitUntil(Function() Form.GrandRoot.Nodes.Count > 0)
        Return Form
    End Function

    ''' <summary>Raises a control's protected On... method, as the user's mouse would.</summary>
    Public Sub Raise(Target As Control, Method As String, Args As EventArgs)
        Target.GetType().GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {Args.GetType()}, Nothing).Invoke(Target, {Args})
    End Sub

    ''' <summary>Selects Node and double-clicks it, then waits until the program is idle.</summary>
    Public Sub DoubleClick(Form As MainForm, Node As CustomsItemNode)
        Pick(Node)
        Raise(Form.TreeListView1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
        Idle(Form)
    End Sub

    ''' <summary>Makes Node the one selected row, as a click does.</summary>
    Public Sub Pick(Node As CustomsItemNode)
        For Each Item In Node.ListView.SelectedItems.Cast(Of ListViewItem).ToList()
            Item.Selected = False
        Next
        Node.Selected = True
    End Sub

    ''' <summary>Waits until the progress indicator has stopped.</summary>
    Public Sub Idle(Form As MainForm)
        Dim Quiet = 0
        WaitUntil(Function()
                      Pump(50)
                      Quiet = If(Form.ProgressIndicator1.IsRunning, 0, Quiet + 1)
                      Return Quiet >= 6
                  End Function)
    End Sub

    ''' <summary>The log entries of Settings/Log.db.</summary>
    Public Function LogEntries() As List(Of LoggingTable)
        Using DB As New LiteDB.LiteDatabase(Path.Combine(SettingsFolder(), "Log.db"))
            Return DB.GetCollection(Of LoggingTable)("Log").FindAll().ToList()
        End Using
    End Function

    ''' <summary>The node in Parent's children (Home when Nothing) whose name is Name.</summary>
    Public Function NodeNamed(Form As MainForm, Name As String, Optional Parent As CustomsItemNode = Nothing) As CustomsItemNode
        Return (If(Parent, Form.GrandRoot)).Nodes.Cast(Of CustomsItemNode).FirstOrDefault(Function(N) N._Name = Name)
    End Function
End Module

''' <summary>Tests that start signed in to a fresh account.</summary>
Public MustInherit Class SignedInTests
    Protected ReadOnly Form As MainForm

    Protected Sub New()
        MakeAccount()
        CloseMain()
        Form = SignIn()
    End Sub

    Protected Shared Function Disk(ParamArray Parts As String()) As String
        Return Path.Combine({AccountDisk()}.Concat(Parts).ToArray())
    End Function
End Class
