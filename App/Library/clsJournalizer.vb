Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Namespace Library
Public Class clsJournalizer
	
	Private mydelimiter As String = Chr(58) '  colon delimiter used between sections
	
	Public Messages As New Collection '      a colleciton of messages from the last journal analysis
	'   these are stored in the "Original" messsage section
	
	
	Public Property Delimiter() As String
		Get
			Delimiter = mydelimiter
		End Get
		Set(ByVal Value As String)
			mydelimiter = Value
		End Set
	End Property
	
	Public Function DateTimeStamp(ByVal UseName As Boolean, ByVal theDateFormat As String, ByVal theTimeFormat As String, ByVal Set_Time_To As Date) As String
		
		Dim DatetoUse As String
		
		DatetoUse = VB.Now.ToString
		Select Case theDateFormat
			Case "Long" : DatetoUse = VB.FormatDateTime(Set_Time_To, VB.DateFormat.LongDate)
			Case "Short" : DatetoUse = VB.FormatDateTime(Set_Time_To, VB.DateFormat.ShortDate)
			Case Else : DatetoUse = VB.FormatDateTime(Set_Time_To, VB.DateFormat.ShortDate)
		End Select
		
		Dim TimetoUse As String
		TimetoUse = ""
		Select Case theTimeFormat
			Case "Long" : TimetoUse = " " & VB.FormatDateTime(Set_Time_To, VB.DateFormat.LongTime) & " "
			Case "Short" : TimetoUse = " " & VB.FormatDateTime(Set_Time_To, VB.DateFormat.ShortTime) & " "
		End Select
		
		Dim NameToUse As String
		NameToUse = ""
		If UseName Then
			NameToUse = common.g.Settings.UserInfo.Name
			If NameToUse.Length > 0 Then
				NameToUse = "| " & NameToUse
			End If
		End If
		
		DateTimeStamp = " «" & DatetoUse & TimetoUse & NameToUse & "» " & Delimiter
		
	End Function
	
	Public Function Get_Dates(ByVal TheJournal As String) As Collection
		
		Dim FoundDate As Boolean
		
		Get_Dates = New Collection
		
		
		Dim TheYear As String
		Dim TheLastYear As String
		Messages = New Collection
		
		TheYear = Today.Year.ToString
		TheLastYear = DateAdd(Microsoft.VisualBasic.DateInterval.Year, -1, Today).Year.ToString
		Dim NextYear As String
		NextYear = DateAdd(Microsoft.VisualBasic.DateInterval.Year, 1, Today).Year.ToString
		
		If TheJournal Is Nothing Then
			Exit Function '   if journal is nothing then exit
		End If
		If TheJournal.Length = 0 Then
			Exit Function '   if journal is empty then quit
		End If
		
		
		Dim JournalData As String
		Dim aLine As String
		JournalData = TheJournal
		
		FoundDate = False
		
		Dim pos As Integer
		Const Crb As String = vbCrLf
		
		Dim TempMessage As String
		
		TempMessage = ""
		
		pos = InStr(JournalData, Crb)
		Do Until JournalData.Length = 0
			If pos = 0 Then pos = JournalData.Length
			aLine = Left(JournalData, pos)
			JournalData = Mid(JournalData, pos + 2)
			
			Dim ColonPos As Integer
			ColonPos = InStr(aLine, ":")
			If ColonPos > 0 Then
				
				Dim LeftPart As String
				LeftPart = Left(aLine, ColonPos - 1)
				Dim LastYearPos As Integer
				LastYearPos = InStr(LeftPart, TheLastYear)
				Dim ThisYearPos As Integer
				ThisYearPos = InStr(LeftPart, TheYear)
				Dim NextYearPos As Integer
				NextYearPos = InStr(LeftPart, NextYear)
				If LastYearPos > 0 Or ThisYearPos > 0 Or NextYearPos > 0 Then
					
					If Left(LeftPart, 1) = "2" Then '                          If this is a 2008 style date stamp
						ColonPos = InStr(LeftPart, Chr(32)) '          then get the first space not the colon
						If ColonPos > 0 Then LeftPart = Left(LeftPart, ColonPos).Trim
					Else
						If LastYearPos > 0 Then ColonPos = LastYearPos
						If ThisYearPos > 0 Then ColonPos = ThisYearPos
						If NextYearPos > 0 Then ColonPos = NextYearPos

						LeftPart = Left(LeftPart, ColonPos + TheYear.Length) '  assign the date part of the message
					End If
					
				End If
				
				LeftPart = LeftPart.Trim
				If IsDate(LeftPart) Then
					Try
						Dim NewDate As Date
						NewDate = CDate(LeftPart)
						Get_Dates.Add(NewDate) '       if the date is real then add it
						If FoundDate Then Messages.Add(TempMessage) '     save the temp message, reset the foundflag and reset temp message
						FoundDate = True
						TempMessage = ""
					Catch ex As Exception
					End Try
				End If
			End If
			
			If FoundDate Then '  if we have found a date then message is to be accumated
				TempMessage = TempMessage & aLine
			End If
			
			pos = InStr(JournalData, Crb)
		Loop 
		
		If FoundDate Then
			TempMessage = TempMessage & JournalData
			Messages.Add(TempMessage)
		End If
		
	End Function
End Class
End Namespace
