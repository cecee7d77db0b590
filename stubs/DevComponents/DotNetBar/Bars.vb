' Stand-in for DevComponents DotNetBar (item controls: Bar, ContextMenuBar, ItemPanel, CrumbBar).
' Own code written from the callers. Each control shows its items as WinForms child controls; clicks raise
' the items' events. Colours and styles are kept, not drawn.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>A tool bar, status bar or dock bar. As a dock bar (LayoutType DockContainer) it shows one tab per
    ''' item and the selected item's control.</summary>
    Public Class Bar
        Inherits Control
        Implements ISupportInitialize, IItemClickSink

        Private ReadOnly _items As SubItemsCollection
        Private ReadOnly _itemsPanel As New ItemLayoutPanel() With {.AutoSize = False, .Dock = DockStyle.Fill, .WrapContents = False}
        Private ReadOnly _tabStrip As New FlowLayoutPanel() With {.Height = 24, .Dock = DockStyle.Top, .WrapContents = False, .Visible = False}
        Private _layoutType As eLayoutType = eLayoutType.Toolbar
        Private _selectedDockTab As Integer = -1
        Private _dockTabAlignment As eTabStripAlignment = eTabStripAlignment.Bottom
        Private _initializing As Boolean

        ''' <summary>Raised after any item of the bar (or its drop-downs) is clicked; sender is the item.</summary>
        Public Event ItemClick As EventHandler
        Public Event AutoHideChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            _items = New SubItemsCollection(Nothing) With {.ContainerControl = Me}
            AddHandler _items.Changed, Sub(s, e) RebuildLayout()
            Controls.Add(_itemsPanel)
            Controls.Add(_tabStrip)
            _itemsPanel.Bind(_items)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property

        Public Property AlwaysDisplayDockTab As Boolean
        Public Property AntiAlias As Boolean
        Public Property AutoSyncBarCaption As Boolean
        Public Property BarType As eBarType = eBarType.Toolbar
        Public Property CanCustomize As Boolean = True
        Public Property CanDockBottom As Boolean = True
        Public Property CanDockDocument As Boolean
        Public Property CanDockLeft As Boolean = True
        Public Property CanDockRight As Boolean = True
        Public Property CanDockTop As Boolean = True
        Public Property CanHide As Boolean
        Public Property CanUndock As Boolean = True
        Public Property DockSide As eDockSide = eDockSide.None
        Public Property GrabHandleStyle As eGrabHandleStyle = eGrabHandleStyle.None
        Public Property MenuBar As Boolean
        Public Property PaddingRight As Integer
        Public Property SingleLineColor As Color = SystemColors.ControlDark
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.OfficeXP
        Public Property TabNavigation As Boolean

        Public Property ItemSpacing As Integer
            Get
                Return _itemsPanel.Padding.Left
            End Get
            Set(value As Integer)
                _itemsPanel.Padding = New Padding(Math.Max(0, value), 0, 0, 0)
            End Set
        End Property

        Public Property LayoutType As eLayoutType
            Get
                Return _layoutType
            End Get
            Set(value As eLayoutType)
                _layoutType = value
                RebuildLayout()
            End Set
        End Property

        Public Property DockTabAlignment As eTabStripAlignment
            Get
                Return _dockTabAlignment
            End Get
            Set(value As eTabStripAlignment)
                _dockTabAlignment = value
                RebuildLayout()
            End Set
        End Property

        ''' <summary>Index of the item (dock tab) whose control is shown.</summary>
        Public Property SelectedDockTab As Integer
            Get
                Return _selectedDockTab
            End Get
            Set(value As Integer)
                _selectedDockTab = value
                RebuildLayout()
            End Set
        End Property

        Private Shared Function DockedControlOf(item As BaseItem) As Control
            Dim d = TryCast(item, DockContainerItem)
            Return If(d IsNot Nothing, d.Control, Nothing)
        End Function

        Private Sub RebuildLayout()
            If _initializing Then Return
            If _layoutType <> eLayoutType.DockContainer Then
                _tabStrip.Visible = False
                _itemsPanel.Visible = True
                Return
            End If
            _itemsPanel.Visible = False
            Dim visibleItems = _items.Where(Function(i) i.Visible).ToList()
            If visibleItems.Count > 0 AndAlso (_selectedDockTab < 0 OrElse _selectedDockTab >= _items.Count) Then _selectedDockTab = _items.IndexOf(visibleItems(0))
            _tabStrip.SuspendLayout()
            _tabStrip.Controls.Clear()
            For i = 0 To _items.Count - 1
                Dim it = _items(i)
                Dim index = i
                Dim c = DockedControlOf(it)
                If c IsNot Nothing Then
                    If c.Parent IsNot Me Then Controls.Add(c)
                    c.Dock = DockStyle.Fill
                    c.Visible = (i = _selectedDockTab) AndAlso it.Visible
                End If
                If it.Visible Then
                    Dim tab As New ItemButton() With {.AutoSize = True,
                                                    .Text = BaseItem.StripHtml(it.Text), .Checked = (i = _selectedDockTab), .Margin = New Padding(1)}
                    AddHandler tab.Click, Sub(s, e) SelectedDockTab = index
                    _tabStrip.Controls.Add(tab)
                End If
            Next
            _tabStrip.ResumeLayout()
            _tabStrip.Dock = If(_dockTabAlignment = eTabStripAlignment.Top, DockStyle.Top, DockStyle.Bottom)
            _tabStrip.Visible = visibleItems.Count > 1 OrElse AlwaysDisplayDockTab
            _tabStrip.SendToBack()
        End Sub

        Private Sub OnItemClick(item As BaseItem) Implements IItemClickSink.OnItemClick
            RaiseEvent ItemClick(item, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' The tab strip docks first, so the shown panel fills the rest.
            If e.Control IsNot _tabStrip Then _tabStrip.SendToBack()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            RebuildLayout()
        End Sub
    End Class

    ''' <summary>Holds the menus that SetContextMenuEx attaches to controls; not shown itself.</summary>
    Public Class ContextMenuBar
        Inherits Bar

        Public Sub New()
            Visible = False
        End Sub

        ''' <summary>Makes the sub-items of item the context menu of ctrl (Nothing removes it).</summary>
        Public Sub SetContextMenuEx(ctrl As Control, item As BaseItem)
            If ctrl Is Nothing Then Return
            If item Is Nothing Then
                ctrl.ContextMenuStrip = Nothing
                Return
            End If
            Dim menu As New ContextMenuStrip()
            Dim button = TryCast(item, ButtonItem)
            ItemMenus.KeepOpenForItems(menu)
            ItemMenus.Fill(menu.Items, item.SubItems)
            AddHandler menu.Opening, Sub(s, e)
                                         If button IsNot Nothing Then button.OnPopupShowing()
                                         menu.Items.Clear()
                                         ItemMenus.Fill(menu.Items, item.SubItems)
                                         e.Cancel = (menu.Items.Count = 0)
                                     End Sub
            AddHandler menu.Closed, Sub(s, e)
                                        If button IsNot Nothing Then button.OnPopupClose()
                                    End Sub
            ctrl.ContextMenuStrip = menu
        End Sub
    End Class

    ''' <summary>A panel that shows items (buttons ...) in rows.</summary>
    Public Class ItemPanel
        Inherits Control

        Private ReadOnly _items As SubItemsCollection
        Private ReadOnly _panel As New ItemLayoutPanel() With {.AutoSize = False, .Dock = DockStyle.Fill, .WrapContents = False}
        Private ReadOnly _backgroundStyle As New ElementStyle()
        Private _orientation As eOrientation = eOrientation.Horizontal
        Private _multiLine As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            _items = New SubItemsCollection(Nothing) With {.ContainerControl = Me}
            Controls.Add(_panel)
            _panel.Bind(_items)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property BackgroundStyle As ElementStyle
            Get
                Return _backgroundStyle
            End Get
        End Property

        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property FitButtonsToContainerWidth As Boolean
        Public Property HorizontalItemAlignment As eHorizontalItemsAlignment = eHorizontalItemsAlignment.Left
        Public Property ItemSpacing As Integer
        Public Property LicenseKey As String = ""
        Public Property ResizeItemsToFit As Boolean = True
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.Office2007

        Public Property AutoScroll As Boolean
            Get
                Return _panel.AutoScroll
            End Get
            Set(value As Boolean)
                _panel.AutoScroll = value
            End Set
        End Property

        Public Property LayoutOrientation As eOrientation
            Get
                Return _orientation
            End Get
            Set(value As eOrientation)
                _orientation = value
                _panel.SetOrientation(value)
            End Set
        End Property

        Public Property MultiLine As Boolean
            Get
                Return _multiLine
            End Get
            Set(value As Boolean)
                _multiLine = value
                _panel.WrapContents = value
            End Set
        End Property

        ''' <summary>The selected (checked) item; setting Nothing unchecks all.</summary>
        Public Property SelectedItem As BaseItem
            Get
                Return GetChecked()
            End Get
            Set(value As BaseItem)
                For Each it In _items
                    If it IsNot value AndAlso it.Checked Then it.Checked = False
                Next
                If value IsNot Nothing Then value.Checked = True
            End Set
        End Property

        ''' <summary>The first checked item, or Nothing.</summary>
        Public Function GetChecked() As BaseItem
            For Each it In _items
                If it.Checked Then Return it
            Next
            Return Nothing
        End Function
    End Class

    Public Delegate Sub CrumbBarSelectionEventHandler(sender As Object, e As CrumbBarSelectionEventArgs)

    ''' <summary>Data of CrumbBar.SelectedItemChanging.</summary>
    Public Class CrumbBarSelectionEventArgs
        Inherits EventArgs

        Public Sub New(newSelectedItem As CrumbBarItem)
            Me.NewSelectedItem = newSelectedItem
        End Sub

        Public ReadOnly Property NewSelectedItem As CrumbBarItem
    End Class

    ''' <summary>A path of items (like a folder path): a button per level, and a drop-down of each level's sub-items.</summary>
    Public Class CrumbBar
        Inherits Control

        Private ReadOnly _items As SubItemsCollection
        Private ReadOnly _path As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .WrapContents = False}
        Private ReadOnly _backgroundStyle As New ElementStyle()
        Private _selected As CrumbBarItem

        Public Event SelectedItemChanging As CrumbBarSelectionEventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            _items = New SubItemsCollection(Nothing) With {.ContainerControl = Me}
            AddHandler _items.Changed, Sub(s, e) ShowPath()
            Controls.Add(_path)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property BackgroundStyle As ElementStyle
            Get
                Return _backgroundStyle
            End Get
        End Property

        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property LicenseKey As String = ""

        ''' <summary>Setting it raises SelectedItemChanging (which may cancel), then shows the item's path.</summary>
        Public Property SelectedItem As CrumbBarItem
            Get
                Return _selected
            End Get
            Set(value As CrumbBarItem)
                If value Is _selected Then Return
                Dim e As New CrumbBarSelectionEventArgs(value)
                RaiseEvent SelectedItemChanging(Me, e)
                _selected = value
                ShowPath()
            End Set
        End Property

        Private Sub ShowPath()
            _path.SuspendLayout()
            For Each c As Control In _path.Controls.Cast(Of Control).ToList()
                c.Dispose()
            Next
            Dim chain As New List(Of BaseItem)
            Dim p As BaseItem = _selected
            While p IsNot Nothing
                chain.Insert(0, p)
                p = p.Parent
            End While
            If chain.Count = 0 Then
                AddLevelButton(Nothing, _items)
            End If
            For Each it In chain
                Dim target = TryCast(it, CrumbBarItem)
                Dim b As New Button() With {.AutoSize = True, .Text = BaseItem.StripHtml(it.Text), .Image = it.Image,
                                            .TextImageRelation = TextImageRelation.ImageBeforeText, .FlatStyle = FlatStyle.Flat, .Margin = New Padding(0)}
                b.FlatAppearance.BorderSize = 0
                AddHandler b.Click, Sub(s, e) SelectedItem = target
                _path.Controls.Add(b)
                AddLevelButton(it, it.SubItems)
            Next
            _path.ResumeLayout()
        End Sub

        ''' <summary>Adds the "›" button that lists a level's sub-items to choose from.</summary>
        Private Sub AddLevelButton(owner As BaseItem, children As SubItemsCollection)
            Dim arrow As New Button() With {.AutoSize = True, .Text = ChrW(&H203A), .FlatStyle = FlatStyle.Flat, .Margin = New Padding(0)}
            arrow.FlatAppearance.BorderSize = 0
            AddHandler arrow.Click, Sub(s, e)
                                        Dim menu As New ContextMenuStrip()
                                        For Each child In children
                                            Dim c = TryCast(child, CrumbBarItem)
                                            If c Is Nothing OrElse Not c.Visible Then Continue For
                                            menu.Items.Add(BaseItem.StripHtml(c.Text), c.Image, Sub(s2, e2) SelectedItem = c)
                                        Next
                                        If menu.Items.Count > 0 Then menu.Show(arrow, New Point(0, arrow.Height))
                                    End Sub
            _path.Controls.Add(arrow)
        End Sub
    End Class

End Namespace
