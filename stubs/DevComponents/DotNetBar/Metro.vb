' Stand-in for DevComponents DotNetBar: the Metro namespace's tile item and its colour enumeration.
' Own code written from the program's callers: a tile is an item shown as a button of TileSize; clicking it raises Click.

Namespace DevComponents.DotNetBar.Metro

    Public Enum eMetroTileColor
        [Default]
        Orange
    End Enum

    ''' <summary>A tile in an item panel; TileColor is kept, not drawn.</summary>
    Public Class MetroTileItem
        Inherits BaseItem

        Private m_TileSize As Size = New Size(150, 80)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property TileColor As eMetroTileColor

        Public Property TileSize As Size
            Get
                Return m_TileSize
            End Get
            Set(value As Size)
                m_TileSize = value
                UpdateView()
            End Set
        End Property

        Protected Overrides Function CreateView() As Control
            Dim b As New Button() With {.AutoSize = False, .Margin = New Padding(2), .TextImageRelation = TextImageRelation.ImageAboveText}
            AddHandler b.Click, Sub(s, e)
                                    RaiseClick()
                                    CollapseAfterClick()
                                End Sub
            Return b
        End Function

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            If HasView Then View().Size = m_TileSize
        End Sub
    End Class

End Namespace
