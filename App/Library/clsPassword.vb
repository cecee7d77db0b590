Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace MinoNix
Public Class clsPassword
	' key and iv vars to be used in encryption 
	Private m_des As New TripleDESCryptoServiceProvider
	' utf8 encoding used in encryption and decription 
	Private m_utf8 As New UTF8Encoding
	' private key 
	Private m_key() As Byte = Encoding.UTF8.GetBytes("PLACEHOLDER_KEY_24_BYTES")
	'   initialization vector 
	Private m_iv() As Byte = Encoding.UTF8.GetBytes("PLACE_IV")
	
	Public Function Confuto(ByVal TheEncryptedValue As String, ByVal KeyWord As String) As Boolean
		
		' an encrypted string changes once every second, so just compare the password
		
		Dim S As String
		
		Confuto = False
		
		S = Decrypt(TheEncryptedValue)
		If InStr(S, KeyWord, CompareMethod.Text) > 0 Then
			Confuto = True
		End If
		
	End Function
	
	Public Function Tergo(ByVal KeyWord As String) As String
		
		Dim S1 As String
		S1 = VB.Now.ToString
		Dim S2 As String
		S2 = DateAdd(Microsoft.VisualBasic.DateInterval.Day, Rnd(), VB.Now).ToString
		Tergo = Encrypt(S1 & KeyWord & S2)
	End Function
	
	
	'this function encrypts text 
	Private Function Encrypt(ByVal text As String) As String
		Dim result As String
		Dim inputText() As Byte
		Dim ct As ICryptoTransform
		inputText = m_utf8.GetBytes(text)
		ct = m_des.CreateEncryptor(m_key, m_iv)
		Dim bytesText() As Byte = Transform(inputText, ct)
		result = Convert.ToBase64String(bytesText)
		Return result
	End Function
	
	' this function decrypts text 
	Private Function Decrypt(ByVal text As String) As String
		Dim result As String
		Dim inputText() As Byte
		Dim ct As ICryptoTransform
		inputText = Convert.FromBase64String(text)
		ct = m_des.CreateDecryptor(m_key, m_iv)
		Dim bytesText() As Byte = Transform(inputText, ct)
		result = m_utf8.GetString(bytesText)
		Return result
	End Function
	' this private function does the necessary transformation 
	' of the text depending on the parameter. 
	Private Function Transform( _
	ByVal input() As Byte, ByVal CryptoTransform As ICryptoTransform) _
	As Byte()
		
		' create the necessary streams 
		Dim memStream As MemoryStream = New MemoryStream
		Dim cryptStream As CryptoStream = _
		New CryptoStream(memStream, CryptoTransform, CryptoStreamMode.Write)
		' transform the bytes as requested 
		cryptStream.Write(input, 0, input.Length)
		cryptStream.FlushFinalBlock()
		' Read the memory stream and convert it back into byte array 
		memStream.Position = 0
		Dim result(CInt(memStream.Length - 1)) As Byte
		memStream.Read(result, 0, result.Length)
		memStream.Close()
		cryptStream.Close()
		' return result 
		Return result
	End Function
End Class
End Namespace
