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

    ''' <summary>A gallery of items (buttons), shown as a wrapping panel.</summary>
    Public Class GalleryContainer
        Inherits ItemContainer

        Public Property EnableGalleryPopup As Boolean = True
        Public Property StretchGallery As Boolean

        Protected Overrides Function CreateView() As Control
            Dim p = DirectCast(MyBase.CreateView(), ItemLayoutPanel)
            p.WrapContents = True
            Return p
        End Function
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
