' A bar control that shows a label with a percentage, a count or currency amount, and a filled bar
' whose width is the amount's share of the total. Every property setter stores its value and then
' calls Set_Labels_And_Bar, which rebuilds both texts and the bar width from the stored fields.
' Set_Information sets all fields at once and renders only once. Resizing the background panel
' recalculates only the bar width.
Namespace MinoNix
Partial Public Class control_Bar
    Inherits System.Windows.Forms.UserControl

    Public Enum DisplayMode
        Count = 0
        Revenue = 1
    End Enum

#Region " Class-level Declarations "

    Private myAmount As Double = 0
    Private myTotal As Double = 100
    Private myLabel As String = ""
    Private myMode As DisplayMode = DisplayMode.Revenue

#End Region

#Region " Const Declarations "
#End Region

#Region " Constructor "

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Hooks Resize so the bar stays proportional when the background panel changes size. The
        ' label texts do not depend on width, so they are not rebuilt.
        AddHandler PanelBarBackground.Resize, AddressOf PanelBarBackground_SizeChanged_Handler
    End Sub

#End Region

#Region " Variable Properties "

    Public Property Mode() As DisplayMode
        Get
            Return myMode
        End Get
        Set(ByVal Value As DisplayMode)
            myMode = Value
            Set_Labels_And_Bar()
        End Set
    End Property

    ''' <summary>
    ''' Sets/Returns color value of leftmost portion of bar
    ''' </summary>
    ''' <value>Any color</value>
    Public Property BarColor1() As Color
        Get
            Return PanelBar.Style.BackColor1.Color
        End Get
        Set(ByVal Value As Color)
            PanelBar.Style.BackColor1.Color = Value
        End Set
    End Property

    ''' <summary>
    ''' Sets/Returns color value of rightmost portion of bar
    ''' </summary>
    ''' <value>Any color</value>
    Public Property BarColor2() As Color
        Get
            Return PanelBar.Style.BackColor2.Color
        End Get
        Set(ByVal Value As Color)
            PanelBar.Style.BackColor2.Color = Value
        End Set
    End Property

    Public Property Total() As Double
        Get
            Return myTotal
        End Get
        Set(ByVal Value As Double)
            ' A negative total is stored as 0, which makes the percentage 0, so the bar collapses
            ' and the label shows no percentage.
            If Value < 0 Then Value = 0
            myTotal = Value
            Set_Labels_And_Bar()
        End Set
    End Property

    Public Property Amount() As Double
        Get
            Return myAmount
        End Get
        Set(ByVal Value As Double)
            If (Value < 0) Then Value = 0
            myAmount = Value
            Set_Labels_And_Bar()
        End Set
    End Property

    Public Property Label_With_Percent() As String
        Get
            Return myLabel
        End Get
        Set(ByVal Value As String)
            myLabel = Value
            Set_Labels_And_Bar()
        End Set
    End Property

#End Region

#Region " Methods  "

    ''' <summary>
    ''' Writes the fields directly instead of using the property setters, so clamping is repeated
    ''' here and rendering happens once rather than four times.
    ''' </summary>
    Public Sub Set_Information(ByVal LabelText As String, ByVal Total As Double, ByVal Amount As Double, ByVal Is_Revenue As Boolean)
        myLabel = LabelText
        myTotal = Total
        If myTotal < 0 Then myTotal = 0
        myAmount = Amount
        If myAmount < 0 Then myAmount = 0
        If Is_Revenue Then
            myMode = DisplayMode.Revenue
        Else
            myMode = DisplayMode.Count
        End If
        Set_Labels_And_Bar()
    End Sub

    Private Sub Set_Labels_And_Bar()
        ' A zero ratio, when either amount or total is 0, leaves out the parenthesis; amount 25
        ' with total 100 and label "Open" gives "Open (25%)".
        If _Percent_Of_Total() = 0 Then
            Panel_Pipeline.Text = myLabel
        Else
            Panel_Pipeline.Text = myLabel & " (" & FormatPercent(_Percent_Of_Total(), 0) & ")"
        End If
        _Set_Revenue()
        _Set_Bar()
    End Sub

    Private Sub _Set_Revenue()
        ' An amount of 0 clears the text. In Count mode, CInt rounds half to even, so 2.5 shows "2
        ' items".
        If myAmount <= 0 Then Panel_Revenue.Text = "" : Exit Sub
        If myMode = DisplayMode.Count Then
            Panel_Revenue.Text = CInt(myAmount).ToString & " items"
        Else
            Panel_Revenue.Text = FormatCurrency(myAmount, 0)
        End If
    End Sub

    Private Function _Percent_Of_Total() As Double
        Dim temp_Percent_Of_Total As Double = 0
        Try
            ' Division only happens when both values are positive, so a zero total never divides.
            ' The ratio is not capped, so 150 of 100 gives 1.5.
            If myAmount > 0 And myTotal > 0 Then temp_Percent_Of_Total = myAmount / myTotal
        Catch
            temp_Percent_Of_Total = 0
        End Try
        Return temp_Percent_Of_Total
    End Function

    Private Sub _Set_Bar()
        ' Usable width excludes the dock padding: a width of 200 with padding 5 on each side gives
        ' 190, and 25% of that is 47.5, which CInt rounds to 48.
        Dim Actual_Bar_Width As Integer = _
            PanelBarBackground.Width - _
                ( _
                    PanelBarBackground.DockPadding.Left + PanelBarBackground.DockPadding.Right _
                )
        Dim Percent_Of_Total As Double = _Percent_Of_Total()
        Try
            ' If the conversion or the width assignment throws, the bar is reset to zero width.
            PanelBar.Width = CInt(Actual_Bar_Width * Percent_Of_Total)
        Catch
            PanelBar.Width = 0
        End Try
    End Sub

#End Region

#Region " Overridden methods "
#End Region

#Region " Inherited Event Handlers "
#End Region

#Region " Form Events "
#End Region

#Region " Events "

    Private Sub PanelBarBackground_SizeChanged_Handler(ByVal sender As Object, ByVal e As EventArgs)
        _Set_Bar()
    End Sub

#End Region

End Class
End Namespace
