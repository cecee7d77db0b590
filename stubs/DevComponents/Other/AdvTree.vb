' Stand-in for DevComponents AdvTree (DevComponents.AdvTree: tree control, nodes, cells, columns).
' Own code written from the callers. The tree shows its nodes in a WinForms TreeView: a node's cells
' appear side by side in its line, check boxes and selection raise AfterCheck, AfterNodeSelect,
' SelectedIndexChanged and NodeClick, and dragging a node before another raises AfterNodeDrop.
' Styles, connectors and images are kept, not drawn.

Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace DevComponents.AdvTree

    Public Enum eExpandButtonType
        Rectangle
        Triangle
    End Enum

    Public Enum eSelectionStyle
        FullRowSelect
        None
    End Enum

    Public Enum eView
        Tree
        Tile
    End Enum

    Public Class AdvTreeCellEventArgs
        Inherits EventArgs

        Public Sub New(cell As Cell)
            Me.Cell = cell
        End Sub

        Public ReadOnly Property Cell As Cell
    End Class

    Public Class AdvTreeNodeEventArgs
        Inherits EventArgs
    End Class

    Public Class TreeDragDropEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>The tree control.</summary>
    <DefaultEvent("AfterNodeSelect")>
    Public Class AdvTree
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>The TreeView that shows the nodes; each TreeNode's Tag is its Node.</summary>
        Private ReadOnly _tree As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False, .ShowNodeToolTips = True}
        Private ReadOnly _nodes As NodeCollection

        ''' <summary>True while the stand-in itself changes a TreeNode's check, so that the TreeView's events are not taken for the user's.</summary>
        Friend Syncing As Boolean

        Public Event AfterCheck As EventHandler(Of AdvTreeCellEventArgs)
        Public Event AfterNodeSelect As EventHandler(Of AdvTreeNodeEventArgs)
        Public Event AfterNodeDrop As EventHandler(Of TreeDragDropEventArgs)
        Public Event NodeClick As EventHandler
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            SetStyle(ControlStyles.Selectable, False)
            _nodes = New NodeCollection(Nothing, Me, _tree.Nodes)
            Controls.Add(_tree)
            AddHandler _tree.BeforeCheck, AddressOf Tree_BeforeCheck
            AddHandler _tree.AfterCheck, AddressOf Tree_AfterCheck
            AddHandler _tree.BeforeSelect, Sub(s, e)
                                               Dim n = NodeOf(e.Node)
                                               If n IsNot Nothing AndAlso Not n.Selectable Then e.Cancel = True
                                           End Sub
            AddHandler _tree.AfterSelect, AddressOf Tree_AfterSelect
            AddHandler _tree.AfterExpand, Sub(s, e) If NodeOf(e.Node) IsNot Nothing Then NodeOf(e.Node).ExpandedState = True
            AddHandler _tree.AfterCollapse, Sub(s, e) If NodeOf(e.Node) IsNot Nothing Then NodeOf(e.Node).ExpandedState = False
            AddHandler _tree.NodeMouseClick, AddressOf Tree_NodeMouseClick
            AddHandler _tree.ItemDrag, AddressOf Tree_ItemDrag
            AddHandler _tree.DragOver, AddressOf Tree_DragOver
            AddHandler _tree.DragDrop, AddressOf Tree_DragDrop
            Global.DevComponents.Editors.ChildEvents.Wire(_tree, AddressOf OnMouseDown, AddressOf OnMouseUp, AddressOf OnClick, AddressOf OnGotFocus, AddressOf OnLostFocus)
            DragDropEnabled = True
        End Sub

        ' ---- properties ----

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Nodes As NodeCollection
            Get
                Return _nodes
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Columns As New ColumnHeaderCollection()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Styles As New ElementStyleCollection()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        Public Property LicenseKey As String = ""

        Public Property NodeStyle As ElementStyle
        Public Property NodeStyleExpanded As ElementStyle
        Public Property NodeStyleMouseOver As ElementStyle
        Public Property NodeStyleSelected As ElementStyle
        Public Property NodesConnector As NodeConnector
        Public Property ExpandButtonType As eExpandButtonType = eExpandButtonType.Rectangle
        Public Property ExpandWidth As Integer = 14
        Public Property HotTracking As Boolean
        Public Property MultiSelect As Boolean
        Public Property NodeSpacing As Integer = 3
        Public Property TileSize As Size
        Public Property View As eView = eView.Tree
        Public Property DragDropNodeCopyEnabled As Boolean = True

        ''' <summary>Lets the user drag a node before another node (AfterNodeDrop follows).</summary>
        Public Property DragDropEnabled As Boolean
            Get
                Return _tree.AllowDrop
            End Get
            Set(value As Boolean)
                _tree.AllowDrop = value
            End Set
        End Property

        Public Property PathSeparator As String
            Get
                Return _tree.PathSeparator
            End Get
            Set(value As String)
                _tree.PathSeparator = value
            End Set
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property SelectedNode As Node
            Get
                Return NodeOf(_tree.SelectedNode)
            End Get
            Set(value As Node)
                Dim before = SelectedNode
                If value Is Nothing Then
                    _tree.SelectedNode = Nothing
                ElseIf value.TreeControl() Is Me Then
                    _tree.SelectedNode = value.TreeNode
                End If
                ' Without a window the TreeView raises no AfterSelect; the tree reports the change itself.
                If Not _tree.IsHandleCreated AndAlso SelectedNode IsNot before Then Tree_AfterSelect(_tree, Nothing)
            End Set
        End Property

        ''' <summary>The index of the selected node within its parent's nodes, -1 when none is selected.</summary>
        <Browsable(False)>
        Public ReadOnly Property SelectedIndex As Integer
            Get
                Dim n = SelectedNode
                If n Is Nothing OrElse n.Collection Is Nothing Then Return -1
                Return n.Collection.IndexOf(n)
            End Get
        End Property

        ''' <summary>The first node (at any depth) whose Name is name, or Nothing.</summary>
        Public Function FindNodeByName(name As String) As Node
            Return NodeCollection.FindByName(_nodes, name)
        End Function

        ' ---- ISupportInitialize ----

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyExpanded(_nodes)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyExpanded(_nodes)
        End Sub

        ' ---- called by nodes ----

        Friend Shared Function NodeOf(tn As TreeNode) As Node
            If tn Is Nothing Then Return Nothing
            Return TryCast(tn.Tag, Node)
        End Function

        Friend Sub RaiseAfterCheck(cell As Cell)
            RaiseEvent AfterCheck(Me, New AdvTreeCellEventArgs(cell))
        End Sub

        ''' <summary>Shows check boxes once a node of the tree wants one.</summary>
        Friend Sub NodesChanged(added As Node)
            If added IsNot Nothing AndAlso Not _tree.CheckBoxes AndAlso WantsCheckBox(added) Then _tree.CheckBoxes = True
        End Sub

        Private Shared Function WantsCheckBox(n As Node) As Boolean
            If n.CheckBoxVisible Then Return True
            For Each c In n.Nodes
                If WantsCheckBox(c) Then Return True
            Next
            Return False
        End Function

        Friend Shared Sub ApplyExpanded(nodes As NodeCollection)
            For Each n In nodes
                n.ApplyExpanded()
                ApplyExpanded(n.Nodes)
            Next
        End Sub

        ' ---- TreeView events ----

        Private Sub Tree_BeforeCheck(sender As Object, e As TreeViewCancelEventArgs)
            If Syncing Then Return
            Dim n = NodeOf(e.Node)
            If n Is Nothing OrElse Not n.CheckBoxVisible Then e.Cancel = True
        End Sub

        Private Sub Tree_AfterCheck(sender As Object, e As TreeViewEventArgs)
            If Syncing Then Return
            Dim n = NodeOf(e.Node)
            If n IsNot Nothing Then n.Checked = e.Node.Checked
        End Sub

        Private Sub Tree_AfterSelect(sender As Object, e As TreeViewEventArgs)
            RaiseEvent AfterNodeSelect(Me, New AdvTreeNodeEventArgs())
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Tree_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs)
            ' Raised after the click is done, so that a check box toggled by the click already shows its new state.
            If IsHandleCreated Then
                BeginInvoke(New MethodInvoker(AddressOf RaiseNodeClick))
            Else
                RaiseNodeClick()
            End If
        End Sub

        Private Sub RaiseNodeClick()
            RaiseEvent NodeClick(Me, EventArgs.Empty)
        End Sub

        Private Sub Tree_ItemDrag(sender As Object, e As ItemDragEventArgs)
            Dim tn = TryCast(e.Item, TreeNode)
            If tn IsNot Nothing AndAlso DragDropEnabled Then _tree.DoDragDrop(tn, DragDropEffects.Move)
        End Sub

        Private Function DraggedNode(e As DragEventArgs) As Node
            If Not e.Data.GetDataPresent(GetType(TreeNode)) Then Return Nothing
            Dim n = NodeOf(CType(e.Data.GetData(GetType(TreeNode)), TreeNode))
            If n Is Nothing OrElse n.TreeControl() IsNot Me Then Return Nothing
            Return n
        End Function

        Private Sub Tree_DragOver(sender As Object, e As DragEventArgs)
            e.Effect = If(DraggedNode(e) IsNot Nothing, DragDropEffects.Move, DragDropEffects.None)
        End Sub

        Private Sub Tree_DragDrop(sender As Object, e As DragEventArgs)
            Dim moved = DraggedNode(e)
            If moved Is Nothing Then Return
            Dim target = NodeOf(_tree.GetNodeAt(_tree.PointToClient(New Point(e.X, e.Y))))
            If target Is moved Then Return
            Dim p = target
            While p IsNot Nothing
                If p Is moved Then Return
                p = p.Parent
            End While
            If target Is Nothing OrElse target.Collection Is Nothing Then
                _nodes.Add(moved)
            Else
                Dim coll = target.Collection
                moved.Collection.Remove(moved)
                coll.Insert(coll.IndexOf(target), moved)
            End If
            _tree.SelectedNode = moved.TreeNode
            RaiseEvent AfterNodeDrop(Me, New TreeDragDropEventArgs())
        End Sub


        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(150, 100)
            End Get
        End Property
    End Class

    ''' <summary>One node of the tree: its first cell holds its text and check state, further cells hold the other columns.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class Node

        Private ReadOnly _treeNode As New TreeNode()
        Private ReadOnly _cells As CellCollection
        Private ReadOnly _nodes As NodeCollection
        Private _checkBoxVisible As Boolean
        Private _expanded As Boolean
        Private _visible As Boolean = True
        Private _tooltip As String = ""

        Public Sub New()
            _treeNode.Tag = Me
            _cells = New CellCollection(Me)
            _cells.Add(New Cell())
            _nodes = New NodeCollection(Me, Nothing, _treeNode.Nodes)
        End Sub

        Public Sub New(text As String)
            Me.New()
            Me.Text = text
        End Sub

        Public Sub New(text As String, style As ElementStyle)
            Me.New(text)
            Me.Style = style
        End Sub

        ''' <summary>The collection that holds this node.</summary>
        Friend Property Collection As NodeCollection

        Friend ReadOnly Property TreeNode As TreeNode
            Get
                Return _treeNode
            End Get
        End Property

        ''' <summary>The tree that (through its parents) holds this node, or Nothing.</summary>
        Friend Function TreeControl() As AdvTree
            If Collection Is Nothing Then Return Nothing
            Return Collection.Tree()
        End Function

        Public ReadOnly Property Cells As CellCollection
            Get
                Return _cells
            End Get
        End Property

        Public ReadOnly Property Nodes As NodeCollection
            Get
                Return _nodes
            End Get
        End Property

        Public ReadOnly Property Parent As Node
            Get
                If Collection Is Nothing Then Return Nothing
                Return Collection.OwnerNode
            End Get
        End Property

        Public ReadOnly Property HasChildNodes As Boolean
            Get
                Return _nodes.Count > 0
            End Get
        End Property

        Public Property Text As String
            Get
                Return _cells(0).Text
            End Get
            Set(value As String)
                _cells(0).Text = value
            End Set
        End Property

        Public Property Name As String
            Get
                Return _treeNode.Name
            End Get
            Set(value As String)
                _treeNode.Name = If(value, "")
            End Set
        End Property

        Public Property Tag As Object

        Public Property Checked As Boolean
            Get
                Return _cells(0).Checked
            End Get
            Set(value As Boolean)
                _cells(0).Checked = value
            End Set
        End Property

        Public Property CheckBoxVisible As Boolean
            Get
                Return _checkBoxVisible
            End Get
            Set(value As Boolean)
                _checkBoxVisible = value
                Dim t = TreeControl()
                If t IsNot Nothing Then t.NodesChanged(Me)
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value
                ApplyExpanded()
            End Set
        End Property

        ''' <summary>Records an expand or collapse done by the user.</summary>
        Friend WriteOnly Property ExpandedState As Boolean
            Set(value As Boolean)
                _expanded = value
            End Set
        End Property

        Friend Sub ApplyExpanded()
            If _expanded Then
                _treeNode.Expand()
            Else
                _treeNode.Collapse()
            End If
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                If Collection IsNot Nothing Then Collection.Resync()
            End Set
        End Property

        Public Property Selectable As Boolean = True

        Public Property Image As Image

        Public Property Style As ElementStyle

        Public Property StyleExpanded As ElementStyle

        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(value As String)
                _tooltip = If(value, "")
                _treeNode.ToolTipText = _tooltip
            End Set
        End Property

        ''' <summary>Shows the cells' texts (without markup) in the node's line.</summary>
        Friend Sub UpdateText()
            Dim parts = _cells.Select(Function(c) BaseItem.StripHtml(c.Text)).Where(Function(t) Not String.IsNullOrEmpty(t)).ToArray()
            _treeNode.Text = String.Join("    ", parts)
        End Sub

        ''' <summary>Puts the first cell's check state onto the TreeNode.</summary>
        Friend Sub UpdateCheck()
            Dim t = TreeControl()
            If t IsNot Nothing Then t.Syncing = True
            Try
                _treeNode.Checked = _cells(0).Checked
            Finally
                If t IsNot Nothing Then t.Syncing = False
            End Try
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function

    End Class

    ''' <summary>A cell of a node; the node's first cell holds its text and check state.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class Cell

        Private _text As String = ""
        Private _checked As Boolean

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            _text = If(text, "")
        End Sub

        Public Property Name As String = ""

        Public Property Editable As Boolean = True

        Public Property StyleMouseOver As ElementStyle

        ''' <summary>The node that holds the cell.</summary>
        Public Property Parent As Node
            Get
                Return _parent
            End Get
            Friend Set(value As Node)
                _parent = value
            End Set
        End Property
        Private _parent As Node

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                If _parent IsNot Nothing Then _parent.UpdateText()
            End Set
        End Property

        ''' <summary>The check state; a change of the node's check raises the tree's AfterCheck.</summary>
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                If _parent Is Nothing OrElse _parent.Cells.IndexOf(Me) <> 0 Then Return
                _parent.UpdateCheck()
                Dim t = _parent.TreeControl()
                If t IsNot Nothing Then t.RaiseAfterCheck(Me)
            End Set
        End Property

    End Class

    ''' <summary>The nodes of a tree, of a combo tree or of a node.</summary>
    Public Class NodeCollection
        Inherits Collection(Of Node)

        Private ReadOnly _ownerNode As Node
        Private ReadOnly _ownerControl As Control
        Private ReadOnly _target As TreeNodeCollection

        ''' <summary>ownerNode or ownerControl holds the collection; target (may be Nothing) is where the nodes are shown.</summary>
        Friend Sub New(ownerNode As Node, ownerControl As Control, target As TreeNodeCollection)
            _ownerNode = ownerNode
            _ownerControl = ownerControl
            _target = target
        End Sub

        Friend ReadOnly Property OwnerNode As Node
            Get
                Return _ownerNode
            End Get
        End Property

        ''' <summary>The control at the root of this collection's node chain.</summary>
        Friend Function RootControl() As Control
            If _ownerNode IsNot Nothing Then
                If _ownerNode.Collection Is Nothing Then Return Nothing
                Return _ownerNode.Collection.RootControl()
            End If
            Return _ownerControl
        End Function

        Friend Function Tree() As AdvTree
            Return TryCast(RootControl(), AdvTree)
        End Function

        Public Sub AddRange(nodes As Node())
            If nodes Is Nothing Then Return
            For Each n In nodes
                If n IsNot Nothing Then Add(n)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Node)
            If item.Collection IsNot Nothing Then item.Collection.Remove(item)
            index = Math.Min(index, Count)
            MyBase.InsertItem(index, item)
            item.Collection = Me
            If _target IsNot Nothing AndAlso item.Visible Then
                _target.Insert(Items.Take(index).Count(Function(n) n.Visible), item.TreeNode)
                item.UpdateCheck()
                AdvTree.ApplyExpanded(item.Nodes)
                item.ApplyExpanded()
                If _ownerNode IsNot Nothing Then _ownerNode.ApplyExpanded()
            End If
            OnChanged(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Items(index)
            MyBase.RemoveItem(index)
            item.Collection = Nothing
            If item.TreeNode.Parent IsNot Nothing OrElse item.TreeNode.TreeView IsNot Nothing Then item.TreeNode.Remove()
            OnChanged(Nothing)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Node)
            RemoveItem(index)
            InsertItem(index, item)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each n In Items
                n.Collection = Nothing
            Next
            MyBase.ClearItems()
            If _target IsNot Nothing Then _target.Clear()
            OnChanged(Nothing)
        End Sub

        ''' <summary>Shows again the visible nodes, after a node's Visible changed.</summary>
        Friend Sub Resync()
            If _target IsNot Nothing Then
                _target.Clear()
                For Each n In Items
                    If n.Visible Then
                        _target.Add(n.TreeNode)
                        n.UpdateCheck()
                        n.ApplyExpanded()
                        AdvTree.ApplyExpanded(n.Nodes)
                    End If
                Next
            End If
            OnChanged(Nothing)
        End Sub

        Private Sub OnChanged(added As Node)
            Dim root = RootControl()
            Dim t = TryCast(root, AdvTree)
            If t IsNot Nothing Then t.NodesChanged(added)
            Dim combo = TryCast(root, DevComponents.DotNetBar.Controls.ComboTree)
            If combo IsNot Nothing Then combo.NodesChanged()
        End Sub

        Friend Shared Function FindByName(nodes As NodeCollection, name As String) As Node
            For Each n In nodes
                If n.Name = name Then Return n
                Dim found = FindByName(n.Nodes, name)
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function

    End Class

    ''' <summary>The cells of a node.</summary>
    Public Class CellCollection
        Inherits Collection(Of Cell)

        Private ReadOnly _owner As Node

        Friend Sub New(owner As Node)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Cell)
            MyBase.InsertItem(index, item)
            item.Parent = _owner
            _owner.UpdateText()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Cell)
            MyBase.SetItem(index, item)
            item.Parent = _owner
            _owner.UpdateText()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _owner.UpdateText()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.UpdateText()
        End Sub

    End Class

    ''' <summary>A column of a multi-column tree (kept; the cells are shown side by side).</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class ColumnHeader
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Editable As Boolean = True

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Width As New ColumnWidth()
    End Class

    Public Class ColumnWidth
        Public Property Relative As Integer
    End Class

    Public Class ColumnHeaderCollection
        Inherits Collection(Of ColumnHeader)
    End Class

    ''' <summary>The named styles of a tree; Styles("name") finds one by Name.</summary>
    Public Class ElementStyleCollection
        Inherits Collection(Of ElementStyle)

        Default Public Overloads ReadOnly Property Item(name As String) As ElementStyle
            Get
                Return Items.FirstOrDefault(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    ''' <summary>The lines between nodes (kept, not drawn).</summary>
    Public Class NodeConnector
        Public Property LineColor As Color = SystemColors.ControlText
    End Class

End Namespace
