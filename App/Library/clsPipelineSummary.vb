Option Strict Off
Option Explicit On
Namespace Library
Public Class clsPipelineSummary
	
	
	Public Name As String
	Public PostOfficeGUID As String
	Public MailboxGUID As String
	Public MailboxName As String
	Public Number As Integer
	Public PipelineGUID As String
	Public PipelineID As String
	Public PipelineCreated As Date
	Public Comment As String
	
	Public Timestamp As Date
	Public Count As Integer
	Public HasBeenLoaded As Boolean
	Public DeleteMe As Boolean
	
	Private delim As String
	Public Sub New()
		MyBase.New()
		Name = ""
		PostOfficeGUID = ""
		MailboxGUID = ""
		MailboxName = ""
		Number = 0
		PipelineGUID = ""
		PipelineID = ""
		Comment = ""
		Timestamp = Now
		Count = 0
		HasBeenLoaded = False
		DeleteMe = False
		delim = "^"
		
	End Sub
	
	Public ReadOnly Property ToString() As String
		Get
			ToString = ""
			ToString = Name & delim
			ToString = ToString & PostOfficeGUID & delim
			ToString = ToString & MailboxGUID & delim
			ToString = ToString & Comment & delim
			ToString = ToString & Timestamp.ToString & delim
			ToString = ToString & Count.ToString & delim
			ToString = ToString & PipelineGUID & delim
			ToString = ToString & PipelineID & delim
			ToString = ToString & PipelineCreated.ToString & delim
			ToString = ToString & MailboxName & delim
			ToString = ToString & Number.ToString
		End Get
	End Property
	Public Function FromString(ByVal TheProfileString As String) As Boolean
		
		Dim AllItems() As String
		
		Try
			AllItems = Split(TheProfileString, delim)
			If UBound(AllItems) > 10 Then
				' Comment may itself contain the delimiter; rejoin its pieces
				Dim Extra As Integer = UBound(AllItems) - 10
				Dim i As Integer
				For i = 4 To 3 + Extra
					AllItems(3) = AllItems(3) & delim & AllItems(i)
				Next
				For i = 4 To 10
					AllItems(i) = AllItems(i + Extra)
				Next
			End If
			Name = AllItems(0)
			PostOfficeGUID = AllItems(1)
			MailboxGUID = AllItems(2)
			Comment = AllItems(3)
			Timestamp = Date.Parse(AllItems(4))
			Count = AllItems(5)
			PipelineGUID = AllItems(6)
			PipelineID = AllItems(7)
			PipelineCreated = Date.Parse(AllItems(8))
			MailboxName = AllItems(9)
			Number = AllItems(10)
		Catch ex As Exception
			FromString = False
			Exit Function
		End Try
		
		FromString = True
		
	End Function
End Class
End Namespace
