' Stand-in for DevComponents DotNetBar: docking (DockSite, DotNetBarManager, DockContainerItem, PanelDockContainer,
' the document containers and two event argument types). Own code written from the program's callers.
' A DockSite lays its bars out as its DocumentDockContainer describes; undocking and floating are not offered.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>A docking area; lays out its bars side by side or one above the other.</summary>
    Public Class DockSite
        Inherits Control

        Private m_Document As DocumentDockContainer

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property DocumentDockContainer As DocumentDockContainer
            Get
                Return m_Document
            End Get
            Set(value As DocumentDockContainer)
                m_Document = value
                PerformLayout()
            End Set
        End Property

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If m_Document IsNot Nothing Then m_Document.Arrange(Me.DisplayRectangle)
        End Sub
    End Class

    ''' <summary>Base of the parts of a document dock layout.</summary>
    Public MustInherit Class DocumentBaseContainer
        ''' <summary>The size asked for; the layout shares the space in proportion to it.</summary>
        Friend MustOverride ReadOnly Property RequestedSize As Size
        Friend MustOverride Sub Arrange(bounds As Rectangle)
    End Class

    ''' <summary>One bar of a document dock layout with the size it asks for.</summary>
    Public Class DocumentBarContainer
        Inherits DocumentBaseContainer

        Private ReadOnly m_Bar As Bar
        Private ReadOnly m_Size As Size

        Public Sub New(bar As Bar, width As Integer, height As Integer)
            m_Bar = bar
            m_Size = New Size(width, height)
        End Sub

        Friend Overrides ReadOnly Property RequestedSize As Size
            Get
                Return m_Size
            End Get
        End Property

        Friend Overrides Sub Arrange(bounds As Rectangle)
            If m_Bar IsNot Nothing Then
                m_Bar.Dock = DockStyle.None
                m_Bar.Bounds = bounds
            End If
        End Sub
    End Class

    ''' <summary>A row (Horizontal) or column (Vertical) of document containers.</summary>
    Public Class DocumentDockContainer
        Inherits DocumentBaseContainer

        Private ReadOnly m_Documents As New List(Of DocumentBaseContainer)
        Private ReadOnly m_Orientation As eOrientation = eOrientation.Horizontal

        Public Sub New()
        End Sub

        Public Sub New(documents As DocumentBaseContainer(), orientation As eOrientation)
            If documents IsNot Nothing Then m_Documents.AddRange(documents)
            m_Orientation = orientation
        End Sub

        Friend Overrides ReadOnly Property RequestedSize As Size
            Get
                Dim w As Integer, h As Integer
                For Each d In m_Documents
                    Dim s = d.RequestedSize
                    If m_Orientation = eOrientation.Horizontal Then
                        w += s.Width : h = Math.Max(h, s.Height)
                    Else
                        h += s.Height : w = Math.Max(w, s.Width)
                    End If
                Next
                Return New Size(w, h)
            End Get
        End Property

        ''' <summary>Shares the bounds among the parts in proportion to the sizes they ask for.</summary>
        Friend Overrides Sub Arrange(bounds As Rectangle)
            If m_Documents.Count = 0 Then Return
            Dim horizontal = (m_Orientation = eOrientation.Horizontal)
            Dim total As Integer = 0
            For Each d In m_Documents
                total += Math.Max(1, If(horizontal, d.RequestedSize.Width, d.RequestedSize.Height))
            Next
            Dim available = If(horizontal, bounds.Width, bounds.Height)
            Dim pos = If(horizontal, bounds.Left, bounds.Top)
            For i As Integer = 0 To m_Documents.Count - 1
                Dim d = m_Documents(i)
                Dim part As Integer
                If i = m_Documents.Count - 1 Then
                    part = If(horizontal, bounds.Right, bounds.Bottom) - pos
                Else
                    part = CInt(CLng(available) * Math.Max(1, If(horizontal, d.RequestedSize.Width, d.RequestedSize.Height)) \ total)
                End If
                If horizontal Then
                    d.Arrange(New Rectangle(pos, bounds.Top, part, bounds.Height))
                Else
                    d.Arrange(New Rectangle(bounds.Left, pos, bounds.Width, part))
                End If
                pos += part
            Next
        End Sub
    End Class

    ''' <summary>An item of a dock bar that stands for one docked panel (Control).</summary>
    Public Class DockContainerItem
        Inherits BaseItem

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>The panel shown when this item is the bar's selected dock tab.</summary>
        Public Property Control As Control
    End Class

    ''' <summary>The panel docked inside a DockContainerItem.</summary>
    Public Class PanelDockContainer
        Inherits Panel

        Private ReadOnly m_Style As New ItemStyle()
        Private ReadOnly m_ColorScheme As New ColorScheme()

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2007

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Style As ItemStyle
            Get
                Return m_Style
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ColorScheme As ColorScheme
            Get
                Return m_ColorScheme
            End Get
        End Property
    End Class

    ''' <summary>Holds the dock sites of a form or user control and the settings the designer gives it.</summary>
    Public Class DotNetBarManager
        Inherits Component

        Private ReadOnly m_Shortcuts As New List(Of eShortcut)

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>Shortcut keys that the manager passes on to the focused control.</summary>
        Public ReadOnly Property AutoDispatchShortcuts As List(Of eShortcut)
            Get
                Return m_Shortcuts
            End Get
        End Property

        Public Property DefinitionName As String = ""
        Public Property LayoutDefinition As String = ""
        Public Property EnableFullSizeDock As Boolean = True
        Public Property LicenseKey As String = ""
        Public Property ParentForm As Form
        Public Property ParentUserControl As Control
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.Office2007
        Public Property TopDockSite As DockSite
        Public Property BottomDockSite As DockSite
        Public Property LeftDockSite As DockSite
        Public Property RightDockSite As DockSite
        Public Property FillDockSite As DockSite
        Public Property ToolbarTopDockSite As DockSite
        Public Property ToolbarBottomDockSite As DockSite
        Public Property ToolbarLeftDockSite As DockSite
        Public Property ToolbarRightDockSite As DockSite
    End Class

    Public Class DockTabChangeEventArgs
        Inherits EventArgs
    End Class

    Public Class EndUserCustomizeEventArgs
        Inherits EventArgs
    End Class

End Namespace
