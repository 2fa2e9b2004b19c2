' Runs a login dialog that collects a Yandex access token and hands the chosen record to the
' caller through LoginNode. On load it fills in the stored selected login. The login button stores
' a new record stamped with the current time and closes the dialog with OK. The history button
' copies a record picked in another dialog.
Imports CloudsLoginAPI.Enums
Imports CloudsLoginAPI.Model
Imports YandexDiskSDK.utilitiez

Public Class _login


    Public Property LoginNode As CloudsLoginAPI.Model.Yandex

    Private Sub _login_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = MainForm.Icon
        Dim draguc As New DragControl With {.TargetControl = P_TITLE, .MaximiseOnDoubleClick = False}
        Dim dragsingel As New DragControl With {.TargetControl = L_apptitle, .MaximiseOnDoubleClick = False}

        ' If no stored record matches the selection, the field stays empty and LoginNode stays
        ' Nothing.
        Dim obj = ReadOnlySettings.CLoginAPI.Select.Single.Yandex(CloudsLoginAPI.Enums.SingleWith.Selected, "Selected")
        If obj IsNot Nothing Then

            T_AccessToken.Text = obj.Token
            LoginNode = obj

        End If

    End Sub

    Private Sub B_login_Click(sender As Object, e As EventArgs) Handles B_login.Click


        ' An empty token exits before the progress indicator starts, so nothing is stored.
        If String.IsNullOrEmpty(T_AccessToken.Text) = True Then Exit Sub

        ProgressIndicator1.Start()
        Dim obj As New CloudsLoginAPI.Model.Yandex

        obj.Token = T_AccessToken.Text
        obj._UsedDate = Date.Now


        Dim ObjUpdated = ReadOnlySettings.CLoginAPI.Insert.Yandex(obj)

        ' A failed insert leaves the dialog open, so the caller never gets an earlier login.
        If ObjUpdated = True Then

            LoginNode = obj
            DialogResult = System.Windows.Forms.DialogResult.OK
        End If

        ProgressIndicator1.Stop()

    End Sub

    Private Sub B_LoginsHistory_Click(sender As Object, e As EventArgs) Handles B_LoginsHistory.Click

        Dim frm As New _LoginsHistory
        ' Cancelling the history dialog leaves both the text and LoginNode unchanged.
        If frm.ShowDialog = DialogResult.OK Then

            T_AccessToken.Text = frm.LoginNode.Token
            LoginNode = frm.LoginNode

        End If

    End Sub

    Private Sub T_AccessToken_BTNButtonClicked(sender As Object, e As EventArgs) Handles T_AccessToken.BTNButtonClicked

        ' The token-request URL and the text box go to the shared token menu.
        Dim Url As String = YandexDiskSDK.GetToken.OneYearToken(YandexDiskSDK.utilitiez.ResponseType.token, "YOUR_YANDEX_CLIENT_ID")
        Call FuncCore.TokenContextMenu(Url, T_AccessToken, "Yandex")

    End Sub

End Class
