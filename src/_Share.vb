''' <summary>
''' On load, the form copies the main form's icon and lets both the title panel and title label drag
''' the window, with double-click maximising turned off.
''' </summary>
Public Class _Share
    Private Sub _Share_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Takes the icon from the main form so both windows show the same one.
        Me.Icon = My.Forms.MainForm.Icon
        'Enable moving the form (by dragging):
        Dim DragControl1 = New DragControl() With {
            .TargetControl = P_TITLE,
            .MaximiseOnDoubleClick = False
        }
        Dim DragControl2 = New DragControl() With {
                .TargetControl = L_apptitle,
                .MaximiseOnDoubleClick = False
            }
    End Sub
End Class
