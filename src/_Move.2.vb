Imports DeQmaTechThemeBase.TreeView.VistaTreeView
Imports YandexDiskSDK.utilitiez
Imports YandexDiskSDK
Imports YandexDiskSDK.JSON

Partial Public Class _Move
    Private Async Sub Move_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = MainForm.Icon
        Dim dr1 As New DragControl

        dr1.TargetControl = P_TITLE
        dr1.MaximiseOnDoubleClick = False

        Dim dr2 As New DragControl

        dr2.TargetControl = L_apptitle
        dr2.MaximiseOnDoubleClick = False

        VistaTreeView1.ImageList = MainForm.TreeListView1.ImageList
        Dim rootnode As New VistaNode
        rootnode.Text = "Home"
        ' The Tag holds the remote path that Get_Folders lists, so the root node must carry "/".
        rootnode.Tag = "/"
        VistaTreeView1.Nodes.Add(rootnode)
        Await Get_Folders(rootnode)

    End Sub

    ''' <summary>
    ''' Adds each remote folder under the node's Tag path as a child node; with recursive set it
    ''' descends into each one. Service errors are shown, and the node still expands afterwards.
    ''' </summary>
    Private Async Function Get_Folders(RootNode As VistaNode, Optional recursive As Boolean = False) As Task

        ProgressIndicator1.Start()

        Try

            Dim jsonfilesandfolders As JSONFilesandFolders = Await MainForm.ydx.ListAllFilesAndFolders(RootNode.Tag, Fields.items__grouping, 0, 0, True, Nothing, Sort.[_name])
            For Each fi In jsonfilesandfolders.FoldersList
                Dim nodo = MaKeSingleNode(fi)
                RootNode.Nodes.Add(nodo)
                nodo.ImageIndex = 1

                If recursive = True Then
                    Await Get_Folders(nodo, True)
                End If
            Next

        Catch ex As YandexException
            MainForm.ThrowError(ex.Message)
        End Try
        RootNode.Expand()
        ProgressIndicator1.Stop()
    End Function

    Private Async Sub VistaTreeView1_MouseUp(sender As Object, e As MouseEventArgs) Handles VistaTreeView1.MouseUp
        If VistaTreeView1.SelectedNode.IsSelected Then
            Dim selnode As VistaNode = CType(VistaTreeView1.SelectedNode, VistaNode)
            ProgressIndicator1.Start()
            ' Cleared first so a repeated click reloads the children rather than appending
            ' duplicates.
            selnode.Nodes.Clear()
            Await Get_Folders(selnode)
            ProgressIndicator1.Stop()
            ' Both branches collapse then expand, so the node always ends expanded with its fresh
            ' children.
            If selnode.IsExpanded = True Then
                selnode.Collapse()
                selnode.Expand()
            Else
                selnode.Collapse()
                selnode.Expand()
            End If
        End If
    End Sub

End Class
