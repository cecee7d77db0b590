Namespace MinoNix
''' <summary>
''' The revenue forecast on the main window's Home page: one bar for each fiscal month from StartMonth
''' to EndMonth (month 1 is the current one, g.Settings.FY_Year), holding the revenue of the pipeline's
''' deals that are expected in that month; lost deals and deals with no expected date are left out.
''' The control's Text gives the total shown.
''' </summary>
Public Class control_Forecast
    Inherits System.Windows.Forms.UserControl

    Private m_Pipeline As cls_Pipeline
    Private m_StartMonth As Integer = 1
    Private m_EndMonth As Integer = 12
    Private m_Months() As Date = {}
    Private m_Revenue() As Decimal = {}

    Public Property Current_View As interface_Item_Control.ViewState = interface_Item_Control.ViewState.Today
    Public Property Current_View_String As String

    Public Property StartMonth() As Integer
        Get
            Return m_StartMonth
        End Get
        Set(ByVal value As Integer)
            If value < 1 Then value = 1
            m_StartMonth = value
            Display_Items()
        End Set
    End Property

    Public Property EndMonth() As Integer
        Get
            Return m_EndMonth
        End Get
        Set(ByVal value As Integer)
            m_EndMonth = value
            Display_Items()
        End Set
    End Property

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
    End Sub

    ''' <summary>
    ''' Shows the forecast of this pipeline; it follows the pipeline's deals on each Display_Items.
    ''' </summary>
    Public Sub PipelineLoad(ByVal ThePipeline As cls_Pipeline)
        m_Pipeline = ThePipeline
        Display_Items()
    End Sub

    Public Sub PipelineClose()
        m_Pipeline = Nothing
        Display_Items()
    End Sub

    ''' <summary>
    ''' Sums the revenue of the pipeline's deals into the months again and redraws.
    ''' </summary>
    Public Sub Display_Items()
        Dim Count As Integer = Math.Max(0, m_EndMonth - m_StartMonth + 1)
        ReDim m_Months(Count - 1)
        ReDim m_Revenue(Count - 1)
        Dim FirstMonth As Date = common.g.Settings.FY_Year.Start_Of_The_Month(Today)
        For i As Integer = 0 To Count - 1
            m_Months(i) = FirstMonth.AddMonths(m_StartMonth - 1 + i)
        Next

        Dim Total As Decimal = 0
        If m_Pipeline IsNot Nothing Then
            For Each Entry As DictionaryEntry In m_Pipeline.Opportunities
                Dim Deal As cls_Opportunity = CType(Entry.Value, cls_Opportunity)
                If Deal.ExpectedDate.Year < 2 OrElse Deal.IsClosed_And_Lost Then Continue For
                Dim Month As Integer = CInt(DateDiff(DateInterval.Month, FirstMonth, common.g.Settings.FY_Year.Start_Of_The_Month(Deal.ExpectedDate))) + 1
                If Month >= m_StartMonth AndAlso Month <= m_EndMonth Then
                    m_Revenue(Month - m_StartMonth) += Deal.Revenue
                    Total += Deal.Revenue
                End If
            Next
        End If
        Text = FormatCurrency(Total, 0) & " expected in " & Count.ToString & " months"
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        If m_Revenue.Length = 0 OrElse Width < 20 OrElse Height < 30 Then Return
        Dim Biggest As Decimal = 0
        For Each Amount As Decimal In m_Revenue
            If Amount > Biggest Then Biggest = Amount
        Next
        Dim LabelHeight As Integer = Font.Height + 2
        Dim ChartHeight As Integer = Height - LabelHeight * 2
        Dim BarWidth As Single = CSng(Width / m_Revenue.Length)
        e.Graphics.DrawString(Text, Font, Brushes.Black, 2, 1)
        For i As Integer = 0 To m_Revenue.Length - 1
            Dim BarHeight As Integer = 0
            If Biggest > 0 Then BarHeight = CInt(ChartHeight * m_Revenue(i) / Biggest)
            Dim Bar As New RectangleF(i * BarWidth + 1, LabelHeight + ChartHeight - BarHeight, Math.Max(1, BarWidth - 2), BarHeight)
            If BarHeight > 0 Then e.Graphics.FillRectangle(Brushes.SteelBlue, Bar)
            If BarWidth >= 14 Then e.Graphics.DrawString(m_Months(i).ToString("MMM").Substring(0, 1), Font, Brushes.DimGray, i * BarWidth + 1, Height - LabelHeight)
        Next
    End Sub

End Class
End Namespace
