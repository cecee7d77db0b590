' Stand-in for DevComponents DotNetBar (item containers: ItemContainer, GalleryContainer, GalleryGroup).
' Own code written from the callers. A container shows its sub-items in a row or column of WinForms controls;
' in a drop-down menu its sub-items appear in its place.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>Lays out its sub-items in a row (Horizontal) or a column (Vertical).</summary>
    Public Class ItemContainer
        Inherits BaseItem

        Private _orientation As eOrientation = eOrientation.Horizontal
        Private ReadOnly _titleStyle As New ElementStyle()

        Public Property HorizontalItemAlignment As eHorizontalItemsAlignment = eHorizontalItemsAlignment.Left
        Public Property VerticalItemAlignment As eVerticalItemsAlignment = eVerticalItemsAlignment.Top
        Public Property ItemSpacing As Integer
        Public Property MinimumSize As Size = Size.Empty

        Public ReadOnly Property TitleStyle As ElementStyle
            Get
                Return _titleStyle
            End Get
        End Property

        Public Property LayoutOrientation As eOrientation
            Get
                Return _orientation
            End Get
            Set(value As eOrientation)
                _orientation = value
                If HasView Then DirectCast(View(), ItemLayoutPanel).SetOrientation(value)
            End Set
        End Property

        Protected Overrides Function CreateView() As Control
            Dim p As New ItemLayoutPanel()
            p.SetOrientation(_orientation)
            p.Bind(SubItems)
            Return p
        End Function

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            If HasView AndAlso Not MinimumSize.IsEmpty Then View().MinimumSize = MinimumSize
        End Sub

        Protected Overrides Sub ApplyText(v As Control)
        End Sub

        Friend Overrides Sub AddMenuEntries(target As ToolStripItemCollection)
            If BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
            ItemMenus.Fill(target, SubItems)
        End Sub
    End Class

    ''' <summary>A gallery of items (buttons), shown as a wrapping panel; with EnableGalleryPopup, at a fixed size with a drop-down of all its items.</summary>
    Public Class GalleryContainer
        Inherits ItemContainer

        Public Property EnableGalleryPopup As Boolean = True
        Public Property StretchGallery As Boolean

        Protected Overrides Function CreateView() As Control
            Dim p As New GalleryPanel(Me)
            p.SetOrientation(LayoutOrientation)
            p.Bind(SubItems)
            Return p
        End Function
    End Class

    ''' <summary>A gallery's view. With EnableGalleryPopup it is as wide as a gallery in a bar and as high as its MinimumSize, shows the rows
    ''' of items that fit, and at its right end a button that drops down all its items; without, it shows all items, wrapping at its width.</summary>
    <ToolboxItem(False)>
    Friend Class GalleryPanel
        Inherits ItemLayoutPanel

        Private Const PopupGalleryWidth As Integer = 170 ' a gallery's width in a bar, its button included
        Private ReadOnly _gallery As GalleryContainer
        Private ReadOnly _popupButton As New Button() With {.Text = ChrW(&H25BE), .Width = 16, .FlatStyle = FlatStyle.Flat}
        Private ReadOnly _popup As New ContextMenuStrip()

        Public Sub New(gallery As GalleryContainer)
            _gallery = gallery
            WrapContents = True
            AddHandler _popupButton.Click, Sub(s, e)
                                               _popup.Items.Clear()
                                               ItemMenus.Fill(_popup.Items, _gallery.SubItems)
                                               _popup.Show(_popupButton, New Point(0, _popupButton.Height))
                                           End Sub
            AddHandler _popupButton.Disposed, Sub(s, e) _popup.Dispose()
        End Sub

        ''' <summary>The designer may set EnableGalleryPopup after the panel is made; the base constructor lays out before the fields are set.</summary>
        Private ReadOnly Property HasPopup As Boolean
            Get
                Return _gallery IsNot Nothing AndAlso _gallery.EnableGalleryPopup
            End Get
        End Property

        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            If Not HasPopup Then Return MyBase.GetPreferredSize(proposedSize)
            Return New Size(PopupGalleryWidth, _gallery.MinimumSize.Height)
        End Function

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            If _gallery Is Nothing Then MyBase.OnLayout(levent) : Return
            Padding = New Padding(0, 0, If(HasPopup, _popupButton.Width, 0), 0)
            _popupButton.Visible = False ' the items flow as if it were not there
            MyBase.OnLayout(levent)
            If Not HasPopup Then Controls.Remove(_popupButton) : Return
            If Not Controls.Contains(_popupButton) Then Controls.Add(_popupButton) ' Rebuild clears the panel
            _popupButton.SetBounds(ClientSize.Width - _popupButton.Width, 0, _popupButton.Width, ClientSize.Height)
            _popupButton.Visible = True
            _popupButton.BringToFront() ' over an item wider than the gallery
        End Sub
    End Class

    ''' <summary>A named group of a gallery's items (kept).</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class GalleryGroup
        Inherits Component

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property DisplayOrder As Integer
    End Class

End Namespace
