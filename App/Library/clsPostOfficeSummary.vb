Option Strict Off
Option Explicit On
Namespace MinoNix
Public Class clsPostOfficeSummary
	Private myName As String = "" '      the name of the post office - should be unique
	Private myPassword As String = "" '  the password of the respective post office
	Private myEmailAddress As String = "" ' the email address of the postmaster for notification of receipt of end cycle pipeline
	''' <summary>
	''' No member of this class assigns myStatus, so it keeps "Unknown" even after Reset.
	''' </summary>
	Private myStatus As String = "Unknown" '      queis, quieted, active
	Private myBoxCount As Integer = 0 '    The number of mailboxes in this post office
	''' <summary>
	''' Cleared by Reset and stripped of apostrophes along with the other fields.
	''' </summary>
	Public Password_Original As String = "" ' the password before an edit
	Public HasChanged As Boolean = False
	Private delim As String = "^"
	<System.ComponentModel.Category("Identification"), System.ComponentModel.Description("Enter a unique descriptive name like 'Wilson Manufacturing 001' or 'Acme Central Region'")> Public Property Name() As String
		Get
			Name = myName
		End Get
		Set(ByVal Value As String)
			myName = Value
		End Set
	End Property
	<System.ComponentModel.Category("Identification"), System.ComponentModel.Description("Enter the password for the postmaster for this post office")> Public Property Password() As String
		Get
			Password = myPassword
		End Get
		Set(ByVal Value As String)
			myPassword = Value
		End Set
	End Property
	<System.ComponentModel.Category("Status"), System.ComponentModel.Description("The post office status")> Private ReadOnly Property StatusString() As String
		Get
			StatusString = myStatus.ToString
		End Get
	End Property
	<System.ComponentModel.Description("Enter the email address of the postmaster"), System.ComponentModel.Category("Postmaster Communication")> Public Property EmailAddress() As String
		Get
			EmailAddress = myEmailAddress
		End Get
		Set(ByVal Value As String)
			myEmailAddress = Value
		End Set
	End Property
	''' <summary>
	''' Read-only here; only SetMailboxCount and Reset change the underlying value.
	''' </summary>
	<System.ComponentModel.Category("Mailboxes"), System.ComponentModel.Description("The number of mailboxes in this post office - read only")> Public ReadOnly Property Count() As Integer
		Get
			Count = myBoxCount
		End Get
	End Property
	Public ReadOnly Property Has_Name_and_Password() As Boolean
		Get
			Has_Name_and_Password = False
			' Both fields must be non-empty. Because And evaluates both sides, a Nothing value
			' assigned through either setter makes Length throw here.
			If myPassword.Length > 0 And myName.Length > 0 Then
				Has_Name_and_Password = True
			End If
		End Get
	End Property
	
	''' <summary>
	''' Clears the identification fields, box count and change flag, but leaves myStatus untouched.
	''' </summary>
	Public Sub Reset()
		Name = ""
		Password = ""
		EmailAddress = ""
		Password_Original = ""
		myBoxCount = 0
		HasChanged = False
	End Sub
	
	Public Sub SetMailboxCount(ByVal BoxCount As Integer)
		myBoxCount = BoxCount
	End Sub
	
	
	Public Sub Remove_Apostrophe_All_Fields()
		
		' Every apostrophe is removed, so "O'Brien" becomes "OBrien". A field set to Nothing would
		' make Replace throw.
		myName = myName.Replace("'", "")
		Password = Password.Replace("'", "")
		EmailAddress = EmailAddress.Replace("'", "")
		Password_Original = Password_Original.Replace("'", "")
		
	End Sub
	Sub New()
		' All starting values come from the field initializers, so the constructor does nothing
		' beyond the base call.
		MyBase.New()
	End Sub
End Class
End Namespace
