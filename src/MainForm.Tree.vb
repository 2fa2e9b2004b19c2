' Builds and manages the tree of disk items shown in TreeListView1, along with the commands that
' act on it. MakeSingleNode turns one listing item into a CustomsItemNode whose sub-items hold its
' size, dates and share link. The right-click, refresh and check-children handlers act on the
' first selected node. Checked nodes feed the Excel and text exports. The FlattenTree and
' GetAllNodes overloads walk the nodes recursively, and selecting a node moves CrumbEX1 to that
' node's path before calling Properties.
Imports CloudsLoginAPI
Imports DeQmaTechThemeBase.ThemeContainer127
Imports DeQma
Imports ISisFunctions.Bytes_To_KbMbGb
Imports ISisTreeListView
Imports ISisTreeListView.ContainerListViewObject
Imports System.Runtime.CompilerServices
Imports WinControls.ListView
Imports WinControls.ListView.EventArgClasses
Imports System.Text.RegularExpressions.Regex
Imports System.Net.Http
Imports DeQma.FileFolderDialogs
Imports System.IO
Imports GithubAppUpdate.fGetNewVersion
Imports OfficeOpenXml
Imports ExportToCloud

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the item's fields onto a new node. _Parent is the directory part of the item's path
    ''' with forward slashes: on Windows, "/docs/a.txt" gives "\docs" from GetDirectoryName, which
    ''' then becomes "/docs".
    ''' </summary>
    Public Function MakeSingleNode(itm As YandexDiskSDK.JSON.JSON_Item) As CustomsItemNode
        Dim nd As New CustomsItemNode With {
            .Text = itm.Name,
            ._Name = itm.Name,
            ._Size_Str = SetBytes(itm.Size),
            ._Path = itm.Path,
            ._JSN = itm.ToString(),
            ._ModifiedDate = itm.ModifiedDate,
            ._CreatedDate = itm.CreatedDate,
            ._Parent = Path.GetDirectoryName(itm.Path).Replace("\", "/"),
            ._FileOrFolder = If(itm.fileORfolder = YandexDiskSDK.JSON.fileORfolder.dir, CustomsItemNode.TypeEnum.Directory, CustomsItemNode.TypeEnum.File),
            .ImageIndex = If(itm.fileORfolder = YandexDiskSDK.JSON.fileORfolder.dir, 1, 0),
            ._Shared = itm.IsShared,
            ._SharesID = itm.public_key,
            ._SharesLink = itm.PublicUrl,
            ._PreviewUrl = itm.PreviewUrl
        }
        ' Nodes that carry a public key are drawn in blue so shared items stand out; all other
        ' nodes are black.
        nd.ForeColor = If(nd._SharesID IsNot Nothing, Color.FromArgb(0, 97, 213), Color.Black)
        ' The sub-items follow the node's text in the order size, modified date, created date,
        ' share link, so the row's columns are filled in that order.
        nd.SubItems.Add(nd._Size_Str)
        nd.SubItems.Add(nd._ModifiedDate)
        nd.SubItems.Add(nd._CreatedDate)
        nd.SubItems.Add(nd._SharesLink)
        Return nd
    End Function

    Private Sub TreeListView1_MouseDown(sender As Object, e As MouseEventArgs) Handles TreeListView1.MouseDown
        Try
            ' The context menu is only attached on a right click while something is selected, and
            ' it shows that item's name and tag; a right click with nothing selected (a refresh
            ' empties the selection) takes it off again.
            If TreeListView1.Nodes.Count > 0 AndAlso TreeListView1.SelectedItems.Count > 0 AndAlso e.Button = MouseButtons.Right Then
                ' Re-marks the first selected item as selected before its name and tag are copied
                ' onto the context menu header item.
                TreeListView1.SelectedItems(0).Selected = True
                TheSelectedNodeNameToolStripMenuItem.Text = TreeListView1.SelectedItems(0).Text
                TheSelectedNodeNameToolStripMenuItem.Tag = TreeListView1.SelectedItems(0).Tag
                TreeListView1.ContextMenuStrip = ContextMenuStrip2
            ElseIf e.Button = MouseButtons.Right Then
                TreeListView1.ContextMenuStrip = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "Actions"
    Private Sub TreeListViewOnDragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TreeListView1.DragOver
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    ''' <summary>
    ''' _CheckedChildNodes remembers the last action, so successive clicks alternate: the first
    ''' click checks all child nodes, the next clears them, and so on.
    ''' </summary>
    Private Sub MB_CheckChildNodes_Click(sender As Object, e As EventArgs) Handles MB_CheckChildNodes.Click
        Dim _sel = CType(TreeListView1.SelectedItems(0), CustomsItemNode)
        If _sel._CheckedChildNodes = False Then
            _sel.CheckChildrenNodes = True
            _sel._CheckedChildNodes = True
        ElseIf _sel._CheckedChildNodes = True Then
            _sel.CheckChildrenNodes = False
            _sel._CheckedChildNodes = False
        End If
    End Sub

    Private Sub MB_Refresh_Click(sender As Object, e As EventArgs) Handles MB_Refresh.Click
        Dim _sel = CType(TreeListView1.SelectedItems(0), CustomsItemNode)
        ' Only directory and root nodes are reloaded; a click on a file node does nothing.
        If (_sel._FileOrFolder = CustomsItemNode.TypeEnum.Directory) OrElse (_sel._FileOrFolder = CustomsItemNode.TypeEnum.Root) Then
            RefreshAfterTaskFire(_sel, False)
        End If
    End Sub
#End Region

#Region "Export To Cloud"
    ''' <summary>
    ''' Each read builds a new EClient from the current proxy and timeout settings, so changed
    ''' settings apply to the next use. Its progress reports are routed to ReportPercentChanged
    ''' through a Progress object created at that point.
    ''' </summary>
    Public ReadOnly Property ExpClnt As EClient
        Get
            Dim prog As New Progress(Of ReportStatus)(AddressOf ReportPercentChanged)
            Dim _proxy = New ProxyConfig() With {.ProxyIP = ReadOnlySettings.opt.ProxyIP, .ProxyPort = ReadOnlySettings.opt.ProxyPort, .ProxyUsername = ReadOnlySettings.opt.ProxyUsername, .ProxyPassword = ReadOnlySettings.opt.ProxyPassword, .SetProxy = ReadOnlySettings.opt.SetProxy}
            Return New EClient(_proxy, TimeSpan.FromMinutes(ReadOnlySettings.opt.DownloadingUploadingTimeout), False, prog)
        End Get
    End Property
#End Region

    Private Sub CB_ShowPreview_Click(sender As Object, e As EventArgs) Handles CB_ShowPreview.Click
        ' Stores the checkbox state straight into the settings, so the thumbnail option follows
        ' the menu check.
        ReadOnlySettings.opt.ShowImageThumbnail = CB_ShowPreview.Checked
    End Sub

    Private Sub ExcelToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExcelToolStripMenuItem1.Click
        ' The indicator is started before the dialog opens and stopped at the end, including when
        ' the dialog is cancelled.
        ProgressIndicator1.Start()

        Dim sfd As New DeQma.FileFolderDialogs.VistaSaveFileDialog
        With sfd
            .Filter = "Excel 2007+|*.xlsx"
            .Title = "Save Excel File"
            .AddExtension = True
            .FilterIndex = 0
            .SupportMultiDottedExtensions = False
            .DefaultExt = ".xlsx"
        End With
        If sfd.ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfd.FileName) Then
            ' Each row is a one-element array, so LoadFromArrays writes one checked node's name
            ' per row in the first column, starting at A1.
            Dim lst = TreeListView1.CheckedItems.Cast(Of CustomsItemNode)().Select(Function(x) New String() {x._Name}).ToList()

            ' Deleting any existing file first makes ExcelPackage create a new workbook instead of
            ' loading the old one and adding a second sheet to it.
            File.Delete(sfd.FileName)
            Dim fl As New FileInfo(sfd.FileName)
            Using ep As New ExcelPackage(fl)
                Dim DownloadsWorksheet = ep.Workbook.Worksheets.Add("Uptobox_Sheet")
                DownloadsWorksheet.Cells.LoadFromArrays(lst)
                ep.Save()
            End Using
            L_status.Text = String.Format("{0} items successfully exported", lst.Count)
        End If
        ProgressIndicator1.Stop()
    End Sub

    Private Sub TxtToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TxtToolStripMenuItem1.Click
        Dim SV As New SaveFileDialog()
        SV.Title = "Save Text File"
        SV.Filter = "Text File (.txt) | *.txt"
        If SV.ShowDialog() = DialogResult.OK Then
            If Not String.IsNullOrEmpty(SV.FileName) Then
                Using sw As New StreamWriter(SV.FileName)
                    Dim cnt As Integer = 0
                    For Each red As CustomsItemNode In TreeListView1.CheckedItems
                        ' Writes one comma-separated line per checked node: text, size string and
                        ' modified date.
                        sw.WriteLine("{0},{1},{2}", red.Text, red._Size_Str, red._ModifiedDate)
                        cnt = cnt + 1
                        ' The status shows progress against the total checked, e.g. "2/5 items
                        ' successfully exported" after the second row.
                        L_status.Text = String.Format("{0}/{1} items successfully exported", cnt, TreeListView1.CheckedItems.Count)
                    Next
                End Using
            End If
        End If

    End Sub

    Public Function FlattenTree(tv As TreeListView) As IEnumerable(Of CustomsItemNode)
        Return FlattenTree(tv.Nodes)
    End Function

    Public Function FlattenTree(coll As WinControls.ListView.Collections.TreeListNodeCollection) As IEnumerable(Of CustomsItemNode)
        ' The result is built lazily and is only walked when enumerated. It yields the nodes of a
        ' level first and then descends into each node in turn: roots A (children A1, A2) and B
        ' (child B1) come out as A, B, A1, A2, B1.
        Return coll.Cast(Of CustomsItemNode)().Concat(coll.Cast(Of CustomsItemNode)().SelectMany(Function(x) FlattenTree(x.Nodes)))
    End Function

    ''' <summary>
    ''' Unlike FlattenTree, this builds the whole list at once in depth-first pre-order, with each
    ''' node before its children: the same tree gives A, A1, A2, B, B1.
    ''' </summary>
    Public Shared Function GetAllNodes(_self As TreeListView) As List(Of CustomsItemNode)
        Dim _out As New List(Of CustomsItemNode)
        For Each _Node As CustomsItemNode In _self.Nodes
            _out.AddRange(GetAllNodes(_Node))
        Next
        Return _out
    End Function

    Public Shared Function GetAllNodes(_self As CustomsItemNode) As List(Of CustomsItemNode)
        Dim _out As New List(Of CustomsItemNode)
        _out.Add(_self)
        For Each _Node As CustomsItemNode In _self.Nodes
            _out.AddRange(GetAllNodes(_Node))
        Next
        Return _out
    End Function

    Private Sub TreeListView1_AfterCheckStateChanged(sender As Object, e As ContainerListViewEventArgs) Handles TreeListView1.AfterCheckStateChanged
        ' The checked-items toolbar is only enabled while at least one node is checked.
        ToolStrip_Checked.Enabled = (TreeListView1.CheckedItems.Count > 0)
    End Sub

    Private Sub TreeListView1_AfterSelect_1(sender As Object, e As ContainerListViewEventArgs) Handles TreeListView1.AfterSelect
        Dim nd As CustomsItemNode = CType(e.Item, CustomsItemNode)
        ' The breadcrumb follows the selected node's full path before Properties is called.
        CrumbEX1.FullPath = nd._Path
        Properties()
    End Sub

End Class
