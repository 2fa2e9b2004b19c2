' Shows a folder picker that loads remote Yandex Disk folders into a tree view, one level at a
' time. On load a Home node tagged "/" is created and its child folders are fetched. Each click on
' a node stores its path in _RootPath, clears its children and fetches them again through
' Get_Folders, which builds nodes with MakeSingleNode. The two grid edit handlers share
' OriginalExtension, so a name is edited without its extension and gets it back when editing ends.
Imports System.Runtime.CompilerServices
Imports System.IO
Imports YandexDiskClient.YandexDiskSDK
Imports YandexDiskClient.YandexDiskSDK.JSON
Imports YandexDiskClient.YandexDiskSDK.Settings
Imports DeQmaTechThemeBase.TreeView.VistaTreeView
Imports YandexDiskSDK.utilitiez
Imports YandexDiskSDK
Imports YandexDiskSDK.JSON

Partial Public Class _Move

    Public Property _RootPath As String


#Region "      MakeSingleNode"
    Public Function MakeSingleNode(ByVal itm As JSON_Item) As VistaNode
        Dim NewNode As New VistaNode
        NewNode.Text = itm.Name
        ' The Tag holds the remote path, which a click reads back as the folder to open.
        NewNode.Tag = itm.Path
        NewNode.ImageIndex = 1

        Return NewNode
    End Function
#End Region


    Private Sub DataGridView1_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles DataGridView1.CellBeginEdit
        Dim itmPath = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value

        ' Get Extension and Remove it while Editing
        OriginalExtension = IO.Path.GetExtension(CStr(itmPath))

        Dim itm As DataGridViewTextBoxCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
        ' Strips the extension by length. For example, "report.pdf" gives ".pdf" (4 characters),
        ' and Remove(10 - 4) leaves "report". A name without an extension stays as it is.
        itm.Value = If(String.IsNullOrEmpty(OriginalExtension), itm.Value.ToString(), itm.Value.ToString.Remove(itm.Value.ToString.Length - OriginalExtension.Length))
    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        Dim itm As DataGridViewTextBoxCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)

        ' Add Extension Back After Editing
        itm.Value = String.Concat(itm.Value, OriginalExtension)
        ' Clearing the field here means an extension from one edit cannot be added to a later
        ' edit.
        OriginalExtension = String.Empty
    End Sub

    Private Property OriginalExtension As String = String.Empty

    Private Async Sub Move_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = MainForm.Icon
        Dim dr1 As New DragControl

        dr1.TargetControl = P_TITLE
        dr1.MaximiseOnDoubleClick = False

        Dim dr2 As New DragControl

        dr2.TargetControl = L_apptitle
        dr2.MaximiseOnDoubleClick = False

        ' Using the main form's image list makes ImageIndex 1 show the same folder icon as in the
        ' main window.
        VistaTreeView1.ImageList = MainForm.TreeListView1.ImageList
        Dim rootnode As New VistaNode
        rootnode.Text = "Home"
        rootnode.Tag = "/"
        VistaTreeView1.Nodes.Add(rootnode)
        Await Get_Folders(rootnode)

    End Sub

    ''' <summary>
    ''' Adds one child node for each remote folder under RootNode.Tag. With recursive set, it walks
    ''' the whole subtree, making one request per folder. On a YandexException it reports the
    ''' message and still expands the node and stops the indicator.
    ''' </summary>
    Private Async Function Get_Folders(RootNode As VistaNode, Optional recursive As Boolean = False) As Task

        ProgressIndicator1.Start()

        Try

            ' Only FoldersList is read, so files never become nodes.
            Dim jsonfilesandfolders As JSONFilesandFolders = Await MainForm.ydx.ListAllFilesAndFolders(RootNode.Tag, Fields.items__grouping, 0, 0, True, Nothing, Sort.[_name])
            For Each fi In jsonfilesandfolders.FoldersList
                Dim nodo = MakeSingleNode(fi)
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
            ' The folder opened last is the one picked: the caller reads _RootPath after OK.
            _RootPath = selnode.Tag.ToString
            ProgressIndicator1.Start()
            ' The old children are cleared so that clicking the same node again does not add each
            ' folder twice.
            selnode.Nodes.Clear()
            Await Get_Folders(selnode)
            ProgressIndicator1.Stop()
            ' Both branches collapse and then expand, so the node always ends up expanded and
            ' shows the children just loaded.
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
