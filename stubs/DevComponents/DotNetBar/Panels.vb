' Stand-in for DevComponents DotNetBar: panels (PanelEx, ExpandablePanel, ExpandedChangeEventArgs, ExpandableSplitter).
' Own code written from the program's callers. PanelEx shows its Text; ExpandablePanel has a title bar that collapses
' and expands it. Styles, colour schemes and colours are kept, not drawn.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>A panel that shows its Text, aligned as Style says.</summary>
    Public Class PanelEx
        Inherits Panel

        Private ReadOnly m_Style As New ItemStyle()
        Private ReadOnly m_ColorScheme As New ColorScheme()

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2007

        Public ReadOnly Property Style As ItemStyle
            Get
                Return m_Style
            End Get
        End Property

        Public ReadOnly Property ColorScheme As ColorScheme
            Get
                Return m_ColorScheme
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If String.IsNullOrEmpty(Text) Then Return
            Dim r = ClientRectangle
            r = New Rectangle(r.Left + Padding.Left + m_Style.MarginLeft, r.Top + Padding.Top + m_Style.MarginTop,
                              r.Width - Padding.Horizontal - m_Style.MarginLeft - m_Style.MarginRight,
                              r.Height - Padding.Vertical - m_Style.MarginTop - m_Style.MarginBottom)
            Dim fore = If(m_Style.ForeColor.Color.IsEmpty, ForeColor, m_Style.ForeColor.Color)
            Using sf As New StringFormat()
                sf.Alignment = m_Style.Alignment
                sf.LineAlignment = m_Style.LineAlignment
                sf.Trimming = m_Style.TextTrimming
                If Not m_Style.WordWrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                Using b As New SolidBrush(fore)
                    e.Graphics.DrawString(BaseItem.StripHtml(Text), If(m_Style.Font, Font), b, r, sf)
                End Using
            End Using
        End Sub
    End Class

    Public Class ExpandedChangeEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>A panel with a title bar; clicking the title's button (or the title, with ExpandOnTitleClick) collapses it to the title.</summary>
    Public Class ExpandablePanel
        Inherits Panel

        Private ReadOnly m_Style As New ItemStyle()
        Private ReadOnly m_TitleStyle As New ItemStyle()
        Private ReadOnly m_ColorScheme As New ColorScheme()
        Private m_TitleText As String = ""
        Private m_TitleHeight As Integer = 26
        Private m_Expanded As Boolean = True
        Private m_ExpandedSize As Integer = -1
        Private m_ExpandButtonVisible As Boolean = True
        Private m_CollapseDirection As eCollapseDirection = eCollapseDirection.BottomToTop
        Private ReadOnly m_Title As TitleBar

        Public Event ExpandedChanged(sender As Object, e As ExpandedChangeEventArgs)

        Public Sub New()
            MyBase.New()
            m_Title = New TitleBar(Me)
            Controls.Add(m_Title)
        End Sub

        ''' <summary>
        ''' The title is a child docked at the top, not a band cut off the DisplayRectangle: Mono centres Anchor None
        ''' children as if the DisplayRectangle began at 0 but measures their gap from its bottom, so a title band
        ''' moved them up by half its height each time the panel was shown again.
        ''' </summary>
        Private Class TitleBar
            Inherits Control

            Private ReadOnly m_Owner As ExpandablePanel

            Public Sub New(owner As ExpandablePanel)
                m_Owner = owner
                SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
                SetStyle(ControlStyles.Selectable, False)
                Dock = DockStyle.Top
            End Sub

            ''' <summary>Spans the panel's top, over its Padding, and stays TitleHeight high (the form's scaling does not grow it).</summary>
            Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
                MyBase.SetBoundsCore(0, 0, m_Owner.ClientSize.Width, m_Owner.m_TitleHeight, specified)
            End Sub

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                m_Owner.PaintTitle(e.Graphics)
            End Sub

            Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
                MyBase.OnMouseClick(e)
                m_Owner.TitleClick(e)
            End Sub
        End Class

        ''' <summary>
        ''' Keeps the title last among the children, so that it docks first, at the very top. A panel collapsed to its height
        ''' is all title: there the title is first (ApplyCollapsedSize), drawn over the children that anchoring moves onto it;
        ''' collapsed to its width, the panel keeps its docked children below the title.
        ''' </summary>
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot m_Title AndAlso (m_Expanded OrElse CollapsesWidth) Then m_Title.SendToBack()
        End Sub

        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2007
        Public Property ExpandOnTitleClick As Boolean

        Public ReadOnly Property Style As ItemStyle
            Get
                Return m_Style
            End Get
        End Property

        Public ReadOnly Property TitleStyle As ItemStyle
            Get
                Return m_TitleStyle
            End Get
        End Property

        Public ReadOnly Property ColorScheme As ColorScheme
            Get
                Return m_ColorScheme
            End Get
        End Property

        Public Property TitleText As String
            Get
                Return m_TitleText
            End Get
            Set(value As String)
                m_TitleText = If(value, "")
                m_Title.Invalidate()
            End Set
        End Property

        Public Property TitleHeight As Integer
            Get
                Return m_TitleHeight
            End Get
            Set(value As Integer)
                m_TitleHeight = Math.Max(0, value)
                m_Title.Height = m_TitleHeight
                If Not m_Expanded Then ApplyCollapsedSize()
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public Property ExpandButtonVisible As Boolean
            Get
                Return m_ExpandButtonVisible
            End Get
            Set(value As Boolean)
                m_ExpandButtonVisible = value
                m_Title.Invalidate()
            End Set
        End Property

        Public Property CollapseDirection As eCollapseDirection
            Get
                Return m_CollapseDirection
            End Get
            Set(value As eCollapseDirection)
                m_CollapseDirection = value
                If Not m_Expanded Then ApplyCollapsedSize()
            End Set
        End Property

        Private ReadOnly Property CollapsesWidth As Boolean
            Get
                Return m_CollapseDirection = eCollapseDirection.LeftToRight OrElse m_CollapseDirection = eCollapseDirection.RightToLeft
            End Get
        End Property

        ''' <summary>True shows the whole panel; False shrinks it to its title.</summary>
        Public Property Expanded As Boolean
            Get
                Return m_Expanded
            End Get
            Set(value As Boolean)
                If value = m_Expanded Then Return
                If Not value Then m_ExpandedSize = If(CollapsesWidth, Width, Height)
                m_Expanded = value
                If value Then
                    m_Title.SendToBack()
                    If m_ExpandedSize >= 0 Then
                        If CollapsesWidth Then Width = m_ExpandedSize Else Height = m_ExpandedSize
                    End If
                Else
                    ApplyCollapsedSize()
                End If
                m_Title.Invalidate()
                RaiseEvent ExpandedChanged(Me, New ExpandedChangeEventArgs())
            End Set
        End Property

        Private Sub ApplyCollapsedSize()
            If CollapsesWidth Then Width = m_TitleHeight Else m_Title.BringToFront() : Height = m_TitleHeight
        End Sub

        ''' <summary>While collapsed, a size asked for is kept for the next expand and the panel stays at its title's size.</summary>
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            If Not m_Expanded Then
                If CollapsesWidth Then
                    If (specified And BoundsSpecified.Width) <> 0 AndAlso width <> m_TitleHeight Then m_ExpandedSize = width
                    width = m_TitleHeight
                Else
                    If (specified And BoundsSpecified.Height) <> 0 AndAlso height <> m_TitleHeight Then m_ExpandedSize = height
                    height = m_TitleHeight
                End If
            End If
            MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub

        Private ReadOnly Property TitleRect As Rectangle
            Get
                Return New Rectangle(0, 0, ClientSize.Width, m_TitleHeight)
            End Get
        End Property

        Private ReadOnly Property ButtonRect As Rectangle
            Get
                Return New Rectangle(ClientSize.Width - m_TitleHeight, 0, m_TitleHeight, m_TitleHeight)
            End Get
        End Property

        Private Sub PaintTitle(g As Graphics)
            Dim t = TitleRect
            If t.Height <= 0 Then Return
            Dim back = If(m_TitleStyle.BackColor1.Color.IsEmpty, SystemColors.ControlLight, m_TitleStyle.BackColor1.Color)
            Using b As New SolidBrush(back)
                g.FillRectangle(b, t)
            End Using
            Dim fore = If(m_TitleStyle.ForeColor.Color.IsEmpty, SystemColors.ControlText, m_TitleStyle.ForeColor.Color)
            Dim textRect = New Rectangle(t.Left + 4 + m_TitleStyle.MarginLeft, t.Top, t.Width - 8 - If(m_ExpandButtonVisible, m_TitleHeight, 0), t.Height)
            TextRenderer.DrawText(g, BaseItem.StripHtml(m_TitleText), If(m_TitleStyle.Font, Font), textRect, fore,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
            If m_ExpandButtonVisible Then
                TextRenderer.DrawText(g, If(m_Expanded, "▲", "▼"), Font, ButtonRect, fore,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter)
            End If
        End Sub

        Private Sub TitleClick(e As MouseEventArgs)
            If e.Button <> MouseButtons.Left OrElse Not TitleRect.Contains(e.Location) Then Return
            If ExpandOnTitleClick OrElse (m_ExpandButtonVisible AndAlso ButtonRect.Contains(e.Location)) Then Expanded = Not m_Expanded
        End Sub
    End Class

    ''' <summary>A WinForms splitter with DotNetBar's colour settings (kept, not drawn).</summary>
    Public Class ExpandableSplitter
        Inherits Splitter

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property Style As eSplitterStyle
        Public Property Expandable As Boolean = True
        Public Property ExpandActionClick As Boolean = True
        Public Property Expanded As Boolean = True

        Public Property BackColor2 As Color = Color.Empty
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property ExpandFillColor As Color = Color.Empty
        Public Property ExpandFillColorSchemePart As eColorSchemePart
        Public Property ExpandLineColor As Color = Color.Empty
        Public Property ExpandLineColorSchemePart As eColorSchemePart
        Public Property GripDarkColor As Color = Color.Empty
        Public Property GripDarkColorSchemePart As eColorSchemePart
        Public Property GripLightColor As Color = Color.Empty
        Public Property GripLightColorSchemePart As eColorSchemePart
        Public Property HotBackColor As Color = Color.Empty
        Public Property HotBackColorSchemePart As eColorSchemePart
        Public Property HotBackColor2 As Color = Color.Empty
        Public Property HotBackColor2SchemePart As eColorSchemePart
        Public Property HotExpandFillColor As Color = Color.Empty
        Public Property HotExpandFillColorSchemePart As eColorSchemePart
        Public Property HotExpandLineColor As Color = Color.Empty
        Public Property HotExpandLineColorSchemePart As eColorSchemePart
        Public Property HotGripDarkColor As Color = Color.Empty
        Public Property HotGripDarkColorSchemePart As eColorSchemePart
        Public Property HotGripLightColor As Color = Color.Empty
        Public Property HotGripLightColorSchemePart As eColorSchemePart
    End Class

End Namespace
