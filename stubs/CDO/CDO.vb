' Stand-in for CDO (Collaboration Data Objects, cdosys): MessageClass and ConfigurationClass. Send hands the
' message on to System.Net.Mail.SmtpClient with the server, port, account and SSL settings given in
' Configuration.Fields under the usual http://schemas.microsoft.com/cdo/configuration/ names.
Imports System.Net
Imports System.Net.Mail
Imports System.Runtime.InteropServices

Namespace CDO

    Public Enum CdoReferenceType
        cdoRefTypeId = 0
    End Enum

    ''' <summary>
    ''' One configuration value; Value is what the caller sets.
    ''' </summary>
    Public Class Field
        Public Property Value() As Object
    End Class

    ''' <summary>
    ''' The configuration fields by name. Values count once Update has committed them.
    ''' </summary>
    Public Class Fields
        Private ReadOnly m_Pending As New Dictionary(Of String, Field)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly m_Committed As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal Name As String) As Field
            Get
                If Not m_Pending.ContainsKey(Name) Then m_Pending(Name) = New Field
                Return m_Pending(Name)
            End Get
        End Property

        Public Sub Update()
            For Each Pair As KeyValuePair(Of String, Field) In m_Pending
                m_Committed(Pair.Key) = Pair.Value.Value
            Next
        End Sub

        Friend Function Committed(ByVal Name As String) As Object
            Dim Value As Object = Nothing
            m_Committed.TryGetValue(Name, Value)
            Return Value
        End Function
    End Class

    Public Class ConfigurationClass
        Private ReadOnly m_Fields As New Fields

        Public ReadOnly Property Fields() As Fields
            Get
                Return m_Fields
            End Get
        End Property
    End Class

    Public Class MessageClass
        Private Const Schema As String = "http://schemas.microsoft.com/cdo/configuration/"
        ''' <summary>
        ''' The HRESULT that CDO gives when the server refuses the account (CDO_E_LOGON_FAILURE).
        ''' </summary>
        Private Const LogonFailure As Integer = &H80040217

        Private ReadOnly m_Attachments As New List(Of String)
        Private ReadOnly m_Related As New List(Of KeyValuePair(Of String, String))

        Public Property [To]() As String = ""
        Public Property CC() As String = ""
        Public Property BCC() As String = ""
        Public Property From() As String = ""
        Public Property Subject() As String = ""
        Public Property TextBody() As String = ""
        Public Property HTMLBody() As String = ""
        Public Property Configuration() As ConfigurationClass = New ConfigurationClass

        ''' <summary>
        ''' Attaches the file at Url (a local path).
        ''' </summary>
        Public Sub AddAttachment(ByVal Url As String, Optional ByVal UserName As String = "", Optional ByVal Password As String = "")
            If Not IO.File.Exists(Url) Then Throw New IO.FileNotFoundException("The attachment does not exist.", Url)
            m_Attachments.Add(Url)
        End Sub

        ''' <summary>
        ''' Embeds the file at Url in the HTML body; the HTML points at it as "cid:" &amp; Reference.
        ''' </summary>
        Public Sub AddRelatedBodyPart(ByVal Url As String, ByVal Reference As String, ByVal ReferenceType As CdoReferenceType, Optional ByVal UserName As String = "", Optional ByVal Password As String = "")
            If Not IO.File.Exists(Url) Then Throw New IO.FileNotFoundException("The related body part does not exist.", Url)
            m_Related.Add(New KeyValuePair(Of String, String)(Url, Reference))
        End Sub

        Public Sub Send()
            Dim Fields As Fields = Configuration.Fields
            Using Mail As New MailMessage
                Mail.From = New MailAddress(From)
                AddAddresses(Mail.To, [To])
                AddAddresses(Mail.CC, CC)
                AddAddresses(Mail.Bcc, BCC)
                Mail.Subject = If(Subject, "")
                If Not String.IsNullOrEmpty(HTMLBody) Then
                    Dim Html As AlternateView = AlternateView.CreateAlternateViewFromString(HTMLBody, Text.Encoding.UTF8, "text/html")
                    For Each Part As KeyValuePair(Of String, String) In m_Related
                        Dim Resource As New LinkedResource(Part.Key, MimeMapping(Part.Key))
                        Resource.ContentId = Part.Value
                        Html.LinkedResources.Add(Resource)
                    Next
                    If Not String.IsNullOrEmpty(TextBody) Then Mail.AlternateViews.Add(AlternateView.CreateAlternateViewFromString(TextBody, Text.Encoding.UTF8, "text/plain"))
                    Mail.AlternateViews.Add(Html)
                Else
                    Mail.Body = If(TextBody, "")
                End If
                For Each Path As String In m_Attachments
                    Mail.Attachments.Add(New Attachment(Path))
                Next

                Using Client As New SmtpClient
                    Client.DeliveryMethod = SmtpDeliveryMethod.Network
                    Client.Host = CStr(If(Fields.Committed(Schema & "smtpserver"), ""))
                    If Client.Host.Trim.Length = 0 Then Throw New InvalidOperationException("No SMTP server is set in the configuration.")
                    Dim Port As Object = Fields.Committed(Schema & "smtpserverport")
                    Client.Port = If(Port Is Nothing OrElse CStr(Port) = "", 25, CInt(Port))
                    Dim Timeout As Object = Fields.Committed(Schema & "smtpconnectiontimeout")
                    If Timeout IsNot Nothing AndAlso CStr(Timeout) <> "" Then Client.Timeout = CInt(Timeout) * 1000
                    Dim UseSsl As Object = Fields.Committed(Schema & "smtpusessl")
                    Client.EnableSsl = UseSsl IsNot Nothing AndAlso CBool(UseSsl)
                    ' smtpauthenticate "1" (basic) sends the account; "0" or nothing sends none.
                    If CStr(Fields.Committed(Schema & "smtpauthenticate")) = "1" Then
                        Client.UseDefaultCredentials = False
                        Client.Credentials = New NetworkCredential(CStr(Fields.Committed(Schema & "sendusername")), CStr(Fields.Committed(Schema & "sendpassword")))
                    End If
                    Try
                        Client.Send(Mail)
                    Catch ex As SmtpException When ex.StatusCode = CType(535, SmtpStatusCode) OrElse ex.StatusCode = CType(530, SmtpStatusCode)
                        Throw New COMException("The server rejected the logon (0x80040217): " & ex.Message, LogonFailure)
                    End Try
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' CDO takes several addresses separated by commas or semicolons.
        ''' </summary>
        Private Shared Sub AddAddresses(ByVal List As MailAddressCollection, ByVal Addresses As String)
            If String.IsNullOrWhiteSpace(Addresses) Then Exit Sub
            For Each Address As String In Addresses.Split({","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
                If Address.Trim.Length > 0 Then List.Add(Address.Trim)
            Next
        End Sub

        Private Shared Function MimeMapping(ByVal Path As String) As String
            Select Case IO.Path.GetExtension(Path).ToLowerInvariant
                Case ".png" : Return "image/png"
                Case ".gif" : Return "image/gif"
                Case ".jpg", ".jpeg" : Return "image/jpeg"
                Case ".bmp" : Return "image/bmp"
                Case Else : Return "application/octet-stream"
            End Select
        End Function
    End Class
End Namespace
