Option Strict Off
Option Explicit On
Namespace MinoNix
Public Class clsFolderProfile
	Public Name As String
	Public EntryID As String
	Public StoreID As String
	Public OutlookFolder As String
	Public Count As Integer = 0
	Public FolderCount As Integer = 0
	Public ImageIndex As Integer = 0
	Public IsContactFolder As Boolean = False
	Public DeleteMe As Boolean = False
	
	''' <summary>
	''' Derived only from FolderCount, so a zero or negative count both read as having no child
	''' folders.
	''' </summary>
	Public ReadOnly Property HasChildFolders() As Boolean
		Get
			HasChildFolders = False
			If FolderCount > 0 Then
				HasChildFolders = True
			End If
		End Get
	End Property
	
	Public Overrides Function ToString() As String
		Dim CountString As String
		' A count of exactly 1 gives, for example, "Inbox (1 item)"; any other value, including 0,
		' gives the plural form, such as "Inbox (5 email items)".
		If Count = 1 Then
			CountString = " (1 item)"
		Else
			CountString = " (" & Count.ToString & " email items)"
		End If
		ToString = Name & CountString
	End Function
	
	Public Sub Initialize()
		OutlookFolder = ""
		EntryID = ""
		StoreID = ""
	End Sub
	
	Public Sub New()
		MyBase.New()
		' Sets the three identifier strings to empty rather than Nothing, while Name keeps its
		' default of Nothing.
		Initialize()
	End Sub
End Class
End Namespace
