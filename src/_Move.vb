Imports System.Runtime.CompilerServices
Imports System.IO
Imports YandexDiskClient.YandexDiskSDK
Imports YandexDiskClient.YandexDiskSDK.JSON
Imports YandexDiskClient.YandexDiskSDK.Settings
Imports DeQmaTechThemeBase.TreeView.VistaTreeView

''' <summary>
''' Dialog for picking a remote destination folder; the grid lets each item get a new name while its
''' extension is kept.
''' </summary>
Public Class _Move

    Public Property _RootPath As String

#Region "      Get_Folders_Async"
    ''' <summary>
    ''' Parses All Folders Recursivly and Adds them to <see cref="VistaNode"></see>  
    ''' </summary>
    ''' <param name="RootNode">Your <see cref="VistaNode"></see> where this will be Added </param>
    ''' <param name="_LOop">Set it to <c>False</c> at first Call ! This parameter tells the routine if it should build only the first Level.</param>
    ''' <remarks>RESTRICTIONS !
    ''' Works only on Root level Folders !
    ''' Only 1 Level Folders are getting parsed !</remarks>
    Friend Async Function Get_Folders(ByVal RootNode As VistaNode, ByVal _LOop As Boolean) As Task
        Dim jtrw As JSONTree

        ' An empty _RootPath loads the disk root; any other value lists that folder's contents.
        If Me._RootPath = "" Then
            jtrw = Await EC.myDisk.Get_JSON_Root_Async(YandexDiskSDK.CancellationTokens.Cancel_ALLWorkers.Token)
        Else
            jtrw = Await EC.myDisk.Get_JSON_openNode_Async(Me._RootPath, CancellationTokens.Cancel_ALLWorkers.Token)
        End If

        'foreach Folder
        For Each itm In jtrw._embedded.Items
            Await Threading.Tasks.Task.Delay(0)
            ' Only folders become nodes; files in the listing are skipped.
            If itm.Type = "dir" Then
                RootNode.Nodes.Add(MaKeSingleNode(itm))
            End If
        Next

    End Function
#End Region

#Region "      MakeSingleNode"
    Public Function MaKeSingleNode(ByVal itm As JSON_Item) As VistaNode
        Dim NewNode As New VistaNode
        NewNode.Text = itm.Name
        ' The Tag holds the remote path, which a double-click reads back as the folder to open.
        NewNode.Tag = itm.Path
        NewNode.ImageIndex = 1

        Return NewNode
    End Function
#End Region


    Private Async Sub _Move_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        B_Start.BackColor = SelectedBrowser.Colors.ButtonBgColor
        B_Start.ForeColor = SelectedBrowser.Colors.ButtonTextColor
        P_TITLE.BackColor = SelectedBrowser.Colors.BG_Folders
        L_apptitle.ForeColor = SelectedBrowser.Colors.ButtonBgColor

        VistaTreeView1.BackColor = SelectedBrowser.Colors.BG_Folders_List
        VistaTreeView1.NodeBaseColor = SelectedBrowser.Colors.BG_Folders_List
        VistaTreeView1.NodeColor = SelectedBrowser.Colors.Font_Folders_List


        P_TITLE.BackColor = SelectedBrowser.Colors.BG_Folders
        L_apptitle.ForeColor = SelectedBrowser.Colors.ButtonBgColor
        P_u.BackColor = SelectedBrowser.Colors.ButtonBgColor
        P_d.BackColor = SelectedBrowser.Colors.ButtonBgColor
        P_l.BackColor = SelectedBrowser.Colors.ButtonBgColor
        P_r.BackColor = SelectedBrowser.Colors.ButtonBgColor


        VistaTreeView1.Nodes.Clear()

        Cursor = Cursors.WaitCursor
        Await Get_Folders(VistaTreeView1, False)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Double Click = Open Folder or Selectthis Folder
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks> 
    Private Async Sub VistaTreeView1_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles VistaTreeView1.MouseDoubleClick
        If Not VistaTreeView1.SelectedNode Is Nothing Then
            Cursor = Cursors.WaitCursor
            ' Existing children are cleared first, so opening a folder again replaces its
            ' subfolders instead of adding duplicates.
            VistaTreeView1.SelectedNode.Nodes.Clear()
            If IsNothing(VistaTreeView1.SelectedNode.Tag) Then Exit Sub
            ' This overwrites the shared _RootPath, so Get_Folders lists whichever folder was
            ' opened last.
            _RootPath = VistaTreeView1.SelectedNode.Tag.ToString
            Await Get_Folders(VistaTreeView1.SelectedNode, True)
            VistaTreeView1.SelectedNode.Toggle()
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub DataGridView1_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles DataGridView1.CellBeginEdit
        Dim itmPath = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value

        ' Get Extension and Remove it while Editing
        OriginalExtension = IO.Path.GetExtension(CStr(itmPath))

        Dim itm As DataGridViewTextBoxCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
        ' Only the extension is hidden during the edit, e.g. "report.pdf" shows as "report", and
        ' CellEndEdit adds ".pdf" back.
        itm.Value = If(String.IsNullOrEmpty(OriginalExtension), itm.Value.ToString(), itm.Value.ToString.Replace(OriginalExtension, String.Empty))
    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        Dim itm As DataGridViewTextBoxCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)

        ' Add Extension Back After Editing
        itm.Value = String.Concat(itm.Value, OriginalExtension)
        ' Resetting keeps the extension from one edit from being added to the next.
        OriginalExtension = String.Empty
    End Sub

    ''' <summary>
    ''' Carries the extension from CellBeginEdit to CellEndEdit, which assumes only one cell is
    ''' edited at a time.
    ''' </summary>
    Private Property OriginalExtension As String = String.Empty

End Class
