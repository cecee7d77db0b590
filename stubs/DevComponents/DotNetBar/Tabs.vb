' Stand-in for DevComponents DotNetBar: the tab controls (TabControl, TabItem, TabControlPanel, TabsCollection,
' SuperTabControl, SuperTabItem, SuperTabControlPanel, SuperTabControlBox, SuperTabControlBoxItem and the event arguments).
' Own code written from the program's callers. Each control draws a plain tab strip on the side that TabAlignment
' names, shows only the selected tab's panel and raises SelectedTabChanged (SuperTabControl); tab styles and colours are kept, not drawn.

Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>Lays out and draws a plain tab strip (shared by TabControl and SuperTabControl).</summary>
    Friend NotInheritable Class PlainTabStrip
        Private Sub New()
        End Sub

        Public Const TabHeight As Integer = 24

        Public Shared Function TabWidth(text As String, image As Image, font As Font) As Integer
            Dim w = TextRenderer.MeasureText(BaseItem.StripHtml(If(text, "")), font).Width + 16
            If image IsNot Nothing Then w += Math.Min(image.Width, 16) + 4
            Return w
        End Function

        Public Shared Function IsVertical(alignment As eTabStripAlignment) As Boolean
            Return alignment = eTabStripAlignment.Left OrElse alignment = eTabStripAlignment.Right
        End Function

        ''' <summary>Height of a horizontal strip, or width of a vertical one.</summary>
        Public Shared Function Thickness(alignment As eTabStripAlignment, widths As IList(Of Integer)) As Integer
            If Not IsVertical(alignment) Then Return TabHeight
            Dim w As Integer = 60
            For Each x In widths
                w = Math.Max(w, x)
            Next
            Return Math.Min(w, 220)
        End Function

        Public Shared Function StripRect(client As Rectangle, alignment As eTabStripAlignment, size As Integer) As Rectangle
            Select Case alignment
                Case eTabStripAlignment.Bottom
                    Return New Rectangle(client.Left, client.Bottom - size, client.Width, size)
                Case eTabStripAlignment.Left
                    Return New Rectangle(client.Left, client.Top, size, client.Height)
                Case eTabStripAlignment.Right
                    Return New Rectangle(client.Right - size, client.Top, size, client.Height)
                Case Else
                    Return New Rectangle(client.Left, client.Top, client.Width, size)
            End Select
        End Function

        Public Shared Function ContentRect(client As Rectangle, alignment As eTabStripAlignment, size As Integer) As Rectangle
            Select Case alignment
                Case eTabStripAlignment.Bottom
                    Return New Rectangle(client.Left, client.Top, client.Width, Math.Max(0, client.Height - size))
                Case eTabStripAlignment.Left
                    Return New Rectangle(client.Left + size, client.Top, Math.Max(0, client.Width - size), client.Height)
                Case eTabStripAlignment.Right
                    Return New Rectangle(client.Left, client.Top, Math.Max(0, client.Width - size), client.Height)
                Case Else
                    Return New Rectangle(client.Left, client.Top + size, client.Width, Math.Max(0, client.Height - size))
            End Select
        End Function

        Public Shared Function TabRects(strip As Rectangle, vertical As Boolean, widths As IList(Of Integer)) As Rectangle()
            Dim r(widths.Count - 1) As Rectangle
            Dim pos = If(vertical, strip.Top, strip.Left)
            For i As Integer = 0 To widths.Count - 1
                If vertical Then
                    r(i) = New Rectangle(strip.Left, pos, strip.Width, TabHeight)
                    pos += TabHeight
                Else
                    r(i) = New Rectangle(pos, strip.Top, widths(i), strip.Height)
                    pos += widths(i)
                End If
            Next
            Return r
        End Function

        Public Shared Sub Paint(g As Graphics, strip As Rectangle, rects As Rectangle(), texts As IList(Of String), images As IList(Of Image),
                                selected As Integer, font As Font, selectedFont As Font, foreColor As Color)
            g.FillRectangle(SystemBrushes.Control, strip)
            For i As Integer = 0 To rects.Length - 1
                Dim r = rects(i)
                Dim isSel = (i = selected)
                g.FillRectangle(If(isSel, SystemBrushes.Window, SystemBrushes.ControlLight), r)
                g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                Dim x = r.Left + 8
                Dim img = images(i)
                If img IsNot Nothing Then
                    Dim s = Math.Min(16, Math.Min(img.Width, img.Height))
                    g.DrawImage(img, x, r.Top + (r.Height - s) \ 2, s, s)
                    x += s + 4
                End If
                Dim f = If(isSel AndAlso selectedFont IsNot Nothing, selectedFont, font)
                TextRenderer.DrawText(g, BaseItem.StripHtml(If(texts(i), "")), f, New Rectangle(x, r.Top, r.Right - x - 4, r.Height), foreColor,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
            Next
        End Sub

        Public Shared Function HitTest(rects As Rectangle(), p As Point) As Integer
            For i As Integer = 0 To rects.Length - 1
                If rects(i).Contains(p) Then Return i
            Next
            Return -1
        End Function
    End Class

    ' ------------------------------------------------------------------ TabControl

    ''' <summary>A tab control whose tabs (TabItem) each show one attached panel.</summary>
    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_Tabs As TabsCollection
        Private m_Selected As TabItem
        Private m_PendingIndex As Integer = -1
        Private m_AutoSelected As Boolean
        Private m_TabAlignment As eTabStripAlignment = eTabStripAlignment.Top
        Private m_TabsVisible As Boolean = True
        Private m_SelectedTabFont As Font

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            m_Tabs = New TabsCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Tabs As TabsCollection
            Get
                Return m_Tabs
            End Get
        End Property

        Public Property CanReorderTabs As Boolean
        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType

        Public Property SelectedTabFont As Font
            Get
                Return m_SelectedTabFont
            End Get
            Set(value As Font)
                m_SelectedTabFont = value
                Invalidate()
            End Set
        End Property

        Public Property TabAlignment As eTabStripAlignment
            Get
                Return m_TabAlignment
            End Get
            Set(value As eTabStripAlignment)
                m_TabAlignment = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public Property TabsVisible As Boolean
            Get
                Return m_TabsVisible
            End Get
            Set(value As Boolean)
                m_TabsVisible = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public Property SelectedTab As TabItem
            Get
                Return m_Selected
            End Get
            Set(value As TabItem)
                SelectTab(value)
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                If m_Selected Is Nothing Then Return m_PendingIndex
                Return m_Tabs.IndexOf(m_Selected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < m_Tabs.Count Then
                    SelectTab(m_Tabs(value))
                Else
                    m_PendingIndex = value
                End If
            End Set
        End Property

        Private Sub SelectTab(tab As TabItem)
            m_AutoSelected = False
            m_PendingIndex = -1
            If tab Is m_Selected Then ApplySelection() : Return
            m_Selected = tab
            ApplySelection()
            Invalidate()
        End Sub

        ''' <summary>Shows the selected tab's panel and hides the others.</summary>
        Private Sub ApplySelection()
            ' A SelectedTabIndex given before its tab was added wins over the first tab picked meanwhile.
            If m_Selected Is Nothing OrElse m_AutoSelected Then
                If m_PendingIndex >= 0 AndAlso m_PendingIndex < m_Tabs.Count Then
                    m_Selected = m_Tabs(m_PendingIndex)
                    m_AutoSelected = False
                    m_PendingIndex = -1
                ElseIf m_Selected Is Nothing Then
                    m_Selected = m_Tabs.FirstOrDefault(Function(t) t.Visible)
                    m_AutoSelected = m_Selected IsNot Nothing
                End If
            End If
            Dim focusHidden = m_Tabs.Any(Function(t) t IsNot m_Selected AndAlso t.AttachedControl IsNot Nothing AndAlso t.AttachedControl.ContainsFocus)
            For Each t In m_Tabs
                If t.AttachedControl IsNot Nothing Then t.AttachedControl.Visible = (t Is m_Selected)
            Next
            If m_Selected IsNot Nothing AndAlso m_Selected.AttachedControl IsNot Nothing Then m_Selected.AttachedControl.BringToFront()
            ' As WinForms does on Windows, the focus leaves a hidden page: for the shown page's first control, else this control.
            If focusHidden AndAlso Not (m_Selected?.AttachedControl IsNot Nothing AndAlso m_Selected.AttachedControl.SelectNextControl(Nothing, True, True, True, False)) Then Focus()
        End Sub

        Friend Sub OnTabsChanged()
            If m_Selected IsNot Nothing AndAlso Not m_Tabs.Contains(m_Selected) Then m_Selected = Nothing
            ApplySelection()
            PerformLayout()
            Invalidate()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ApplySelection()
        End Sub

        Private Function ShownTabs() As List(Of TabItem)
            Return m_Tabs.Where(Function(t) t.Visible).ToList()
        End Function

        Private Function StripSize(shown As List(Of TabItem)) As Integer
            Return PlainTabStrip.Thickness(m_TabAlignment, shown.Select(Function(t) PlainTabStrip.TabWidth(t.Text, t.Image, Font)).ToList())
        End Function

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                If Not m_TabsVisible Then Return ClientRectangle
                Return PlainTabStrip.ContentRect(ClientRectangle, m_TabAlignment, StripSize(ShownTabs()))
            End Get
        End Property

        Private Function TabRects(shown As List(Of TabItem)) As Rectangle()
            Dim widths = shown.Select(Function(t) PlainTabStrip.TabWidth(t.Text, t.Image, Font)).ToList()
            Dim strip = PlainTabStrip.StripRect(ClientRectangle, m_TabAlignment, PlainTabStrip.Thickness(m_TabAlignment, widths))
            Return PlainTabStrip.TabRects(strip, PlainTabStrip.IsVertical(m_TabAlignment), widths)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not m_TabsVisible Then Return
            Dim shown = ShownTabs()
            Dim widths = shown.Select(Function(t) PlainTabStrip.TabWidth(t.Text, t.Image, Font)).ToList()
            Dim strip = PlainTabStrip.StripRect(ClientRectangle, m_TabAlignment, PlainTabStrip.Thickness(m_TabAlignment, widths))
            PlainTabStrip.Paint(e.Graphics, strip, PlainTabStrip.TabRects(strip, PlainTabStrip.IsVertical(m_TabAlignment), widths),
                            shown.Select(Function(t) t.Text).ToList(), shown.Select(Function(t) t.Image).ToList(),
                            shown.IndexOf(m_Selected), Font, m_SelectedTabFont, ForeColor)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If Not m_TabsVisible OrElse e.Button <> MouseButtons.Left Then Return
            Dim shown = ShownTabs()
            Dim i = PlainTabStrip.HitTest(TabRects(shown), e.Location)
            If i < 0 Then Return
            SelectTab(shown(i))
            shown(i).PerformClick()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplySelection()
            PerformLayout()
        End Sub
    End Class

    ''' <summary>The tabs of a TabControl.</summary>
    Public Class TabsCollection
        Inherits Collection(Of TabItem)

        Private ReadOnly m_Owner As TabControl

        Friend Sub New(owner As TabControl)
            m_Owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TabItem)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Parent = m_Owner
            m_Owner.OnTabsChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As TabItem)
            MyBase.SetItem(index, item)
            If item IsNot Nothing Then item.Parent = m_Owner
            m_Owner.OnTabsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            m_Owner.OnTabsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            m_Owner.OnTabsChanged()
        End Sub
    End Class

    ''' <summary>One tab of a TabControl; AttachedControl is the panel it shows.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class TabItem
        Inherits Component

        Private m_Text As String = ""
        Private m_Visible As Boolean = True
        Private m_Image As Image

        Public Event Click As EventHandler

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Friend Property Parent As TabControl

        Private m_AttachedControl As Control

        Public Property Name As String = ""

        Public Property AttachedControl As Control
            Get
                Return m_AttachedControl
            End Get
            Set(value As Control)
                m_AttachedControl = value
                Changed()
            End Set
        End Property

        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return m_Image
            End Get
            Set(value As Image)
                m_Image = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                Changed()
            End Set
        End Property

        Private Sub Changed()
            If Parent IsNot Nothing Then Parent.OnTabsChanged()
        End Sub

        Friend Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The panel that a TabItem shows.</summary>
    Public Class TabControlPanel
        Inherits Panel

        Private ReadOnly m_Style As New ItemStyle()

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2007
        Public Property TabItem As TabItem

        Public ReadOnly Property Style As ItemStyle
            Get
                Return m_Style
            End Get
        End Property
    End Class

    ' ------------------------------------------------------------------ SuperTabControl

    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>A tab control whose tabs are items (SuperTabItem); each tab shows its attached panel.</summary>
    Public Class SuperTabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_Tabs As SubItemsCollection
        Private ReadOnly m_ControlBox As New SuperTabControlBox()
        Private m_Selected As SuperTabItem
        Private m_PendingIndex As Integer = -1
        Private m_AutoSelected As Boolean
        Private m_Initializing As Boolean
        Private m_TabAlignment As eTabStripAlignment = eTabStripAlignment.Top
        Private m_TabFont As Font
        Private m_SelectedTabFont As Font

        Public Event SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs)

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            m_Tabs = New SubItemsCollection(Nothing)
            m_Tabs.ContainerControl = Me
            AddHandler m_Tabs.Changed, AddressOf OnTabsChanged
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return m_Tabs
            End Get
        End Property

        Public ReadOnly Property ControlBox As SuperTabControlBox
            Get
                Return m_ControlBox
            End Get
        End Property

        Public Property ReorderTabsEnabled As Boolean
        Public Property TabLayoutType As eSuperTabLayoutType
        Public Property TabStyle As eSuperTabStyle
        Public Property TextAlignment As eItemAlignment

        Public Property TabFont As Font
            Get
                Return If(m_TabFont, Font)
            End Get
            Set(value As Font)
                m_TabFont = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public Property SelectedTabFont As Font
            Get
                Return m_SelectedTabFont
            End Get
            Set(value As Font)
                m_SelectedTabFont = value
                Invalidate()
            End Set
        End Property

        Public Property TabAlignment As eTabStripAlignment
            Get
                Return m_TabAlignment
            End Get
            Set(value As eTabStripAlignment)
                m_TabAlignment = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public Property SelectedTab As SuperTabItem
            Get
                Return m_Selected
            End Get
            Set(value As SuperTabItem)
                SelectTab(value, True)
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                If m_Selected Is Nothing Then Return m_PendingIndex
                Return m_Tabs.IndexOf(m_Selected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < m_Tabs.Count AndAlso TypeOf m_Tabs(value) Is SuperTabItem Then
                    SelectTab(DirectCast(m_Tabs(value), SuperTabItem), Not m_Initializing)
                Else
                    m_PendingIndex = value
                End If
            End Set
        End Property

        Friend Sub SelectTab(tab As SuperTabItem, raise As Boolean)
            m_AutoSelected = False
            m_PendingIndex = -1
            If tab Is m_Selected Then ApplySelection() : Return
            m_Selected = tab
            ApplySelection()
            Invalidate()
            If raise Then OnSelectedTabChanged(New SuperTabStripSelectedTabChangedEventArgs())
        End Sub

        Protected Overridable Sub OnSelectedTabChanged(e As SuperTabStripSelectedTabChangedEventArgs)
            RaiseEvent SelectedTabChanged(Me, e)
        End Sub

        ''' <summary>Shows the selected tab's panel and hides the others.</summary>
        Private Sub ApplySelection()
            Dim items = m_Tabs.OfType(Of SuperTabItem)().ToList()
            ' A SelectedTabIndex given before its tab was added wins over the first tab picked meanwhile.
            If m_Selected Is Nothing OrElse m_AutoSelected Then
                If m_PendingIndex >= 0 AndAlso m_PendingIndex < m_Tabs.Count AndAlso TypeOf m_Tabs(m_PendingIndex) Is SuperTabItem Then
                    m_Selected = DirectCast(m_Tabs(m_PendingIndex), SuperTabItem)
                    m_AutoSelected = False
                    m_PendingIndex = -1
                ElseIf m_Selected Is Nothing Then
                    m_Selected = items.FirstOrDefault(Function(t) t.Visible)
                    m_AutoSelected = m_Selected IsNot Nothing
                End If
            End If
            For Each t In items
                If t.AttachedControl IsNot Nothing Then t.AttachedControl.Visible = (t Is m_Selected)
            Next
            If m_Selected IsNot Nothing AndAlso m_Selected.AttachedControl IsNot Nothing Then m_Selected.AttachedControl.BringToFront()
        End Sub

        Private Sub OnTabsChanged(sender As Object, e As EventArgs)
            TabsChanged()
        End Sub

        Friend Sub TabsChanged()
            If m_Selected IsNot Nothing AndAlso Not m_Tabs.Contains(m_Selected) Then m_Selected = Nothing
            ApplySelection()
            PerformLayout()
            Invalidate()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ApplySelection()
        End Sub

        Private Function ShownTabs() As List(Of SuperTabItem)
            Return m_Tabs.OfType(Of SuperTabItem)().Where(Function(t) t.Visible).ToList()
        End Function

        Private Function Widths(shown As List(Of SuperTabItem)) As List(Of Integer)
            Dim f = TabFont
            Dim sf = If(m_SelectedTabFont, f)
            Return shown.Select(Function(t) Math.Max(PlainTabStrip.TabWidth(t.Text, t.Image, f), PlainTabStrip.TabWidth(t.Text, t.Image, sf))).ToList()
        End Function

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return PlainTabStrip.ContentRect(ClientRectangle, m_TabAlignment, PlainTabStrip.Thickness(m_TabAlignment, Widths(ShownTabs())))
            End Get
        End Property

        Private Function TabRects(shown As List(Of SuperTabItem), ByRef strip As Rectangle) As Rectangle()
            Dim w = Widths(shown)
            strip = PlainTabStrip.StripRect(ClientRectangle, m_TabAlignment, PlainTabStrip.Thickness(m_TabAlignment, w))
            Return PlainTabStrip.TabRects(strip, PlainTabStrip.IsVertical(m_TabAlignment), w)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim shown = ShownTabs()
            Dim strip As Rectangle
            Dim rects = TabRects(shown, strip)
            PlainTabStrip.Paint(e.Graphics, strip, rects, shown.Select(Function(t) t.Text).ToList(), shown.Select(Function(t) t.Image).ToList(),
                            shown.IndexOf(m_Selected), TabFont, m_SelectedTabFont, ForeColor)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim shown = ShownTabs()
            Dim strip As Rectangle
            Dim i = PlainTabStrip.HitTest(TabRects(shown, strip), e.Location)
            If i >= 0 Then shown(i).RaiseClick()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_Initializing = False
            ApplySelection()
            PerformLayout()
        End Sub
    End Class

    ''' <summary>One tab of a SuperTabControl; clicking it (or RaiseClick) selects it.</summary>
    Public Class SuperTabItem
        Inherits BaseItem

        Public Sub New()
            MyBase.New()
        End Sub

        Private m_AttachedControl As Control

        Public Property AttachedControl As Control
            Get
                Return m_AttachedControl
            End Get
            Set(value As Control)
                m_AttachedControl = value
                If OwnerControl IsNot Nothing Then OwnerControl.TabsChanged()
            End Set
        End Property

        Public Property Category As String = ""

        Private ReadOnly Property OwnerControl As SuperTabControl
            Get
                Return TryCast(ContainerControl, SuperTabControl)
            End Get
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If Enabled AndAlso OwnerControl IsNot Nothing Then OwnerControl.SelectTab(Me, True)
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            If OwnerControl IsNot Nothing Then OwnerControl.TabsChanged()
        End Sub
    End Class

    ''' <summary>The panel that a SuperTabItem shows.</summary>
    Public Class SuperTabControlPanel
        Inherits Panel

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2007
        Public Property TabItem As SuperTabItem
    End Class

    ''' <summary>The close and menu boxes of a SuperTabControl (kept, not drawn).</summary>
    Public Class SuperTabControlBox
        Inherits BaseItem

        Private ReadOnly m_CloseBox As New SuperTabControlBoxItem()
        Private ReadOnly m_MenuBox As New SuperTabControlBoxItem()

        Public ReadOnly Property CloseBox As SuperTabControlBoxItem
            Get
                Return m_CloseBox
            End Get
        End Property

        Public ReadOnly Property MenuBox As SuperTabControlBoxItem
            Get
                Return m_MenuBox
            End Get
        End Property
    End Class

    Public Class SuperTabControlBoxItem
        Inherits BaseItem

        Public Property AutoHide As Boolean
    End Class

End Namespace
