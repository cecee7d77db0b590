Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic


Namespace Library
Public Class clsFY_Year
	
	Private myFYStartOfYear As Date
	
	Public Sub New()
		
		myFYStartOfYear = New Date(VB.DateAndTime.Today.Year, 1, 1) '     'default to calendar year
		
	End Sub
	
	
	Public ReadOnly Property Start_Day_Of_The_Month() As Integer
		
		Get
			
			Start_Day_Of_The_Month = myFYStartOfYear.Day
			If Start_Day_Of_The_Month < 1 Then
				Start_Day_Of_The_Month = 1
			End If
			If Start_Day_Of_The_Month > 28 Then
				Start_Day_Of_The_Month = 28
			End If
			
		End Get
		
	End Property
	
	
	
	
	Public Function Start_Of_Year(ByVal CalendarDate As Date) As Date
		
		
		
		Start_Of_Year = New Date(CalendarDate.Year, myFYStartOfYear.Month, myFYStartOfYear.Day)
		
		If Start_Of_Year > CalendarDate Then
			Start_Of_Year = DateAdd(Microsoft.VisualBasic.DateInterval.Year, -1, Start_Of_Year)
		End If
		
	End Function
	
	Public Function Start_Of_The_Month(ByVal CalendarDate As Date) As Date
		
		Dim FirstDayOfTheMonth As Integer
		Dim CurrentDay As Integer
		
		CurrentDay = CalendarDate.Day
		FirstDayOfTheMonth = Me.Start_Day_Of_The_Month
		
		Start_Of_The_Month = New Date(CalendarDate.Year, CalendarDate.Month, FirstDayOfTheMonth)
		
		If CurrentDay < FirstDayOfTheMonth Then
			Start_Of_The_Month = DateAdd(Microsoft.VisualBasic.DateInterval.Month, -1, Start_Of_The_Month)
		End If
		
	End Function
	
	Public Function Start_Of_The_Quarter(ByVal CalendarDate As Date) As Date
		
		Dim QuarterNumber As Integer
		
		QuarterNumber = Me.Quarter_Is(CalendarDate)
		
		Dim SOY As Date
		SOY = Start_Of_Year(CalendarDate)
		
		Start_Of_The_Quarter = DateAdd(Microsoft.VisualBasic.DateInterval.Quarter, QuarterNumber - 1, SOY)
		
	End Function
	
	Public Function Day_Is(ByVal CalendarDate As Date) As Integer
		
		Day_Is = 0
		Dim myStartOfYear As Date
		myStartOfYear = Me.Start_Of_Year(CalendarDate)
		
		Day_Is = DateDiff(Microsoft.VisualBasic.DateInterval.Day, myStartOfYear, CalendarDate, _
			Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
		
	End Function
	
	Public Function Year_Is(ByVal CalendarDate As Date) As Integer
		
		
		Year_Is = 0
		Dim myStartOfYear As Date
		myStartOfYear = Me.Start_Of_Year(CalendarDate)
		
		Year_Is = myStartOfYear.Year
		
	End Function
	Public Function Month_Is(ByVal CalendarDate As Date) As Integer
		
		Dim myStartOfYear As Date
		Dim CalMonth As Date
		Dim i As Integer
		
		myStartOfYear = Me.Start_Of_Year(CalendarDate)
		
		CalMonth = myStartOfYear
		Month_Is = 0
		For i = 1 To 12
			CalMonth = DateAdd(Microsoft.VisualBasic.DateInterval.Month, 1, CalMonth)
			If CalMonth > CalendarDate Then
				Month_Is = i
				Exit For
			End If
		Next 
		
	End Function
	
	
	Public Function Quarter_Is(ByVal CalendarDate As Date) As Integer
		
		Dim QuarterNumber As Integer
		QuarterNumber = 0
		
		Dim CalendarMonth As Integer
		CalendarMonth = Month_Is(CalendarDate)
		
		Select Case CalendarMonth
			
			Case 1, 2, 3
				QuarterNumber = 1
			Case 4, 5, 6
				QuarterNumber = 2
			Case 7, 8, 9
				QuarterNumber = 3
			Case 10, 11, 12
				QuarterNumber = 4
		End Select
		
		Quarter_Is = QuarterNumber
		
	End Function
	
	Public Function SetFYStart(ByVal Month As Integer, ByVal DayOfMonth As Integer) As Date
		
		Dim myMonth As Integer
		Dim myDay As Integer
		Dim A_DAte As Date
		
		Try
			
			myDay = DayOfMonth
			If myDay > 28 Then
				myDay = 28
			End If
			If myDay < 1 Then
				myDay = 1
			End If
			
			myMonth = Month
			If myMonth > 12 Then
				myMonth = 12
			End If
			If myMonth < 1 Then
				myMonth = 1
			End If
			
			A_DAte = New Date((Today.Year), myMonth, myDay)
			If A_DAte > Today Then
				A_DAte = DateAdd(Microsoft.VisualBasic.DateInterval.Year, -1, A_DAte)
			End If
			
		Catch ex As Exception
			
			A_DAte = New Date(Today.Year, 1, 1)
			
		End Try
		
		myFYStartOfYear = A_DAte
		SetFYStart = myFYStartOfYear
		
	End Function
End Class
End Namespace
