' Stand-in for DevComponents DotNetBar (the ribbon: RibbonControl, RibbonTabItem, RibbonPanel, RibbonBar,
' RibbonBarMergeContainer, ...). Own code written from the callers. The ribbon shows a row of tab buttons
' (after the quick-access items) and the selected tab's panel; its RibbonBars show their items as WinForms
' controls. Colours and styles are kept, not drawn.

Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>An Office-style ribbon: tabs (RibbonTabItem) each with a RibbonPanel that holds RibbonBars.</summary>
    Public Class RibbonControl
        Inherits Control

        Private ReadOnly _items As SubItemsCollection
        Private ReadOnly _quickItems As SubItemsCollection
        Private ReadOnly _tabGroups As New RibbonTabItemGroupCollection()
        Private ReadOnly _backgroundStyle As New ElementStyle()
        Private ReadOnly _strip As New FlowLayoutPanel() With {.Dock = DockStyle.Top, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = False}
        Private ReadOnly _quickPanel As New ItemLayoutPanel()
        Private ReadOnly _tabsPanel As New ItemLayoutPanel()
        Private _selected As RibbonTabItem
        Private _farRoom As Integer ' put left of the first Far item of the tab row, so that the row ends at the ribbon's right end

        Public Event SelectedRibbonTabChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            _items = New SubItemsCollection(Nothing) With {.ContainerControl = Me}
            _quickItems = New SubItemsCollection(Nothing) With {.ContainerControl = Me}
            AddHandler _items.Changed, Sub(s, e) ShowSelectedPanel()
            _quickPanel.Margin = New Padding(0, 0, 12, 0)
            _strip.Controls.Add(_quickPanel)
            _strip.Controls.Add(_tabsPanel)
            Controls.Add(_strip)
            _quickPanel.Bind(_quickItems)
            _tabsPanel.Bind(_items)
            AddHandler _strip.Layout, Sub(s, e) FitStrip()
        End Sub

        ''' <summary>As DotNetBar places them: the items from the first Far one on sit at the row's right end; a row that lacks
        ''' room narrows its buttons from a WinForms button's 75 px to their text.</summary>
        Private Sub FitStrip()
            Dim buttons = _quickPanel.Controls.OfType(Of ItemButton)().Concat(_tabsPanel.Controls.OfType(Of ItemButton)()).Where(Function(b) b.AutoSize).ToList()
            Dim narrow = _strip.PreferredSize.Width - _farRoom + buttons.Sum(Function(b) Math.Max(75, b.PreferredSize.Width) - b.Width) > _strip.ClientSize.Width
            For Each b In buttons
                If narrow Then
                    b.MinimumSize = New Size(24, b.Height) ' keeps the height, and an image button the room of an icon
                    b.AutoSizeMode = AutoSizeMode.GrowAndShrink
                Else
                    b.AutoSizeMode = AutoSizeMode.GrowOnly
                    b.MinimumSize = Size.Empty
                    b.Width = Math.Max(75, b.PreferredSize.Width)
                End If
            Next
            Dim far = _items.FirstOrDefault(Function(it) it.Visible AndAlso it.ItemAlignment = eItemAlignment.Far)
            If far Is Nothing Then Return
            Dim room = Math.Max(0, _strip.ClientSize.Width - _strip.PreferredSize.Width + _farRoom)
            If room = _farRoom Then Return
            Dim v = far.View(), m = v.Margin
            v.Margin = New Padding(m.Left - _farRoom + room, m.Top, m.Right, m.Bottom)
            _farRoom = room
        End Sub

        ''' <summary>The tabs (and any other items of the tab row).</summary>
        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property QuickToolbarItems As SubItemsCollection
            Get
                Return _quickItems
            End Get
        End Property

        Public ReadOnly Property TabGroups As RibbonTabItemGroupCollection
            Get
                Return _tabGroups
            End Get
        End Property

        Public ReadOnly Property BackgroundStyle As ElementStyle
            Get
                Return _backgroundStyle
            End Get
        End Property

        Public Property CaptionVisible As Boolean
        Public Property KeyTipsFont As Font
        Public Property MdiSystemItemVisible As Boolean = True
        Public Property Office2007ColorTable As Rendering.eOffice2007ColorScheme = Rendering.eOffice2007ColorScheme.Blue
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.Office2007
        Public Property TabGroupHeight As Integer = 14
        Public Property TabGroupsVisible As Boolean = True

        ''' <summary>The selected tab; setting it shows that tab's panel.</summary>
        Public Property SelectedRibbonTabItem As RibbonTabItem
            Get
                Return _selected
            End Get
            Set(value As RibbonTabItem)
                SelectTab(value)
            End Set
        End Property

        Private Iterator Function Tabs() As IEnumerable(Of RibbonTabItem)
            For Each it In _items
                Dim t = TryCast(it, RibbonTabItem)
                If t IsNot Nothing Then Yield t
            Next
        End Function

        ''' <summary>Checks the tab, unchecks the others and shows only its panel.</summary>
        Friend Sub SelectTab(tab As RibbonTabItem)
            Dim changed = tab IsNot _selected
            _selected = tab
            For Each t In Tabs()
                t.SetTabChecked(t Is tab)
            Next
            ShowSelectedPanel()
            If changed Then RaiseEvent SelectedRibbonTabChanged(Me, EventArgs.Empty)
        End Sub

        Friend Sub ShowSelectedPanel()
            If _selected IsNot Nothing AndAlso Not _items.Contains(_selected) Then _selected = Nothing
            Dim focusHidden = Tabs().Any(Function(t) t IsNot _selected AndAlso t.Panel IsNot Nothing AndAlso t.Panel.ContainsFocus)
            For Each t In Tabs()
                If t.Panel IsNot Nothing Then
                    If t.Panel.Parent Is Nothing Then Controls.Add(t.Panel)
                    t.Panel.Visible = (t Is _selected)
                End If
            Next
            ' As WinForms does on Windows, the focus leaves a hidden panel: for the shown panel's first control, else the ribbon.
            If focusHidden AndAlso Not (_selected?.Panel IsNot Nothing AndAlso _selected.Panel.SelectNextControl(Nothing, True, True, True, False)) Then Focus()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If _selected Is Nothing Then
                Dim first = Tabs().FirstOrDefault(Function(t) t.Checked)
                If first Is Nothing Then first = Tabs().FirstOrDefault(Function(t) t.Visible)
                If first IsNot Nothing Then SelectTab(first)
            End If
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' The tab row docks first, so the panels fill the rest.
            If e.Control IsNot _strip Then _strip.SendToBack()
        End Sub
    End Class

    ''' <summary>A tab of the ribbon; Panel is what it shows when selected.</summary>
    Public Class RibbonTabItem
        Inherits ButtonItem

        Private _panel As RibbonPanel

        Public Property Group As RibbonTabItemGroup

        Public Property Panel As RibbonPanel
            Get
                Return _panel
            End Get
            Set(value As RibbonPanel)
                _panel = value
                Dim ribbon = TryCast(ContainerControl, RibbonControl)
                If ribbon IsNot Nothing Then ribbon.ShowSelectedPanel()
            End Set
        End Property

        ''' <summary>Setting it True selects the tab in its ribbon.</summary>
        Public Overrides Property Checked As Boolean
            Get
                Return MyBase.Checked
            End Get
            Set(value As Boolean)
                Dim ribbon = TryCast(ContainerControl, RibbonControl)
                If value AndAlso ribbon IsNot Nothing Then
                    ribbon.SelectTab(Me)
                Else
                    MyBase.Checked = value
                End If
            End Set
        End Property

        Friend Sub SetTabChecked(value As Boolean)
            MyBase.Checked = value
        End Sub

        ''' <summary>A click selects the tab, then raises Click.</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            If Not Enabled Then Return
            Dim ribbon = TryCast(ContainerControl, RibbonControl)
            If ribbon IsNot Nothing Then ribbon.SelectTab(Me)
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>A coloured group over several ribbon tabs (kept).</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class RibbonTabItemGroup
        Inherits Component

        Private ReadOnly _style As New ElementStyle()

        Public Property Name As String = ""
        Public Property GroupTitle As String = ""
        Public Property Color As eRibbonTabGroupColor = eRibbonTabGroupColor.Default

        Public ReadOnly Property Style As ElementStyle
            Get
                Return _style
            End Get
        End Property
    End Class

    Public Class RibbonTabItemGroupCollection
        Inherits Collection(Of RibbonTabItemGroup)

        Public Sub AddRange(groups As RibbonTabItemGroup())
            If groups Is Nothing Then Return
            For Each g In groups
                Add(g)
            Next
        End Sub
    End Class

    ''' <summary>The panel of a ribbon tab; holds RibbonBars.</summary>
    Public Class RibbonPanel
        Inherits Panel

        Private ReadOnly _style As New ElementStyle()
        Private ReadOnly _styleMouseDown As New ElementStyle()
        Private ReadOnly _styleMouseOver As New ElementStyle()

        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2007

        Public ReadOnly Property Style As ElementStyle
            Get
                Return _style
            End Get
        End Property

        Public ReadOnly Property StyleMouseDown As ElementStyle
            Get
                Return _styleMouseDown
            End Get
        End Property

        Public ReadOnly Property StyleMouseOver As ElementStyle
            Get
                Return _styleMouseOver
            End Get
        End Property

        ''' <summary>Bars that do not fit collapse (those with AutoOverflowEnabled), the rightmost (the front one) first.</summary>
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            If Visible Then
                Dim bars = Controls.OfType(Of RibbonBar)().Where(Function(b) b.Visible AndAlso (b.Dock = DockStyle.Left OrElse b.Dock = DockStyle.Right)).ToList()
                Dim room = DisplayRectangle.Width - bars.Sum(Function(b) b.ExpandedWidth(b.Height))
                For Each b In bars
                    Dim saved = b.ExpandedWidth(b.Height) - b.CollapsedWidth()
                    b.Collapsed = room < 0 AndAlso b.AutoOverflowEnabled AndAlso saved > 0
                    If b.Collapsed Then room += saved
                Next
            End If
            MyBase.OnLayout(levent)
        End Sub
    End Class

    ''' <summary>A group of items on a ribbon panel, with its title below.</summary>
    Public Class RibbonBar
        Inherits Control

        Private ReadOnly _items As SubItemsCollection
        Private ReadOnly _panel As New ItemLayoutPanel() With {.AutoSize = False, .Dock = DockStyle.Fill, .WrapContents = True}
        Private ReadOnly _titleRow As New Panel() With {.Dock = DockStyle.Bottom, .Height = 18}
        Private ReadOnly _title As New Label() With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly _launcher As New Button() With {.Dock = DockStyle.Right, .Width = 18, .Text = ChrW(&H2198), .FlatStyle = FlatStyle.Flat, .Visible = False}
        Private ReadOnly _backgroundStyle As New ElementStyle()
        Private ReadOnly _backgroundMouseOverStyle As New ElementStyle()
        Private ReadOnly _titleStyle As New ElementStyle()
        Private ReadOnly _titleStyleMouseOver As New ElementStyle()
        Private _orientation As eOrientation = eOrientation.Horizontal
        Private _givenWidth As Integer ' by the designer or the program; docked Left or Right, the bar only widens from it
        Private ReadOnly _overflow As New ToolStrip() With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .RenderMode = ToolStripRenderMode.System, .CanOverflow = False, .Visible = False}
        Private ReadOnly _overflowButton As New ToolStripDropDownButton()
        Private _collapsed As Boolean

        ''' <summary>Raised by the small button at the right of the title.</summary>
        Public Event LaunchDialog As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            _items = New SubItemsCollection(Nothing) With {.ContainerControl = Me}
            _launcher.FlatAppearance.BorderSize = 0
            AddHandler _launcher.Click, Sub(s, e) RaiseEvent LaunchDialog(Me, EventArgs.Empty)
            AutoSize = True ' docked Left or Right, the panel takes the bar's width from GetPreferredSize
            AddHandler _panel.Layout, Sub(s, e) FitWidth()
            _titleRow.Controls.Add(_title)
            _titleRow.Controls.Add(_launcher)
            _overflow.Items.Add(_overflowButton)
            _overflow.Font = Font
            AddHandler _overflowButton.DropDownOpening, Sub(s, e) FillOverflow()
            ItemMenus.KeepOpenForItems(_overflowButton.DropDown)
            Controls.Add(_panel)
            Controls.Add(_titleRow)
            Controls.Add(_overflow)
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

        Public ReadOnly Property BackgroundMouseOverStyle As ElementStyle
            Get
                Return _backgroundMouseOverStyle
            End Get
        End Property

        Public ReadOnly Property TitleStyle As ElementStyle
            Get
                Return _titleStyle
            End Get
        End Property

        Public ReadOnly Property TitleStyleMouseOver As ElementStyle
            Get
                Return _titleStyleMouseOver
            End Get
        End Property

        Public Property AutoOverflowEnabled As Boolean = True
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property HorizontalItemAlignment As eHorizontalItemsAlignment = eHorizontalItemsAlignment.Left
        Public Property VerticalItemAlignment As eVerticalItemsAlignment = eVerticalItemsAlignment.Top
        Public Property Images As ImageList
        Public Property ItemSpacing As Integer
        Public Property LicenseKey As String = ""
        Public Property ResizeItemsToFit As Boolean = True
        Public Property ResizeOrderIndex As Integer
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.Office2007

        Public Property DialogLauncherVisible As Boolean
            Get
                Return _launcher.Visible
            End Get
            Set(value As Boolean)
                _launcher.Visible = value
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

        ''' <summary>The height that shows all items and the title.</summary>
        Public Function GetAutoSizeHeight() As Integer
            Dim itemsHeight = 0
            For Each c As Control In _panel.Controls
                If c.Visible Then itemsHeight = Math.Max(itemsHeight, c.Bottom + c.Margin.Bottom)
            Next
            If itemsHeight = 0 Then itemsHeight = _panel.GetPreferredSize(New Size(Width, 0)).Height
            Return itemsHeight + _titleRow.Height + Padding.Vertical
        End Function

        ''' <summary>Lays the items out again (after items were shown, hidden or changed).</summary>
        Public Sub RecalcLayout()
            For Each it In _items
                it.Refresh()
            Next
            _panel.Rebuild()
            PerformLayout()
        End Sub

        ''' <summary>Docked Left or Right: the width its items (in one row, or in columns of its height) and its title need, at least the width it was given;
        ''' collapsed, the width of its button.</summary>
        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            If Dock <> DockStyle.Left AndAlso Dock <> DockStyle.Right Then Return Size
            Return New Size(If(_collapsed, CollapsedWidth(), ExpandedWidth(proposedSize.Height)), Height)
        End Function

        Friend Function CollapsedWidth() As Integer
            Return _overflowButton.GetPreferredSize(Size.Empty).Width + _overflowButton.Margin.Horizontal + _overflow.Padding.Horizontal + Padding.Horizontal
        End Function

        Friend Function ExpandedWidth(proposedHeight As Integer) As Integer
            Dim h = If(proposedHeight > 0, proposedHeight, Height) - _titleRow.Height - Padding.Vertical
            Dim w = Math.Max(_givenWidth - Padding.Horizontal, Math.Max(_panel.GetPreferredSize(New Size(0, h)).Width, _title.PreferredWidth))
            ' A gallery wraps its items at the width it gets: widen until they are no taller than the bar (or than in one row).
            Dim rowHeight = Math.Max(h, _panel.GetPreferredSize(New Size(Integer.MaxValue, h)).Height)
            Do While _orientation = eOrientation.Horizontal AndAlso h > 0 AndAlso _panel.GetPreferredSize(New Size(w, h)).Height > rowHeight
                w += 8
            Loop
            Return w + Padding.Horizontal
        End Function

        ''' <summary>With AutoOverflowEnabled, a bar that does not fit on its panel collapses into one button with its title,
        ''' whose click drops its items down (as menu entries).</summary>
        Friend Property Collapsed As Boolean
            Get
                Return _collapsed
            End Get
            Set(value As Boolean)
                If value = _collapsed Then Return
                _collapsed = value
                _overflow.Visible = value
                _panel.Visible = Not value
                _titleRow.Visible = Not value
                If value Then FillOverflow() : Return
                ' The drop-down hosted some items' views (text boxes ...): the bar takes them back.
                _overflowButton.DropDownItems.Clear()
                TakeBackViews(_items, _panel)
            End Set
        End Property

        Private Sub FillOverflow()
            _overflowButton.DropDownItems.Clear()
            ItemMenus.Fill(_overflowButton.DropDownItems, _items)
            For Each entry As ToolStripItem In _overflowButton.DropDownItems
                ' Mono places a lent view before it moves it into the drop-down: left on its panel, that panel would put it back in its old place.
                ' Once the drop-down has been laid out, Mono puts the view into it as its entry is added: there it stays.
                If TypeOf TryCast(entry, ToolStripControlHost)?.Control.Parent Is ItemLayoutPanel Then DirectCast(entry, ToolStripControlHost).Control.Parent = Nothing
                ' A button with sub-items does what it does in the bar: a click runs it, its sub-items stay in its sub-menu.
                Dim b = TryCast(entry.Tag, ButtonItem)
                If b Is Nothing OrElse b.SubItems.Count = 0 Then Continue For
                AddHandler entry.Click, Sub(s, e)
                                            _overflowButton.HideDropDown()
                                            b.DoClick()
                                        End Sub
            Next
        End Sub

        Private Shared Sub TakeBackViews(items As SubItemsCollection, panel As ItemLayoutPanel)
            If items.Any(Function(it) it.View().Parent IsNot panel) Then panel.Rebuild()
            For Each c In items.OfType(Of ItemContainer)()
                TakeBackViews(c.SubItems, DirectCast(c.View(), ItemLayoutPanel))
            Next
        End Sub

        ''' <summary>Has the panel dock its bars again when this bar's items or title need another width.</summary>
        Private Sub FitWidth()
            If Parent IsNot Nothing AndAlso PreferredSize.Width <> Width Then Parent.PerformLayout()
        End Sub

        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            If (specified And BoundsSpecified.Width) <> 0 Then _givenWidth = width
            MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            _overflow.Font = Font
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            _title.Text = BaseItem.StripHtml(Text)
            _overflowButton.Text = _title.Text
            FitWidth()
        End Sub
    End Class

    ''' <summary>Holds RibbonBars on a user control until MergeRibbonBars moves them onto a tab of a ribbon.</summary>
    Public Class RibbonBarMergeContainer
        Inherits RibbonPanel

        Private _mergedInto As RibbonPanel

        ''' <summary>Name of the RibbonTabItem whose panel receives the bars.</summary>
        Public Property MergeIntoRibbonTabItemName As String = ""

        ''' <summary>True after MergeRibbonBars.</summary>
        Public ReadOnly Property IsMerged As Boolean
            Get
                Return _mergedInto IsNot Nothing
            End Get
        End Property

        ''' <summary>Moves this container's RibbonBars onto the panel of the ribbon's tab named MergeIntoRibbonTabItemName,
        ''' after the bars already there.</summary>
        Public Sub MergeRibbonBars(ribbon As RibbonControl)
            If ribbon Is Nothing OrElse IsMerged Then Return
            Dim tab As RibbonTabItem = Nothing
            For Each it In ribbon.Items
                Dim t = TryCast(it, RibbonTabItem)
                If t IsNot Nothing AndAlso String.Equals(t.Name, MergeIntoRibbonTabItemName, StringComparison.OrdinalIgnoreCase) Then tab = t : Exit For
            Next
            If tab Is Nothing OrElse tab.Panel Is Nothing Then Return
            Dim target = tab.Panel
            Dim bars = Controls.Cast(Of Control)().ToList()
            target.SuspendLayout()
            ' Last first, each to the front: keeps their order and puts them after (to the right of) the bars already there.
            For i = bars.Count - 1 To 0 Step -1
                Dim bar = bars(i)
                target.Controls.Add(bar)
                bar.BringToFront()
            Next
            target.ResumeLayout(True)
            _mergedInto = target
        End Sub
    End Class

    ''' <summary>The round application button of an Office 2007 ribbon; its sub-items are the application menu.</summary>
    Public Class Office2007StartButton
        Inherits ButtonItem

        Public Sub New()
            AutoExpandOnClick = True
        End Sub

        Public Property CanCustomize As Boolean = True
        Public Property ShowSubItems As Boolean = True
    End Class

    ''' <summary>Ribbon colour-scheme helpers. The stand-in draws no colour schemes, so a change is accepted and not drawn.</summary>
    Public NotInheritable Class RibbonPredefinedColorSchemes
        Private Sub New()
        End Sub

        Public Shared Sub ChangeOffice2007ColorTable(owner As Control, scheme As Rendering.eOffice2007ColorScheme, baseColor As Color)
        End Sub
    End Class

End Namespace
