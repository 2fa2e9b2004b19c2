''' <summary>
''' On load, the form takes the main form's icon and makes both its title panel and title label drag
''' handles, with maximise on double-click turned off.
''' </summary>
Public Class _CreateNewFolder
    Private Sub _CreateNewFolder_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Forms.MainForm.Icon
        Dim d As New DragControl
        d.TargetControl = Me.P_TITLE
        d.MaximiseOnDoubleClick = False

        Dim dc As New DragControl
        dc.TargetControl = Me.L_apptitle
        dc.MaximiseOnDoubleClick = False
    End Sub
End Class
