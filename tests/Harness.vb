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
    End Sub

    Public Function SettingsFolder() As String
        Return Path.Combine(Application.StartupPath, "Settings")
    End Function

    ''' <summary>The program's main window, shown, as the program's start makes it.</summary>
    Public Function Main() As MainForm
        Dim Form = YandexDiskClient.My.MyProject.Forms.MainForm
        If Not Form.Visible Then Form.Show()
        Pump()
        Return Form
    End Function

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

    Public Sub WaitUntil(Condition As Func(Of Boolean), Optional Seconds As Integer = 20)
        Dim Until = DateTime.Now.AddSeconds(Seconds)
        While Not Condition()
            If DateTime.Now > Until Then Throw New TimeoutException("condition not met")
            Pump(20)
        End While
    End Sub

    ''' <summary>Runs Action once on the first open form of type T, from a timer, while a modal loop runs.</summary>
    Public Sub Answer(Of T As Form)(Action As Action(Of T))
        Dim Tmr As New Timer With {.Interval = 50}
        AddHandler Tmr.Tick, Sub()
                                 Dim Found = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(F) F.Visible)
                                 If Found Is Nothing Then Return
                                 Tmr.Stop()
                                 Tmr.Dispose()
                                 Action(Found)
                             End Sub
        Tmr.Start()
    End Sub

    ''' <summary>The text of the next message box, which is then closed with Result.</summary>
    Public Function MessageText(Optional Result As DialogResult = DialogResult.OK) As Func(Of String)
        Dim Text As String = Nothing
        Dim Tmr As New Timer With {.Interval = 50}
        AddHandler Tmr.Tick, Sub()
                                 Dim Box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(F) F.GetType().Name = "MessageBoxForm" AndAlso F.Visible)
                                 If Box Is Nothing Then Return
                                 Tmr.Stop()
                                 Text = CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box))
                                 Box.DialogResult = Result
                             End Sub
        Tmr.Start()
        Return Function() Text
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

    ''' <summary>The node in Parent's children (Home when Nothing) whose name is Name.</summary>
    Public Function NodeNamed(Form As MainForm, Name As String, Optional Parent As CustomsItemNode = Nothing) As CustomsItemNode
        Return (If(Parent, Form.GrandRoot)).Nodes.Cast(Of CustomsItemNode).FirstOrDefault(Function(N) N._Name = Name)
    End Function
End Module
