Imports System.IO
Imports YandexDiskClient

Public Class SignInTests
    Public Sub New()
        MakeAccount()
        CloseMain()
    End Sub

    <Fact>
    Public Sub SignInShowsQuotaHomePageCountsAndSavesLogin()
        ' Started is taken a second early so the saved use date, which may be stored at a coarser
        ' precision than DateTime.Now, still compares as not earlier.
        Dim Started = DateTime.Now.AddSeconds(-1)
        Dim Form = SignIn()
        Idle(Form)
        Assert.Matches("^Quota: .+/.+ - \(Free\)$", Form.L_UsageResult.Text)
        ' The root's children are expected in this exact order, the two folders Docs and Many
        ' before the two files, which is why both counters below read 2.
        Assert.Equal({"Docs", "Many", "photo.png", "readme.txt"}, Form.GrandRoot.Nodes.Cast(Of CustomsItemNode).Select(Function(N) N._Name).ToArray())
        Assert.Equal("disk:/Docs", NodeNamed(Form, "Docs")._Path)
        Assert.Equal("2", Form.L_FoldersCount.Text)
        Assert.Equal("2", Form.L_FileCount.Text)
        ' Single requires exactly one stored login with this token after one sign-in.
        Dim Saved = ReadOnlySettings.CLoginAPI.Select.Collection.Yandex().Single(Function(L) L.Token = Token)
        Assert.True(Saved._UsedDate >= Started)
        Assert.Contains(LogEntries(), Function(E) E.Task = LoggingTable.LoggingEnum.Login AndAlso E.Description.Contains(Login))
        ' Signing in again must rebuild the tree rather than add to it: one root node that still
        ' holds the same four children.
        SignIn()
        WaitUntil(Function() Form.TreeListView1.Nodes.Count = 1 AndAlso Form.GrandRoot.Nodes.Count = 4)
        CloseMain()
    End Sub

    <Fact>
    Public Sub EmptyTokenKeepsDialogOpenAndUnknownTokenShowsServiceError()
        Dim Form = Main()
        Dim StillOpen As Boolean
        ' The handler is set up before the click that opens the login dialog. It first submits an
        ' empty token, pumps messages and records whether the dialog is still shown, then submits
        ' a token the service does not know.
        Answer(Of _login)(Sub(D)
                              D.T_AccessToken.Text = String.Empty
                              D.B_login.PerformClick()
                              Pump()
                              StillOpen = D.Visible
                              D.T_AccessToken.Text = "nobody-has-this"
                              D.B_login.PerformClick()
                          End Sub)
        ' Messages is started before the click so the rejection shown after the dialog closes is
        ' captured; refresh stays disabled because no account got signed in.
        Dim Seen = Messages()
        Form.B_login.PerformClick()
        WaitUntil(Function() Seen.Count > 0)
        Assert.True(StillOpen)
        Assert.Contains("unauthorized", Seen(0).ToLower())
        Assert.False(Form.TSB_refresh.Enabled)
        CloseMain()
    End Sub

    <Fact>
    Public Sub LoginsHistoryPicksStoresMarkAndDeletes()
        SignIn()
        CloseMain()
        ' A second login is written straight to the store after the first sign-in, so the history
        ' grid must hold at least two rows.
        ReadOnlySettings.CLoginAPI.Insert.Yandex(New CloudsLoginAPI.Model.Yandex With {.Token = "second-token", ._UsedDate = Date.Now})
        Dim Form = Main()
        Dim Picked As String = Nothing
        Dim Rows As Integer
        Answer(Of _login)(Sub(D)
                              ' The history handler is registered inside the login handler because
                              ' the history window is opened from the login dialog's button.
                              Answer(Of _LoginsHistory)(Sub(H)
                                                            Rows = H.DataGridView1.Rows.Count
                                                            Dim Row = H.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells("Col_token").Value) = "second-token")
                                                            ' Marking the radio cell and raising a click on the
                                                            ' OK cell picks that row; the picked token must
                                                            ' reach the token box and be stored as the Selected
                                                            ' login.
                                                            Row.Cells("colRadioButton").Value = "Selected"
                                                            Raise(H.DataGridView1, "OnCellClick", New DataGridViewCellEventArgs(H.DataGridView1.Columns("Col_ok").Index, Row.Index))
                                                        End Sub)
                              D.B_LoginsHistory.PerformClick()
                              Picked = D.T_AccessToken.Text
                              D.Close()
                          End Sub)
        Form.B_login.PerformClick()
        WaitUntil(Function() Picked IsNot Nothing)
        Assert.True(Rows >= 2)
        Assert.Equal("second-token", Picked)
        Assert.Equal("second-token", ReadOnlySettings.CLoginAPI.Select.Single.Yandex(CloudsLoginAPI.Enums.SingleWith.Selected, "Selected").Token)

        Answer(Of _LoginsHistory)(Sub(H)
                                      Dim Row = H.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(R) CStr(R.Cells("Col_token").Value) = "second-token")
                                      ' Making a cell of that row current is what points the
                                      ' delete command at second-token.
                                      H.DataGridView1.CurrentCell = Row.Cells("Col_token")
                                      H.DeleteLoginDetails_TSMI.PerformClick()
                                      H.Close()
                                  End Sub)
        ' Replies are given in order, Yes to the delete confirmation and OK to the outcome, so
        ' Seen(1) is the outcome text.
        Dim Seen = Messages(DialogResult.Yes, DialogResult.OK)
        Using H As New _LoginsHistory
            H.ShowDialog()
        End Using
        Assert.Equal("Deleted successfully", Seen(1))
        Assert.DoesNotContain(ReadOnlySettings.CLoginAPI.Select.Collection.Yandex(), Function(L) L.Token = "second-token")
        CloseMain()
    End Sub

    <Fact>
    Public Sub TokenButtonOffersOneYearTokenAddress()
        Main()
        Using D As New _login
            D.Show()
            D.T_AccessToken.PerformButtonClick()
            Dim Menu = D.T_AccessToken.Button.ContextMenuStrip
            Assert.Contains(Menu.Items.Cast(Of ToolStripItem), Function(I) I.Text.Contains("token"))
            Dim Address = YandexDiskSDK.GetToken.OneYearToken(YandexDiskSDK.utilitiez.ResponseType.token, "YOUR_YANDEX_CLIENT_ID")
            ' Item 1 only copies the address; the clipboard is then cleared so the last check
            ' proves item 0 both shows the address in a message and copies it again.
            Menu.Items(1).PerformClick()
            Assert.Equal(Address, Clipboard.GetText())
            Clipboard.Clear()
            Dim Seen = Messages()
            Menu.Items(0).PerformClick()
            Assert.Contains(Address, Seen.Single())
            Assert.Equal(Address, Clipboard.GetText())
            Menu.Close()
        End Using
        CloseMain()
    End Sub
End Class
