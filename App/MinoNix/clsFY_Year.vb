' Maps calendar dates onto a fiscal calendar whose year begins on a stored start date. Until
' SetFYStart replaces it, that date is 1 January of the current year. Start_Of_Year anchors
' everything else: Year_Is, Day_Is and Month_Is measure from it, Quarter_Is groups Month_Is into
' threes, and Start_Of_The_Quarter offsets the year start by whole quarters. Only the month and
' day of the stored date affect these results.
Namespace MinoNix
Public Class clsFY_Year
    Private myFYStartOfYear As Date = New Date(Today.Year, 1, 1)

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Clamped to 1–28 so that this day exists in every month.
    ''' </summary>
    Public ReadOnly Property Start_Day_Of_The_Month As Integer
        Get
            Dim sDayOfMonth As Integer = Me.myFYStartOfYear.Day

            If sDayOfMonth < 1 Then sDayOfMonth = 1
            If sDayOfMonth > 28 Then sDayOfMonth = 28

            Return sDayOfMonth
        End Get
    End Property

    ''' <summary>
    ''' Builds this calendar year's start and steps back a year if that falls after the date, so the
    ''' result is on or before CalendarDate and less than a year earlier; with a 1 April start, 15
    ''' February gives 1 April of the previous year.
    ''' </summary>
    Public Function Start_Of_Year(ByVal CalendarDate As Date) As Date
        Dim CurrYear As Date = New Date(CalendarDate.Year, myFYStartOfYear.Month, myFYStartOfYear.Day)
        If CurrYear > CalendarDate Then
            CurrYear = DateAdd(DateInterval.Year, -1, CurrYear)
        End If
        Return CurrYear
    End Function
    ''' <summary>
    ''' With a start day of 15, a date on the 10th returns the 15th of the previous calendar month,
    ''' and a date on the 20th returns the 15th of its own month.
    ''' </summary>
    Public Function Start_Of_The_Month(ByVal CalendarDate As Date) As Date
        Dim sDayOfMonth As Integer = CalendarDate.Day
        Dim fyDayOfMonth As Integer = Me.Start_Day_Of_The_Month
        Dim fyMonth As Date = New Date(CalendarDate.Year, CalendarDate.Month, fyDayOfMonth)
        If sDayOfMonth < fyDayOfMonth Then fyMonth = DateAdd(DateInterval.Month, -1, fyMonth)
        Return fyMonth
    End Function
    Public Function Start_Of_The_Quarter(ByVal CalendarDate As Date) As Date
        Dim Qtr As Integer = Quarter_Is(CalendarDate)
        Dim BeginningOfQuarter As Date
        Dim BeginningOfYear As Date = Me.Start_Of_Year(CalendarDate)
        ' Fiscal month 5 is quarter 2, so this gives the year start plus one quarter, that is
        ' three months.
        BeginningOfQuarter = DateAdd(DateInterval.Quarter, Qtr - 1, BeginningOfYear)
        Return BeginningOfQuarter
    End Function
    Public Function Day_Is(ByVal CalendarDate As Date) As Integer
        Dim Retval As Integer = 0
        Dim StartOfFiscalYear As Date = Start_Of_Year(CalendarDate)
        ' Counts from zero, so the year start itself gives 0; the week arguments do not affect a
        ' day count.
        Retval = DateDiff(DateInterval.Day, StartOfFiscalYear, CalendarDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        Return Retval
    End Function
    Public Function Year_Is(ByVal CalendarDate As Date) As Integer
        Dim Retval As Integer = 0

        Retval = Start_Of_Year(CalendarDate).Year
        Return Retval
    End Function
    Public Function Month_Is(ByVal CalendarDate As Date) As Integer
        Dim StartOfThisYear As Date = Me.Start_Of_Year(CalendarDate)

        Dim Tstamp As Date = StartOfThisYear
        Dim Retval As Integer = Nothing
        ' With a 1 April start, 10 June is first passed at 1 July on the third step, giving month
        ' 3; a match comes within 12 steps because the year start is less than a year before the
        ' date.
        For n As Integer = 1 To 12
            Tstamp = DateAdd(DateInterval.Month, 1, Tstamp)
            If Tstamp > CalendarDate Then
                Retval = n
                Exit For
            End If
        Next


        Return Retval
    End Function
    Public Function Quarter_Is(ByVal CalendarDate As Date) As Integer
        Dim Qtr As Integer = 0
        Dim Mth As Integer = Month_Is(CalendarDate)
        Select Case Mth
            Case 1, 2, 3
                Qtr = 1
            Case 4, 5, 6
                Qtr = 2
            Case 7, 8, 9
                Qtr = 3
            Case 10, 11, 12
                Qtr = 4
        End Select
        Return Qtr
    End Function
    Public Function SetFYStart(ByVal Month As Integer, ByVal DayOfMonth As Integer) As Date
        Dim DayOfMo As Integer
        Dim mnth As Integer

        Try
            DayOfMo = DayOfMonth
            If DayOfMo > 28 Then DayOfMo = 28
            If DayOfMo < 1 Then DayOfMo = 1
            mnth = Month
            If mnth > 12 Then mnth = 12
            If mnth < 1 Then mnth = 1
            Dim D1 As Date = New Date(Today.Year, mnth, DayOfMo)
            ' The stored start becomes the latest occurrence on or before today; on any failure it
            ' resets to 1 January of the current year.
            If D1 > Today Then D1 = DateAdd(DateInterval.Year, -1, D1)
            myFYStartOfYear = D1
            Return myFYStartOfYear
        Catch ex As Exception
            myFYStartOfYear = New Date(Today.Year, 1, 1)
            Return myFYStartOfYear
        End Try


    End Function
End Class
End Namespace
