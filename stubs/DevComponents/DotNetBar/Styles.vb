' Stand-in for DevComponents DotNetBar (style objects: ElementStyle, ItemStyle, ColorEx, ColorScheme).
' Own code written from the callers. The values are kept; the stand-in does not draw with them.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>Look of an element (back colour, borders, padding, text); kept, not drawn.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class ElementStyle
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(backColor As Color)
            Me.BackColor = backColor
        End Sub

        Public Property Name As String = ""
        Public Property [Class] As String = ""
        Public Property Description As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackColorSchemePart As eColorSchemePart = eColorSchemePart.None
        Public Property BackColor2SchemePart As eColorSchemePart = eColorSchemePart.None
        Public Property BackColorGradientAngle As Integer
        Public Property BackgroundImage As Image
        Public Property BackgroundImagePosition As eStyleBackgroundImage = eStyleBackgroundImage.Stretch
        Public Property BorderTop As eStyleBorderType = eStyleBorderType.None
        Public Property BorderBottom As eStyleBorderType = eStyleBorderType.None
        Public Property BorderLeft As eStyleBorderType = eStyleBorderType.None
        Public Property BorderRight As eStyleBorderType = eStyleBorderType.None
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderColor2 As Color = Color.Empty
        Public Property BorderTopColor As Color = Color.Empty
        Public Property BorderBottomColor As Color = Color.Empty
        Public Property BorderColorSchemePart As eColorSchemePart = eColorSchemePart.None
        Public Property BorderTopColorSchemePart As eColorSchemePart = eColorSchemePart.None
        Public Property CornerType As eCornerType = eCornerType.Inherit
        Public Property CornerDiameter As Integer = 4
        Public Property Font As Font
        Public Property MarginTop As Integer
        Public Property MarginBottom As Integer
        Public Property MarginLeft As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property TextAlignment As eStyleTextAlignment = eStyleTextAlignment.Near
        Public Property TextLineAlignment As eStyleTextAlignment = eStyleTextAlignment.Center
        Public Property TextColor As Color = Color.Empty
        Public Property TextColorSchemePart As eColorSchemePart = eColorSchemePart.None
        Public Property TextShadowColor As Color = Color.Empty
        Public Property TextShadowOffset As Point = Point.Empty
        Public Property WordWrap As Boolean
    End Class

    ''' <summary>A colour that is either given directly or taken from a part of the colour scheme.</summary>
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart = eColorSchemePart.None
    End Class

    ''' <summary>Look of a panel (PanelEx, ExpandablePanel, ...); kept, not drawn.</summary>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property LineAlignment As StringAlignment = StringAlignment.Center
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property BackgroundImage As Image
        Public Property BackgroundImagePosition As eBackgroundImagePosition = eBackgroundImagePosition.Stretch
        Public Property Border As eBorderType = eBorderType.None
        Public Property BorderSide As eBorderSide = eBorderSide.All
        Public Property BorderWidth As Integer = 1
        Public Property CornerDiameter As Integer = 4
        Public Property CornerType As eCornerType = eCornerType.Square
        Public Property Font As Font
        Public Property GradientAngle As Integer
        Public Property MarginTop As Integer
        Public Property MarginBottom As Integer
        Public Property MarginLeft As Integer
        Public Property MarginRight As Integer
        Public Property TextTrimming As StringTrimming = StringTrimming.EllipsisCharacter
        Public Property WordWrap As Boolean
    End Class

    ''' <summary>Colours of the older (pre-Office 2007) drawing; kept, not drawn.</summary>
    Public Class ColorScheme
        Public Property BarBackground As Color
        Public Property BarBackground2 As Color
        Public Property BarCaptionBackground As Color
        Public Property BarCaptionBackground2 As Color
        Public Property BarCaptionInactiveBackground As Color
        Public Property BarCaptionInactiveBackground2 As Color
        Public Property BarCaptionInactiveText As Color
        Public Property BarDockedBorder As Color
        Public Property BarFloatingBorder As Color
        Public Property BarPopupBorder As Color
        Public Property BarStripeColor As Color
        Public Property CustomizeBackground As Color
        Public Property CustomizeBackground2 As Color
        Public Property DockSiteBackColor As Color
        Public Property DockSiteBackColorGradientAngle As Integer
        Public Property ExplorerBarBackground As Color
        Public Property ExplorerBarBackground2 As Color
        Public Property ItemCheckedBackground As Color
        Public Property ItemDesignTimeBorder As Color
        Public Property ItemExpandedBackground As Color
        Public Property ItemExpandedBackground2 As Color
        Public Property ItemExpandedBorder As Color
        Public Property ItemSeparator As Color
        Public Property ItemSeparatorShade As Color
        Public Property MenuBarBackground As Color
        Public Property MenuBorder As Color
        Public Property MenuSide As Color
        Public Property MenuUnusedSide As Color
        Public Property PanelBackground As Color
        Public Property PanelBackground2 As Color
        Public Property PanelBorder As Color
        Public Property PanelText As Color
    End Class

End Namespace
