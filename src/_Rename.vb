' A rename dialog that borrows the main form's icon, can be dragged by its title panel or label,
' and returns OK when Enter is pressed in the file-name box.
Imports ISIS.Utility

Public Class _Rename
    Private Sub _Rename_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Forms.MainForm.Icon

        Dim DragControl1 As New DragControl With {.TargetControl = P_TITLE, .MaximiseOnDoubleClick = False}
        Dim DragControl2 As New DragControl With {.TargetControl = L_apptitle, .MaximiseOnDoubleClick = False}
    End Sub

    Private Sub T_FileName_KeyDown(sender As Object, e As KeyEventArgs) Handles T_FileName.KeyDown
        ' KeyData includes modifier keys, so Enter pressed with Shift, Ctrl or Alt does not
        ' confirm.
        If e.KeyData = Keys.Enter Then
            If Not T_FileName.Text Is Nothing Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    Private Sub T_FileName_KeyPress(sender As Object, e As KeyPressEventArgs)

    End Sub
End Class
