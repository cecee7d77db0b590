' Stand-in for DevComponents DotNetBar (BaseItem, SubItemsCollection and the WinForms hosting of items).
' Own code written from the callers. Each item shows itself as a plain WinForms control (or a menu entry in
' a drop-down); clicking it raises the item's events. Colours and styles are kept, not drawn.

Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>Base of every DotNetBar item (buttons, labels, containers ...).</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class BaseItem
        Inherits Component

        Private Shared ReadOnly SharedTip As New ToolTip()

        Private _text As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Private _checked As Boolean
        Private _tooltip As String = ""
        Private _image As Image
        Private _width As Integer
        Private _view As Control
        Private ReadOnly _subItems As SubItemsCollection
        Private ReadOnly _backgroundStyle As New ElementStyle()

        Public Event Click As EventHandler

        Public Sub New()
            _subItems = New SubItemsCollection(Me)
        End Sub

        Public Property Name As String = ""

        Public Property Tag As Object

        Public Property ItemAlignment As eItemAlignment = eItemAlignment.Near

        Public Property BeginGroup As Boolean

        Public Property Stretch As Boolean

        Public Property AutoCollapseOnClick As Boolean = True

        Public Property GlobalItem As Boolean = True

        Public Property ImagePaddingHorizontal As Integer = 8

        Public Property ImagePaddingVertical As Integer = 6

        Public ReadOnly Property BackgroundStyle As ElementStyle
            Get
                Return _backgroundStyle
            End Get
        End Property

        ''' <summary>The item whose SubItems hold this item, if any.</summary>
        Public Property Parent As BaseItem

        ''' <summary>The collection that holds this item.</summary>
        Friend Property OwnerCollection As SubItemsCollection

        Private _containerControl As Control

        ''' <summary>The control that shows the item's collection (bar, ribbon bar, panel ...), if any; nested items ask their parent.</summary>
        Public Property ContainerControl As Control
            Get
                If _containerControl IsNot Nothing Then Return _containerControl
                If Parent IsNot Nothing Then Return Parent.ContainerControl
                Return Nothing
            End Get
            Set(value As Control)
                _containerControl = value
            End Set
        End Property

        Public ReadOnly Property SubItems As SubItemsCollection
            Get
                Return _subItems
            End Get
        End Property

        Public Overridable Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                UpdateView()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                UpdateView()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                UpdateView()
            End Set
        End Property

        Public Overridable Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                UpdateView()
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(value As String)
                _tooltip = If(value, "")
                UpdateView()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                UpdateView()
            End Set
        End Property

        Public Overridable Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                UpdateView()
            End Set
        End Property

        ''' <summary>Raises Click as if the user had clicked the item.</summary>
        Public Sub RaiseClick()
            OnClick(EventArgs.Empty)
        End Sub

        Public Sub Refresh()
            UpdateView()
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            If Not Enabled Then Return
            RaiseEvent Click(Me, e)
            Dim sink = TryCast(ContainerControl, IItemClickSink)
            If sink IsNot Nothing Then sink.OnItemClick(Me)
        End Sub

        ' ---- WinForms hosting ----

        ''' <summary>The WinForms control that shows this item inside a panel (made once, kept).</summary>
        Friend Function View() As Control
            If _view Is Nothing OrElse _view.IsDisposed Then
                _view = CreateView()
                UpdateView()
            End If
            Return _view
        End Function

        ''' <summary>Forgets the view so that the next View() makes a new one.</summary>
        Friend Sub ResetView()
            _view = Nothing
        End Sub

        Friend ReadOnly Property HasView As Boolean
            Get
                Return _view IsNot Nothing AndAlso Not _view.IsDisposed
            End Get
        End Property

        ''' <summary>Makes the control that shows the item; by default a label with the text.</summary>
        Protected Overridable Function CreateView() As Control
            Return New Label() With {.AutoSize = True, .Margin = New Padding(3, 6, 3, 3)}
        End Function

        ''' <summary>Copies the item's state onto its control, if it has been made.</summary>
        Protected Overridable Sub UpdateView()
            If Not HasView Then Return
            Dim v = _view
            v.Visible = _visible
            v.Enabled = _enabled
            If _width > 0 AndAlso Not TypeOf v Is ItemLayoutPanel Then
                v.AutoSize = False
                v.Width = _width
            End If
            ApplyText(v)
            SharedTip.SetToolTip(v, _tooltip)
        End Sub

        ''' <summary>Puts the item's text onto its control; containers override to keep their own.</summary>
        Protected Overridable Sub ApplyText(v As Control)
            v.Text = StripHtml(_text)
            Dim b = TryCast(v, ButtonBase)
            If b IsNot Nothing Then
                b.Image = _image
                If _image IsNot Nothing Then b.TextImageRelation = TextImageRelation.ImageBeforeText
            End If
            Dim l = TryCast(v, Label)
            If l IsNot Nothing Then l.Image = _image
        End Sub

        ''' <summary>Makes the entry that shows the item in a drop-down menu.</summary>
        Friend Overridable Function CreateMenuItem() As ToolStripItem
            Dim host As New ToolStripControlHost(View())
            ' The view is the item's (refilled menus host it again): no finalizer of a dropped entry may dispose it.
            GC.SuppressFinalize(host)
            host.Visible = _visible
            Return host
        End Function

        ''' <summary>Closes the drop-down that shows this item, when it should close on a click.</summary>
        Friend Sub CollapseAfterClick()
            If Not AutoCollapseOnClick Then Return
            Dim p = Parent
            While p IsNot Nothing
                p.ClosePopup()
                p = p.Parent
            End While
        End Sub

        ''' <summary>Closes the item's drop-down, if it shows one.</summary>
        Friend Overridable Sub ClosePopup()
        End Sub

        ''' <summary>Adds the item's entries to a drop-down menu (a separator first when it begins a group).</summary>
        Friend Overridable Sub AddMenuEntries(target As ToolStripItemCollection)
            If BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
            target.Add(CreateMenuItem())
        End Sub

        ''' <summary>DotNetBar texts may hold simple markup (&lt;b&gt;, &lt;br/&gt;, &lt;font&gt;); a plain control shows it without tags.</summary>
        Friend Shared Function StripHtml(s As String) As String
            If String.IsNullOrEmpty(s) OrElse s.IndexOf("<"c) < 0 Then Return s
            s = System.Text.RegularExpressions.Regex.Replace(s, "<br\s*/?>", vbCrLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            Return System.Text.RegularExpressions.Regex.Replace(s, "<[^>]+>", "")
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso HasView Then _view.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>The items held by an item or by an item control (Items, SubItems).</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)

        Private ReadOnly _ownerItem As BaseItem

        ''' <summary>Raised after any change, so that the control showing the items can lay them out again.</summary>
        Friend Event Changed As EventHandler

        Friend Sub New(owner As BaseItem)
            _ownerItem = owner
        End Sub

        Friend Property ContainerControl As Control

        Public Sub AddRange(newItems As BaseItem())
            If newItems Is Nothing Then Return
            For Each it In newItems
                If it IsNot Nothing Then Items.Add(it) : Adopt(it)
            Next
            OnChanged()
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As BaseItem
            Get
                For Each it In Me
                    If String.Equals(it.Name, name, StringComparison.OrdinalIgnoreCase) Then Return it
                Next
                Return Nothing
            End Get
        End Property

        Public Overloads Function Contains(name As String) As Boolean
            Return Item(name) IsNot Nothing
        End Function

        Private Sub Adopt(it As BaseItem)
            it.Parent = _ownerItem
            it.OwnerCollection = Me
            If ContainerControl IsNot Nothing Then it.ContainerControl = ContainerControl
        End Sub

        Private Sub Release(it As BaseItem)
            If it.OwnerCollection Is Me Then it.OwnerCollection = Nothing
            If it.Parent Is _ownerItem Then it.Parent = Nothing
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            Adopt(item)
            OnChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As BaseItem)
            MyBase.SetItem(index, item)
            Adopt(item)
            OnChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim it = Items(index)
            MyBase.RemoveItem(index)
            Release(it)
            OnChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each it In Items
                Release(it)
            Next
            MyBase.ClearItems()
            OnChanged()
        End Sub

        Private Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

    End Class

    ''' <summary>Lays out the views of a collection of items, in a row or a column (used by every item control).</summary>
    <ToolboxItem(False)>
    Friend Class ItemLayoutPanel
        Inherits FlowLayoutPanel

        Private _items As SubItemsCollection

        Public Sub New()
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink
            WrapContents = False
            Margin = New Padding(0)
            Padding = New Padding(0)
        End Sub

        Public Sub Bind(items As SubItemsCollection)
            If _items IsNot Nothing Then RemoveHandler _items.Changed, AddressOf OnItemsChanged
            _items = items
            If _items IsNot Nothing Then AddHandler _items.Changed, AddressOf OnItemsChanged
            Rebuild()
        End Sub

        Public Sub SetOrientation(o As eOrientation)
            FlowDirection = If(o = eOrientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)
        End Sub

        Private Sub OnItemsChanged(sender As Object, e As EventArgs)
            Rebuild()
        End Sub

        Public Sub Rebuild()
            SuspendLayout()
            Controls.Clear()
            If _items IsNot Nothing Then
                For Each it In _items
                    Dim v = it.View()
                    If it.BeginGroup AndAlso Controls.Count > 0 Then
                        Dim m = v.Margin
                        v.Margin = New Padding(Math.Max(m.Left, 10), m.Top, m.Right, m.Bottom)
                    End If
                    Controls.Add(v)
                Next
            End If
            ResumeLayout(True)
        End Sub

    End Class

    ''' <summary>A control that wants to know about clicks on its items (Bar.ItemClick, ...).</summary>
    Friend Interface IItemClickSink
        Sub OnItemClick(item As BaseItem)
    End Interface

    ''' <summary>Builds drop-down menus from items.</summary>
    Friend NotInheritable Class ItemMenus

        Private Sub New()
        End Sub

        ''' <summary>Fills a menu item collection with entries for the items (a separator before each BeginGroup).</summary>
        Public Shared Sub Fill(target As ToolStripItemCollection, items As IEnumerable(Of BaseItem))
            For Each it In items
                it.AddMenuEntries(target)
            Next
        End Sub

        ''' <summary>Keeps the drop-down open after a click on an item whose AutoCollapseOnClick is False.</summary>
        Public Shared Sub KeepOpenForItems(dropDown As ToolStripDropDown)
            Dim lastClicked As BaseItem = Nothing
            AddHandler dropDown.ItemClicked, Sub(s, e) lastClicked = TryCast(e.ClickedItem.Tag, BaseItem)
            AddHandler dropDown.Closing, Sub(s, e)
                                             If e.CloseReason = ToolStripDropDownCloseReason.ItemClicked AndAlso lastClicked IsNot Nothing AndAlso Not lastClicked.AutoCollapseOnClick Then e.Cancel = True
                                             lastClicked = Nothing
                                         End Sub
        End Sub

    End Class

End Namespace
