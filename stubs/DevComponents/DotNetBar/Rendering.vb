' Stand-in for DevComponents DotNetBar: the Rendering namespace's global renderer and its Office 2007 colour table.
' Own code written from the program's callers, which read a few colours to match their own controls to the ribbon;
' the stand-in draws nothing with them. The colours are plain blue tones chosen for this stand-in.

Namespace DevComponents.DotNetBar.Rendering

    ''' <summary>The renderer that DotNetBar controls share.</summary>
    Public NotInheritable Class GlobalManager
        Private Sub New()
        End Sub

        Private Shared ReadOnly s_Renderer As New Office2007Renderer()

        Public Shared ReadOnly Property Renderer As Office2007Renderer
            Get
                Return s_Renderer
            End Get
        End Property
    End Class

    Public Class Office2007Renderer
        Public Property ColorTable As New Office2007ColorTable()
    End Class

    ''' <summary>A gradient's two colours.</summary>
    Public Class LinearGradientColorTable
        Public Sub New(start As Color, [end] As Color)
            Me.Start = start
            Me.End = [end]
        End Sub

        Public Property Start As Color
        Public Property [End] As Color
    End Class

    Public Class Office2007RibbonColorTable
        Public Property PanelTopBackground As New LinearGradientColorTable(Color.FromArgb(219, 230, 244), Color.FromArgb(201, 217, 237))
    End Class

    Public Class Office2007ItemGroupColorTable
        Public Property TopBackground As New LinearGradientColorTable(Color.FromArgb(221, 232, 247), Color.FromArgb(199, 216, 237))
    End Class

    Public Class Office2007SystemButtonStateColorTable
        Public Property DarkShade As Color = Color.FromArgb(120, 150, 190)
    End Class

    Public Class Office2007SystemButtonColorTable
        Public Property MouseOver As New Office2007SystemButtonStateColorTable()
    End Class

    ''' <summary>The colours of the Office 2007 look, grouped as the program reads them.</summary>
    Public Class Office2007ColorTable
        Public Property InitialColorScheme As eOffice2007ColorScheme = eOffice2007ColorScheme.Blue
        Public Property RibbonControl As New Office2007RibbonColorTable()
        Public Property ItemGroup As New Office2007ItemGroupColorTable()
        Public Property SystemButton As New Office2007SystemButtonColorTable()
    End Class

End Namespace
