Imports DevComponents.DotNetBar

Namespace MinoNix
''' <summary>
''' The mail and help members of the older generation's cls_Shared that the e-mail, document and
''' word-processor screens call, joined to the current one.
''' </summary>
Partial Public Class cls_Shared
    ''' <summary>
    ''' These schema URIs are field keys in the CDO configuration, not addresses that are contacted.
    ''' </summary>
    Private Const cdoSendUsingMethod As String = "http://schemas.microsoft.com/cdo/configuration/sendusing"
    ''' <summary>
    ''' Values for the sendusing field: "1" writes to a pickup folder and "2" sends through an SMTP
    ''' port.
    ''' </summary>
    Private Const cdoSendUsingPickup As String = "1"
    Private Const cdoSendUsingPort As String = "2"
    Private Const cdoSMTPServer As String = "http://schemas.microsoft.com/cdo/configuration/smtpserver"
    Private Const cdoSMTPServerPort As String = "http://schemas.microsoft.com/cdo/configuration/smtpserverport"
    Private Const cdoSMTPConnectionTimeout As String = "http://schemas.microsoft.com/cdo/configuration/smtpconnectiontimeout"
    Private Const cdoSMTPAuthenticate As String = "http://schemas.microsoft.com/cdo/configuration/smtpauthenticate"
    ''' <summary>
    ''' Values for the smtpauthenticate field: "0" sends no credentials and "1" sends user name and
    ''' password.
    ''' </summary>
    Private Const cdoNone As String = "0"
    Private Const cdoBasic As String = "1"
    Private Const cdoSendUserName As String = "http://schemas.microsoft.com/cdo/configuration/sendusername"
    Private Const cdoSendPassword As String = "http://schemas.microsoft.com/cdo/configuration/sendpassword"
    Private Const cdoSendUseSSL As String = "http://schemas.microsoft.com/cdo/configuration/smtpusessl"

    ''This function handles sending email
    Public Function SMTP_Mail_Send(ByVal SendTo As String, ByVal SentFromEmail As String, ByVal Subject As String, ByVal CC As String, ByVal Bcc As String, ByVal Body_HTML As String, ByVal WP_EmbeddedImages As String, ByVal Attachments As ArrayList, Optional ByVal UseMinoNixServer As Boolean = False) As System.Windows.Forms.DialogResult
        Dim ImgFileName As String, strAttachmentFullPathAndFileName As String
        ' "And" does not short-circuit, so SMTP_IsReady is still evaluated when UseMinoNixServer
        ' is True; only its result is ignored then.
        If Not UseMinoNixServer And Not SMTP_IsReady() Then Return DialogResult.Cancel

        'Create the message object
        Dim MyMessage As New CDO.MessageClass

        Try
            'fill in the message addresses and subject
            With MyMessage
                .To = SendTo
                .From = SentFromEmail
                .Subject = Subject
                .BCC = Bcc
                .CC = CC
            End With

        Catch ex As Exception
            Return DialogResult.No
        End Try

        'Add the embedded images and point the HTML at them
        Dim WP_Images As Array = Split(WP_EmbeddedImages, ",")
        Dim NDX_ImageFile As String
        Dim strBodyHTML As String = Body_HTML

        For Each ImgFileName In WP_Images
            'Create the full path and the attachment
            strAttachmentFullPathAndFileName = _SMTP_AttachmentFullPath(ImgFileName)

            If strAttachmentFullPathAndFileName.Length > 0 Then
                ' A fresh GUID per image keeps content IDs unique within one message, even when
                ' two entries share a file name.
                Dim strContendID As String = Guid.NewGuid.ToString
                MyMessage.AddRelatedBodyPart(strAttachmentFullPathAndFileName, strContendID, CDO.CdoReferenceType.cdoRefTypeId, Nothing, Nothing)
                'get just the file name from the full path and filename
                'That is what is in the HTML
                NDX_ImageFile = IO.Path.GetFileName(strAttachmentFullPathAndFileName)
                Dim myNewImgString As String = "cid:" & strContendID
                'replace the original image file name in the Body of the Email with this CID

                strBodyHTML = Replace(strBodyHTML, NDX_ImageFile, myNewImgString)
            End If
        Next

        'Set the HTML Body after the CID substitutions
        MyMessage.HTMLBody = strBodyHTML

        'Add any attachments
        For Each ImgFileName In Attachments
            strAttachmentFullPathAndFileName = ImgFileName
            ' Empty entries in Attachments are skipped. A Nothing entry would throw on Length.
            If strAttachmentFullPathAndFileName.Length > 0 Then
                ' An attachment that cannot be added is dropped and the message is still sent
                ' without it.
                Try
                    MyMessage.AddAttachment(strAttachmentFullPathAndFileName, Nothing, Nothing)
                Catch ex As Exception
                    'do nothing .. 
                End Try
            End If
        Next

        Dim myConfiguration As New CDO.ConfigurationClass

        Try
            If UseMinoNixServer Then
                'send email from the vendor's server
                With myConfiguration
                    .Fields(cdoSendUsingMethod).Value = cdoSendUsingPort
                    .Fields(cdoSMTPServer).Value = "mail.sender.example"
                    .Fields(cdoSMTPAuthenticate).Value = cdoBasic 'basic authentication with a user name and password
                    .Fields(cdoSendUserName).Value = "YOUR_SMTP_USER"
                    .Fields(cdoSendPassword).Value = "YOUR_SMTP_PASSWORD"
                    .Fields.Update()
                End With

                MyMessage.Configuration = myConfiguration
            Else
                'Set the Configuration
                With myConfiguration
                    ' The port method makes CDO talk to the server over the network rather than
                    ' drop the message in a pickup folder.
                    .Fields(cdoSendUsingMethod).Value = cdoSendUsingPort
                    .Fields(cdoSMTPServer).Value = common.g.Settings.UserInfo.SMTP_Mail_Server
                    .Fields(cdoSMTPServerPort).Value = common.g.Settings.UserInfo.SMTP_Port
                    ''checkThe Server Requires Authentication
                    If common.g.Settings.UserInfo.SMTP_ServerRequiresAuthentication Then
                        .Fields(cdoSMTPAuthenticate).Value = cdoBasic

                        .Fields(cdoSendUserName).Value = common.g.Settings.UserInfo.SMTP_Server_AccountName
                        .Fields(cdoSendPassword).Value = common.g.Settings.UserInfo.SMTP_Server_Password
                    Else
                        .Fields(cdoSMTPAuthenticate).Value = cdoNone
                    End If
                    ''does the server expect encrypted messages? This is a newer configuration 
                    If common.g.Settings.UserInfo.SMTP_EncryptedSSL = True Then
                        ' SSL is set only when enabled. Otherwise the field keeps its CDO default.
                        .Fields(cdoSendUseSSL).Value = True
                    End If
                    ' Update commits the field values. It must come before the configuration is
                    ' assigned to the message.
                    .Fields.Update()
                End With

                MyMessage.Configuration = myConfiguration
            End If
        Catch ex As Exception
            Return DialogResult.No
        End Try
        ''now send the message out
        Dim theResult As DialogResult
        theResult = Windows.Forms.DialogResult.OK

        Try
            MyMessage.Send()
        Catch ex As Exception
            ' Matched on the exception's message text. When it matches, the code treats it as
            ' rejected credentials and returns Cancel without offering a retry choice.
            If InStr(ex.Message, "0x80040217") > 0 Then
                MessageBoxEx.Show("Your Outgoing Email Server (SMTP) User Name or Password are not correct. Changge these settings through Options.", "Send email...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                theResult = Windows.Forms.DialogResult.Cancel
            Else
                theResult = MessageBoxEx.Show("Unable to send your email: " & ex.Message, _
                  "Send email...", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)


                ' An OK press on the error box becomes No, so a caller never reads OK after a
                ' failed send. Cancel is passed through unchanged.
                If theResult = Windows.Forms.DialogResult.OK Then
                    theResult = Windows.Forms.DialogResult.No
                End If
            End If
        End Try
        Return theResult
    End Function
    ''' <summary>
    ''' Expects text with at least two characters before its first "=": the part before "=" loses
    ''' its first two characters and is appended to the temp folder. For example "xxlogo.png=1"
    ''' becomes the temp path plus "logo.png". With no "=", or fewer than two characters before it,
    ''' Right is given a negative length and throws ArgumentException, which SMTP_Mail_Send does not
    ''' catch.
    ''' </summary>
    Friend Function _SMTP_AttachmentFullPath(ByVal WP_AttachmentString As String) As String
        If WP_AttachmentString.Length = 0 Then Return ""
        ''This routine will receive a string with the
        ''name of the file, followed by an equals sign

        Dim attachmentFileName As String = ""
        Dim Equals_NDX As Integer = InStr(WP_AttachmentString, "=")
        If Equals_NDX > 0 Then
            attachmentFileName = Microsoft.VisualBasic.Left(WP_AttachmentString, Equals_NDX - 1)
        End If

        ''Create a full name for the file. It will be the temp directory for this
        ''machin, plus the attachment name
        attachmentFileName = System.IO.Path.GetTempPath & Microsoft.VisualBasic.Right(attachmentFileName, Len(attachmentFileName) - 2)

        Return attachmentFileName
    End Function

    Public Sub ShowHelp(ByVal HelpfilePathandName As String, ByVal Parent As System.Windows.Forms.Control, ByVal openAs As System.Windows.Forms.HelpNavigator, ByVal theKeyword As String)
        Dim Help_File_String As String = HelpfilePathandName
        If Not System.IO.File.Exists(Help_File_String) Then
            MessageBoxEx.Show("Could not find the help file " _
                & Help_File_String, "Help...", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Select Case openAs
                Case HelpNavigator.TableOfContents
                    Help.ShowHelp(Parent, Help_File_String, HelpNavigator.TableOfContents)
                Case HelpNavigator.Index
                    Help.ShowHelp(Parent, Help_File_String, HelpNavigator.Index)
                Case HelpNavigator.KeywordIndex
                    Help.ShowHelp(Parent, Help_File_String, HelpNavigator.KeywordIndex, theKeyword)
                Case HelpNavigator.Find
                    Help.ShowHelp(Parent, Help_File_String, HelpNavigator.Find, "")
                Case HelpNavigator.Topic
                    Help.ShowHelp(Parent, Help_File_String, HelpNavigator.Topic, theKeyword)
            End Select
        End If
    End Sub
End Class
End Namespace
