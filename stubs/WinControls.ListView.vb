' Stand-in for the WinControls.ListView tree list library: a ListView in Details view whose rows
' are the nodes; the children of an expanded node are shown indented under it.
Imports System.Collections.ObjectModel
Imports System.Windows.Forms

Namespace WinControls.ListView
    Namespace Enums
        Public Enum BorderStyleType
            None
            FixedSingle
            Fixed3D
        End Enum
    End Namespace

    Namespace EventArgClasses
        Public Class ContainerListViewEventArgs
            Inherits EventArgs
            Public ReadOnly Property Item As TreeListNode
            Public Sub New(item As TreeListNode)
                Me.Item = item
            End Sub
        End Class
    End Namespace

    Namespace Collections
        ''' <summary>The children of a node, or the top nodes of a tree; every change redraws the tree.</summary>
        Public Class TreeListNodeCollection
            Inherits Collection(Of TreeListNode)
            Private ReadOnly _parent As TreeListNode
            Private ReadOnly _tree As TreeListView

            Friend Sub New(parent As TreeListNode, tree As TreeListView)
                _parent = parent
                _tree = tree
            End Sub

            Private ReadOnly Property Tree As TreeListView
                Get
                    Return If(_tree, _parent?.TreeView)
                End Get
            End Property

            Protected Overrides Sub InsertItem(index As Integer, item As TreeListNode)
                item.ParentNode = _parent
                item.OwnerTree = _tree
                MyBase.InsertItem(index, item)
                Tree?.Rebuild()
            End Sub

            Protected Overrides Sub RemoveItem(index As Integer)
                Me(index).ParentNode = Nothing
                Me(index).OwnerTree = Nothing
                MyBase.RemoveItem(index)
                Tree?.Rebuild()
            End Sub

            Protected Overrides Sub ClearItems()
                MyBase.ClearItems()
                Tree?.Rebuild()
            End Sub
        End Class
    End Namespace

    Public Class TreeListNode
        Inherits ListViewItem

        Private _expanded As Boolean
        Friend OwnerTree As TreeListView
        Public Property ParentNode As TreeListNode
        Public Property CheckBoxEnabled As Boolean = True
        Public ReadOnly Property Nodes As Collections.TreeListNodeCollection

        Public Sub New()
            Nodes = New Collections.TreeListNodeCollection(Me, Nothing)
        End Sub

        Public ReadOnly Property RootNode As TreeListNode
            Get
                Return If(ParentNode Is Nothing, Me, ParentNode.RootNode)
            End Get
        End Property

        Public ReadOnly Property IsRootNode As Boolean
            Get
                Return ParentNode Is Nothing
            End Get
        End Property

        Public ReadOnly Property TreeView As TreeListView
            Get
                Return RootNode.OwnerTree
            End Get
        End Property

        Public ReadOnly Property IsExpanded As Boolean
            Get
                Return _expanded
            End Get
        End Property

        Public Sub Expand()
            _expanded = True
            TreeView?.Rebuild()
        End Sub

        Public Sub Collapse()
            _expanded = False
            TreeView?.Rebuild()
        End Sub

        ''' <summary>Setting it checks or clears every child node.</summary>
        Public WriteOnly Property CheckChildrenNodes As Boolean
            Set(value As Boolean)
                For Each child In Nodes
                    child.Checked = value
                Next
            End Set
        End Property
    End Class

    Public Class ContainerColumnHeader
        Inherits ColumnHeader
        ''' <summary>
        ''' Font and ForeColor are only stored: the ListView draws every header with its own font
        ''' and colour, while in the library a header is drawn with these.
        ''' </summary>
        Public Property Font As Font
        Public Property ForeColor As Color
    End Class

    Public Class ContainerListView
        Inherits System.Windows.Forms.ListView

        Public Enum GridLineSelections
            None
            Horizontal
            Vertical
            Both
        End Enum

        Public Sub New()
            View = View.Details
            FullRowSelect = True
            HideSelection = False
        End Sub

        ''' <summary>
        ''' Horizontal and Vertical both turn on the ListView's grid, which always draws lines both
        ''' ways, and both read back as Both; in the library these choices draw lines in one
        ''' direction only.
        ''' </summary>
        Public Shadows Property GridLines As GridLineSelections
            Get
                Return If(MyBase.GridLines, GridLineSelections.Both, GridLineSelections.None)
            End Get
            Set(value As GridLineSelections)
                MyBase.GridLines = value <> GridLineSelections.None
            End Set
        End Property

        Public Shadows Property BorderStyle As Enums.BorderStyleType
            Get
                Return CType(MyBase.BorderStyle, Enums.BorderStyleType)
            End Get
            Set(value As Enums.BorderStyleType)
                MyBase.BorderStyle = CType(value, System.Windows.Forms.BorderStyle)
            End Set
        End Property

        ''' <summary>
        ''' These settings are kept as values that nothing reads. Rows keep the height, colours,
        ''' images and drag behaviour that the plain ListView gives them, whereas the library draws
        ''' with these settings.
        ''' </summary>
        Public Property ColumnSortColorEnabled As Boolean
        Public Property GridLineColor As Color
        Public Property RowHeight As Integer
        Public Property CheckBoxSelection As ItemActivation
        Public Property DefaultImageIndex As Integer
        Public Property DefaultSelectedImageIndex As Integer
        Public Property AllowDefaultDragDrop As Boolean

        Public Property ImageList As ImageList
            Get
                Return SmallImageList
            End Get
            Set(value As ImageList)
                SmallImageList = value
            End Set
        End Property
    End Class

    Public Class TreeListView
        Inherits ContainerListView

        Private _rebuilding As Boolean
        Public Property TurnoffChildrenChecksIfParentChecked As Boolean
        Public ReadOnly Property Nodes As Collections.TreeListNodeCollection
        Public Event AfterSelect(sender As Object, e As EventArgClasses.ContainerListViewEventArgs)
        Public Event AfterCheckStateChanged(sender As Object, e As EventArgClasses.ContainerListViewEventArgs)

        Public Sub New()
            Nodes = New Collections.TreeListNodeCollection(Nothing, Me)
        End Sub

        ''' <summary>Lays the rows out again: each node, then the children of an expanded node.</summary>
        Friend Sub Rebuild()
            If InvokeRequired Then
                Invoke(New MethodInvoker(AddressOf Rebuild))
                Return
            End If
            _rebuilding = True
            Dim selected = SelectedItems.Cast(Of ListViewItem).ToList()
            BeginUpdate()
            Items.Clear()
            For Each node In Nodes
                AddRows(node, 0)
            Next
            For Each item In selected.Where(Function(i) i.ListView Is Me)
                item.Selected = True
            Next
            EndUpdate()
            _rebuilding = False
        End Sub

        Private Sub AddRows(node As TreeListNode, depth As Integer)
            node.IndentCount = depth
            Items.Add(node)
            If node.IsExpanded Then
                For Each child In node.Nodes
                    AddRows(child, depth + 1)
                Next
            End If
        End Sub

        Protected Overrides Sub OnItemSelectionChanged(e As ListViewItemSelectionChangedEventArgs)
            MyBase.OnItemSelectionChanged(e)
            If Not _rebuilding AndAlso e.IsSelected Then RaiseEvent AfterSelect(Me, New EventArgClasses.ContainerListViewEventArgs(CType(e.Item, TreeListNode)))
        End Sub

        Protected Overrides Sub OnItemCheck(e As ItemCheckEventArgs)
            If Not CType(Items(e.Index), TreeListNode).CheckBoxEnabled Then e.NewValue = CheckState.Unchecked
            ' Only a click on the box itself checks a row: a ListView also flips it on a double-click
            ' anywhere in the row, which here opens a folder; OnItemChecked undoes that.
            Dim mouse = PointToClient(Cursor.Position)
            _offTheBox = Not _undoing AndAlso MouseButtons <> MouseButtons.None AndAlso mouse.X >= Items(e.Index).GetBounds(ItemBoundsPortion.Icon).Left
            MyBase.OnItemCheck(e)
        End Sub

        Private _offTheBox, _undoing As Boolean

        Protected Overrides Sub OnItemChecked(e As ItemCheckedEventArgs)
            If _offTheBox Then
                _offTheBox = False
                _undoing = True
                e.Item.Checked = Not e.Item.Checked
                _undoing = False
                Return
            End If
            MyBase.OnItemChecked(e)
            If _rebuilding OrElse _undoing Then Return
            Dim node = CType(e.Item, TreeListNode)
            If node.Checked AndAlso TurnoffChildrenChecksIfParentChecked Then node.CheckChildrenNodes = False
            RaiseEvent AfterCheckStateChanged(Me, New EventArgClasses.ContainerListViewEventArgs(node))
        End Sub

        ''' <summary>Every checked node, on show or inside a closed one.</summary>
        Public Shadows ReadOnly Property CheckedItems As List(Of TreeListNode)
            Get
                Dim all As New List(Of TreeListNode)
                Dim walk As Action(Of Collections.TreeListNodeCollection) = Sub(level)
                                                                               For Each node In level
                                                                                   If node.Checked Then all.Add(node)
                                                                                   walk(node.Nodes)
                                                                               Next
                                                                           End Sub
                walk(Nodes)
                Return all
            End Get
        End Property

        Private _kept As List(Of ListViewItem)

        ''' <summary>A press on a row selects it, as a click does, before the handlers see the press;
        ''' a press on no row keeps the selection, which the ListView empties when the button rises.</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim row = GetItemAt(e.X, e.Y)
            If row IsNot Nothing AndAlso Not row.Selected AndAlso ModifierKeys = Keys.None Then
                SelectedItems.Clear()
                row.Selected = True
            End If
            _kept = If(row Is Nothing, SelectedItems.Cast(Of ListViewItem).ToList(), Nothing)
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            If _kept IsNot Nothing AndAlso SelectedItems.Count = 0 Then
                _rebuilding = True
                For Each item In _kept.Where(Function(i) i.ListView Is Me)
                    item.Selected = True
                Next
                _rebuilding = False
            End If
            _kept = Nothing
            MyBase.OnMouseUp(e)
        End Sub

        ''' <summary>A double-click opens or closes a node that has children, then reaches the handlers.</summary>
        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            Dim node = TryCast(GetItemAt(e.X, e.Y), TreeListNode)
            If node IsNot Nothing AndAlso node.Nodes.Count > 0 Then
                If node.IsExpanded Then node.Collapse() Else node.Expand()
            End If
            MyBase.OnMouseDoubleClick(e)
        End Sub
    End Class
End Namespace
