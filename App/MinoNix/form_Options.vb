' Options dialog that copies the shared common.g.Settings object into its email and
' remote-database boxes on Load, then writes them back and persists them when Continue is clicked.
' The _ShowSettings and _SaveSettings pairs are mirror images, so settings and boxes stay in step
' only through those calls and the create and delete handlers. The email tab can send a test
' message through CDO, configured from the boxes as they stand rather than from saved settings.
' The database tab validates name and password, then calls wheelhouse_services to create, delete,
' ping or look up an email. It reports problems in WarningBox1 and results in message boxes.
Option Strict Off
Imports System.Math
Imports System.Globalization.CultureInfo

Namespace MinoNix

Partial Public Class form_Options

    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents txt_SMPT_Password As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_SMTP_UserName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chk_SMTP_Authentication As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txt_SMTP_Server As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_SMTPPort As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chk_SSL_Encryption As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txt_Email_Address As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem_Wheelhouse As DevComponents.DotNetBar.TabItem
    Friend WithEvents PanelEx_wheelhouse As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt_Password As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' Shared warning area for the database tab; each database handler clears it first, so only the
    ''' latest problem is shown.
    ''' </summary>
    Friend WithEvents WarningBox1 As DevComponents.DotNetBar.Controls.WarningBox
    Friend WithEvents AdvPropertyGrid1 As DevComponents.DotNetBar.AdvPropertyGrid
    Friend WithEvents txt_Wheelhouse_Name As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Wheelhouse_Email As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' CDO configuration field names, used as keys into the Configuration object's Fields
    ''' collection when the test message is built.
    ''' </summary>
    Const cdoSendUsingMethod As String = "http://schemas.microsoft.com/cdo/configuration/sendusing"
    Const cdoSMTPServer As String = "http://schemas.microsoft.com/cdo/configuration/smtpserver"
    Const cdoSMTPServerPort As String = "http://schemas.microsoft.com/cdo/configuration/smtpserverport"
    Const cdoSMTPAuthenticate As String = "http://schemas.microsoft.com/cdo/configuration/smtpauthenticate"
    Const cdoSendUserName As String = "http://schemas.microsoft.com/cdo/configuration/sendusername"
    Const cdoSendPassword As String = "http://schemas.microsoft.com/cdo/configuration/sendpassword"
    Const cdoSendUseSSL As String = "http://schemas.microsoft.com/cdo/configuration/smtpusessl"


    ''' <summary>
    ''' Set to True on every key press in the database name or password box, including keys that are
    ''' then rejected. Only that key press handler assigns it, and it is public so code outside the
    ''' form can read it after the dialog closes.
    ''' </summary>
    Public ConnectionChanged As Boolean


    Public Event TemplateChanged As TemplateChangedEventHandler
    Public Event CampaignChanged As CampaignChangedEventHandler

    ''' <summary>
    ''' Lets the form's owner show or hide the template and campaign tab.
    ''' </summary>
    Public Sub TemplateCampaignTabVisible(ByVal IsVisible As Boolean)
        TabItemTemplateCampaign.Visible = IsVisible
    End Sub

    ''' <summary>
    ''' Guard used by the create, delete and email-lookup actions. It reports only the first empty
    ''' field, name before password, and returns False so the caller can stop. Only emptiness is
    ''' checked here; allowed characters are enforced as keys are typed.
    ''' </summary>
    Private Function _CheckWheelhousenamePassword() As Boolean

        WarningBox1.Text = ""
        WarningBox1.Visible = False

        If txt_Wheelhouse_Name.Text.Length = 0 Then
            WarningBox1.Text = "You must enter a database name."
            WarningBox1.Visible = True
            Return False
        End If
        If txt_Password.Text.Length = 0 Then
            WarningBox1.Text = "You must enter a password"
            WarningBox1.Visible = True
            Return False
        End If

        Return True

    End Function

    Public Sub SelectWheelhouseTab()

        TabControl1.SelectedTab = TabItem_Wheelhouse

    End Sub

    ''' <summary>
    ''' Checks that the address and server boxes are filled, builds a message addressed from and to
    ''' the user's own address, configures it from the current box values, then sends it. Building
    ''' and sending are in separate Try blocks, so a send failure gets its own message, with a
    ''' special case for bad credentials.
    ''' </summary>
    Private Sub _Email_Send_Test_Message()

        If txt_Email_Address.TextLength = 0 Then
            DevComponents.DotNetBar.MessageBoxEx.Show("You must enter your email address.", "Send test email...", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        If txt_SMTP_Server.TextLength = 0 Then
            DevComponents.DotNetBar.MessageBoxEx.Show("You must enter an outgoing SMTP (POP3) server.", "Send test email...", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        If txt_SMTPPort.TextLength = 0 Then
            ' Writing the default into the box itself means a later Continue also saves 25 as the
            ' port.
            txt_SMTPPort.Text = "25"
        End If

        ' Every exit path below resets the cursor before showing a message box.
        Me.Cursor = Cursors.WaitCursor

        Dim Mail As New CDO.MessageClass
        Dim iConf As New CDO.ConfigurationClass

        Try
            With Mail
                .To = txt_Email_Address.Text                  '"somebody@domainname.com"
                .From = txt_Email_Address.Text
                .Subject = "Testing the outgoing SMTP mail account"
                .TextBody = "Congratulations. You have sent email using the outgoing SMTP mail account."

                With iConf
                    .Fields(cdoSendUsingMethod).Value = "2"
                    .Fields(cdoSMTPServer).Value = txt_SMTP_Server.Text  '"your_smtp_server_addr"
                    ' The port box accepts typed digits only and a blank box was just replaced, so
                    ' for example the text 465 becomes the integer 465.
                    .Fields(cdoSMTPServerPort).Value = CInt(txt_SMTPPort.Text)
                    ' Credentials are sent only when authentication is checked; otherwise the
                    ' authenticate field is set to 0 and no user name or password is written.
                    If chk_SMTP_Authentication.Checked Then
                        .Fields(cdoSMTPAuthenticate).Value = "1"
                        .Fields(cdoSendUserName).Value = txt_SMTP_UserName.Text       '"your_account_name"
                        .Fields(cdoSendPassword).Value = txt_SMPT_Password.Text   '"your_account_password"
                    Else
                        .Fields(cdoSMTPAuthenticate).Value = "0"
                    End If
                    ' SSL is written only when checked; when unchecked the field is left unset.
                    If chk_SSL_Encryption.Checked Then
                        .Fields(cdoSendUseSSL).Value = True
                    End If

                    ' Commits the field values to the configuration; without this the assignments
                    ' above are not applied before the configuration is attached.
                    .Fields.Update()
                End With

                .Configuration = iConf
            End With
        Catch ex As Exception

            Me.Cursor = Cursors.Default

            DevComponents.DotNetBar.MessageBoxEx.Show("Unable to create a email message: " & ex.Message, "Test SMTP mail account...", MessageBoxButtons.OK, MessageBoxIcon.Hand)

        End Try

        Try
            Mail.Send()
            Me.Cursor = Cursors.Default
            DevComponents.DotNetBar.MessageBoxEx.Show("An test email has been sent to " & txt_Email_Address.Text, "Send test email...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception

            ' The code treats any exception message containing this error code as a user name or
            ' password failure. Every other failure falls through to the generic message carrying
            ' the exception text.
            If InStr(ex.Message, "0x80040217") > 0 Then

                Me.Cursor = Cursors.Default

                DevComponents.DotNetBar.MessageBoxEx.Show("Your Outgoing Email Server (SMTP) User Name or Password are not correct.", "Send email...", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else

                Me.Cursor = Cursors.Default

                DevComponents.DotNetBar.MessageBoxEx.Show("Unable to send your email: " & ex.Message, "Send email...", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)

            End If

        End Try

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub _Template_Campaign_ShowSettings()

        ' Shows element 1 of common.g.Contact_Template as the current template name.
        lbl_TemplateName.Text = "Current template is " & common.g.Contact_Template(1)

    End Sub

    ''' <summary>
    ''' Mirror of _Wheelhouse_SaveSettings: the same three settings, read in the other direction.
    ''' </summary>
    Private Sub _Wheelhouse_ShowSettings()

        txt_Wheelhouse_Name.Text = common.g.Settings.WheelhouseName
        txt_Password.Text = common.g.Settings.WheelhousePassword
        TextBox_Wheelhouse_Email.Text = common.g.Settings.WheelHouseEmail

    End Sub


    Private Sub _Wheelhouse_SaveSettings()

        common.g.Settings.WheelhouseName = txt_Wheelhouse_Name.Text
        common.g.Settings.WheelhousePassword = txt_Password.Text
        common.g.Settings.WheelHouseEmail = TextBox_Wheelhouse_Email.Text

    End Sub

    ''' <summary>
    ''' Mirror of _Email_SaveSettings. The port is an integer in settings and is shown through
    ''' ToString, so a stored 0 appears as 0.
    ''' </summary>
    Private Sub _Email_ShowSettings()

        txt_Email_Address.Text = common.g.Settings.UserInfo.Email
        txt_SMPT_Password.Text = common.g.Settings.UserInfo.SMTP_Server_Password
        txt_SMTP_Server.Text = common.g.Settings.UserInfo.SMTP_Mail_Server
        txt_SMTPPort.Text = common.g.Settings.UserInfo.SMTP_Port.ToString
        txt_SMTP_UserName.Text = common.g.Settings.UserInfo.SMTP_Server_AccountName
        chk_SMTP_Authentication.Checked = common.g.Settings.UserInfo.SMTP_ServerRequiresAuthentication
        chk_SSL_Encryption.Checked = common.g.Settings.UserInfo.SMTP_EncryptedSSL

    End Sub

    ''' <summary>
    ''' A blank port becomes 25 in both the box and settings. A non-numeric port, for example abc,
    ''' keeps the previously stored port while the other six fields are still saved. Entering 587
    ''' stores 587.
    ''' </summary>
    Private Sub _Email_SaveSettings()

        If txt_SMTPPort.TextLength = 0 Then
            txt_SMTPPort.Text = "25"
        End If
        If IsNumeric(txt_SMTPPort.Text) Then
            common.g.Settings.UserInfo.SMTP_Port = CInt(txt_SMTPPort.Text)
        End If
        common.g.Settings.UserInfo.Email = txt_Email_Address.Text
        common.g.Settings.UserInfo.SMTP_Mail_Server = txt_SMTP_Server.Text
        common.g.Settings.UserInfo.SMTP_Server_AccountName = txt_SMTP_UserName.Text
        common.g.Settings.UserInfo.SMTP_Server_Password = txt_SMPT_Password.Text
        common.g.Settings.UserInfo.SMTP_EncryptedSSL = chk_SSL_Encryption.Checked
        common.g.Settings.UserInfo.SMTP_ServerRequiresAuthentication = chk_SMTP_Authentication.Checked

    End Sub

    ''' <summary>
    ''' Binds the property grid to the same Settings object the boxes read from, so edits made in
    ''' the grid change settings directly. A failure while styling the grid is shown but does not
    ''' stop the boxes from being filled.
    ''' </summary>
    Private Sub form_Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            AdvPropertyGrid1.SelectedObject = common.g.Settings
            AdvPropertyGrid1.HelpPanel.Height = 75
            AdvPropertyGrid1.HelpExpandableSplitter.Expandable = False
            AdvPropertyGrid1.HelpExpandableSplitter.BackColor = PanelEx_wheelhouse.Style.BackColor1.Color
            AdvPropertyGrid1.HelpExpandableSplitter.BackColor2 = PanelEx_wheelhouse.Style.BackColor2.Color
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message)
        End Try

        _Email_ShowSettings()
        _Wheelhouse_ShowSettings()
        _Template_Campaign_ShowSettings()

    End Sub

    ''' <summary>
    ''' Copies both tabs into settings before the two save calls, so the persisted values include
    ''' the user's edits. SaveSettings persists the shared settings object; My.Settings.Save
    ''' persists the application settings. Returning OK tells the caller the dialog was accepted.
    ''' </summary>
    Private Sub rbtn_Continue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Continue.Click

        _Email_SaveSettings()
        _Wheelhouse_SaveSettings()

        common.g.Settings.SaveSettings()

        My.Settings.Save()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Cursor = Cursors.Default

        Me.Close()

    End Sub

    ''' <summary>
    ''' Fills a preset: the server name written in the code, port 465, SSL and authentication on.
    ''' The user name and password are cleared and watermark hints are set, so the user must type
    ''' their own credentials.
    ''' </summary>
    Private Sub rbtn_Set_Google_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Set_Google.Click

        txt_SMTP_Server.Text = "smtp.gmail.com"
        txt_SMTP_UserName.Text = ""
        txt_SMTP_UserName.WatermarkText = "Example: my.name@gmail.com"
        txt_SMPT_Password.Text = ""
        txt_SMPT_Password.WatermarkText = "Example: MyPassword"
        txt_SMTPPort.Text = "465"
        chk_SSL_Encryption.Checked = True
        chk_SMTP_Authentication.Checked = True

    End Sub

    ''' <summary>
    ''' Resets to a generic setup: blank server with an example watermark, port 25, SSL off and
    ''' authentication on.
    ''' </summary>
    Private Sub rbtn_Set_Defaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Set_Defaults.Click

        txt_SMTP_Server.Text = ""
        txt_SMTP_Server.WatermarkText = "Example: mail.myCompany.com"
        txt_SMTP_UserName.Text = ""
        txt_SMTP_UserName.WatermarkText = "Example: myname@mycompany.com"
        txt_SMPT_Password.Text = ""
        txt_SMPT_Password.WatermarkText = "Example: Mypassword"
        txt_SMTPPort.Text = "25"
        chk_SSL_Encryption.Checked = False
        chk_SMTP_Authentication.Checked = True

    End Sub

    ''' <summary>
    ''' Drops any typed character not found in the allowed string: digits, backspace as Chr(8), and
    ''' Chr(255). InStr returns 0 when the key is absent; for example a gives 0 and is discarded,
    ''' while 5 gives a position and is kept. Setting Handled stops the box from inserting the
    ''' character.
    ''' </summary>
    Private Sub txt_SMTPPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_SMTPPort.KeyPress

        If InStr("1234567890" & Chr(8) & Chr(255).ToString, e.KeyChar.ToString) = 0 Then

            e.Handled = True

        End If

    End Sub

    Private Sub rbtn_Test_Mail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Test_Mail.Click

        _Email_Send_Test_Message()

    End Sub

    ''' <summary>
    ''' Creation runs validation, a second password entry, a name-taken check and a license warning,
    ''' then the create call. Each step that fails shows its warning, resets the cursor and stops.
    ''' </summary>
    Private Sub rbtn_Wheelhouse_Create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Wheelhouse_Create.Click

        WarningBox1.Text = ""
        WarningBox1.Visible = False

        Me.Cursor = Cursors.WaitCursor

        If Not _CheckWheelhousenamePassword() Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim PasswordConfirmForm As New form_OptionsStoragePasswordConfirm

        ' The confirm form is given the typed password, and any result other than OK, including
        ' closing it, stops creation.
        PasswordConfirmForm.Password = txt_Password.Text

        Dim result As DialogResult = PasswordConfirmForm.ShowDialog

        If Not result = System.Windows.Forms.DialogResult.OK Then
            WarningBox1.Text = "The password was not confirmed."
            WarningBox1.Visible = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim Wheelhouse As New Wheelhouse_Web_Services.wheelhouse_services

        Try
            ' Any exception from the existence check is reported as a connection failure, not as
            ' an existing name.
            If Wheelhouse.List_Exists(txt_Wheelhouse_Name.Text) Then
                WarningBox1.Text = "A database with this name already exists."
                WarningBox1.Visible = True
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Catch ex As Exception
            WarningBox1.Text = "Unable to connect to @Cloud."
            WarningBox1.Visible = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try


        If common.g.Settings.License.Key.Length > 0 Then

            ' If We already have a license then we must want to create another storage database
            ' if we already have one. If this is so warn the user that the current database
            ' will be deleted

            Me.Cursor = Cursors.Default

            ' Only an explicit No stops creation; Yes continues with the wait cursor restored.
            If DevComponents.DotNetBar.MessageBoxEx.Show("Creating a new database deletes any existing database you may have created. Do you wish to proceed?", "Create database...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

        End If

        Me.Cursor = Cursors.WaitCursor

        ' List_Create receives the name, the password, the license key and the saved user email.
        ' On success, the three database box values are copied into settings in the same way as
        ' _Wheelhouse_SaveSettings.
        If Wheelhouse.List_Create(txt_Wheelhouse_Name.Text, txt_Password.Text, common.g.Settings.License.Key, common.g.Settings.UserInfo.Email) Then

            WarningBox1.Text = ""
            WarningBox1.Visible = False

            DevComponents.DotNetBar.MessageBoxEx.Show(txt_Wheelhouse_Name.Text & " was created.", "@Cloud...", MessageBoxButtons.OK, MessageBoxIcon.Information)

            common.g.Settings.WheelhouseName = txt_Wheelhouse_Name.Text
            common.g.Settings.WheelhousePassword = txt_Password.Text
            common.g.Settings.WheelHouseEmail = TextBox_Wheelhouse_Email.Text

        Else
            WarningBox1.Text = "Unable to create the database"
            WarningBox1.Visible = True
        End If
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Handles both the name and the password box. Allowed keys are A to Z, a to z, 0 to 9,
    ''' backspace (8) and delete (127); anything else, for example an underscore, is discarded with
    ''' a beep and a warning.
    ''' </summary>
    Private Sub txt_Wheelhouse_Name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Password.KeyPress, txt_Wheelhouse_Name.KeyPress

        ConnectionChanged = True
        WarningBox1.Text = ""
        WarningBox1.Visible = False
        If ((e.KeyChar >= "A" And e.KeyChar <= "Z") Or (e.KeyChar >= "a" And e.KeyChar <= "z") Or (e.KeyChar >= "0" And e.KeyChar <= "9") Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 127) = False Then
            e.Handled = True
            Beep()
            WarningBox1.Text = "Passwords are letters and numbers only."
            WarningBox1.Visible = True
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Deletion first confirms that the typed name exists; if it does not, the boxes are cleared.
    ''' It then asks the user to confirm. With a license key, it deletes the database mapped to that
    ''' key. Otherwise, or if the typed name still exists afterwards, it logs in with name and
    ''' password and deletes only when the login result allows it.
    ''' </summary>
    Private Sub rbtn_Wheelhouse_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Wheelhouse_Delete.Click

        Dim ReturnCode As Integer

        WarningBox1.Text = ""
        WarningBox1.Visible = False

        Dim Wheelhouse As New Wheelhouse_Web_Services.wheelhouse_services

        If Not _CheckWheelhousenamePassword() Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Try
            If Not Wheelhouse.List_Exists(txt_Wheelhouse_Name.Text) Then
                WarningBox1.Text = "The database " & txt_Wheelhouse_Name.Text & " does not exist."
                WarningBox1.Visible = True
                txt_Wheelhouse_Name.Text = ""
                txt_Password.Text = ""
                TextBox_Wheelhouse_Email.Text = ""
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Catch ex As Exception
            WarningBox1.Text = "There was an error trying to find " & txt_Wheelhouse_Name.Text & " in @Cloud."
            WarningBox1.Visible = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        Me.Cursor = Cursors.Default

        If DevComponents.DotNetBar.MessageBoxEx.Show("Are you sure?", "Delete Database...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        If Not IsNothing(common.g) Then
            ' And evaluates both operands. The name length was already checked by the guard, so
            ' the license key is what decides this path.
            If common.g.Settings.License.Key.Length > 0 And txt_Wheelhouse_Name.TextLength > 0 Then

                ' If this user has a license then we can see if there is a database
                ' already created and override the given database name with the mapped 
                ' one.

                ' This means that the user cannot mess around with other databases.

                Try
                    ' Deletes whatever database the license key maps to, whatever name was typed.
                    ' The existence check that follows shows whether that was the typed one.
                    ' Example: the key maps to abc and the user typed abc, so abc is gone and the
                    ' boxes and settings are cleared. If the user typed xyz and it still exists,
                    ' control goes on to the login path.
                    Wheelhouse.List_DeleteByLicenseKey(common.g.Settings.License.Key)
                    If Not Wheelhouse.List_Exists(txt_Wheelhouse_Name.Text) Then

                        Dim databasename As String

                        databasename = txt_Wheelhouse_Name.Text
                        txt_Wheelhouse_Name.Text = ""
                        txt_Password.Text = ""
                        TextBox_Wheelhouse_Email.Text = ""
                        ' The boxes were just emptied, so these three settings become empty
                        ' strings.
                        common.g.Settings.WheelhouseName = txt_Wheelhouse_Name.Text
                        common.g.Settings.WheelhousePassword = txt_Password.Text
                        common.g.Settings.WheelHouseEmail = TextBox_Wheelhouse_Email.Text
                        Me.Cursor = Cursors.Default


                        DevComponents.DotNetBar.MessageBoxEx.Show("The database has been deleted", "@Cloud...", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Exit Sub

                    End If
                Catch ex As Exception
                    WarningBox1.Text = "Unable to connect to @Cloud."
                    WarningBox1.Visible = True

                    Me.Cursor = Cursors.Default
                    Exit Sub
                End Try

            End If
        End If

        If Not _CheckWheelhousenamePassword() Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The login result drives the branch: 2 deletes the database, 1 means a wrong password, 0
        ' means not found, and -1 means a service error. Any other value only resets the cursor.
        ReturnCode = Wheelhouse.List_Login(txt_Wheelhouse_Name.Text, txt_Password.Text)

        If ReturnCode = 2 Then

            Wheelhouse.List_Delete(txt_Wheelhouse_Name.Text)
            Dim databasename As String
            databasename = txt_Wheelhouse_Name.Text
            txt_Wheelhouse_Name.Text = ""
            txt_Password.Text = ""

            Me.Cursor = Cursors.Default

            DevComponents.DotNetBar.MessageBoxEx.Show("A database with the name " & databasename & " has been deleted", "@Cloud...", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ElseIf ReturnCode = 1 Then

            WarningBox1.Text = "Password is not correct."
            WarningBox1.Visible = True


        ElseIf ReturnCode = 0 Then
            WarningBox1.Text = "The database " & txt_Wheelhouse_Name.Text & " was not found."
            WarningBox1.Visible = True
        ElseIf ReturnCode = -1 Then
            WarningBox1.Text = "There was a @Cloud error."
            WarningBox1.Visible = True
        End If
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Builds one status sentence step by step. It starts as the failure text and is replaced only
    ''' when Ping returns text containing OK. If Ping does not return OK, the failure text is still
    ''' shown in an information box. A blank name stops after the connection line.
    ''' </summary>
    Private Sub rbtn_Wheelhouse_Ping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Wheelhouse_Ping.Click

        WarningBox1.Text = ""
        WarningBox1.Visible = False

        Dim strText As String = "Unable to connect to @Cloud"
        Dim wheelhouse As New Wheelhouse_Web_Services.wheelhouse_services

        Me.Cursor = Cursors.WaitCursor

        Try
            If InStr(wheelhouse.Ping, "OK") > 0 Then
                strText = "Able to connect, name not provided."
                If txt_Wheelhouse_Name.Text.Length > 0 Then

                    ' For an existing database, the message adds the creation date, its age in
                    ' days when the date parses, and whether the database is licensed.
                    If wheelhouse.List_Exists(txt_Wheelhouse_Name.Text) Then
                        strText = "Able to connect to the database " & txt_Wheelhouse_Name.Text & "."
                        Dim dateCreated As String
                        dateCreated = wheelhouse.List_GetDateCreated(txt_Wheelhouse_Name.Text)
                        If dateCreated.Length > 0 Then
                            strText = strText & " The date created is " & dateCreated & "."
                            If IsDate(dateCreated) Then
                                ' IsDate and CDate parse using the current culture. DateDiff by
                                ' day counts calendar-day boundaries, so a database created
                                ' yesterday at 23:00 and checked today at 01:00 is 1 day old.
                                Dim DaysOld As Long = DateAndTime.DateDiff(DateInterval.Day, CDate(dateCreated), Date.Now)
                                strText = strText & " The age in days is " & DaysOld.ToString & "."
                            End If
                        End If
                        If wheelhouse.List_IsLicensed(txt_Wheelhouse_Name.Text) Then
                            strText = strText & " The database is licensed."
                        Else
                            strText = strText & " The database is not yet licensed."
                        End If
                    Else
                        ' When the typed name is missing, a license key lets the message name the
                        ' database mapped to that key, if there is one.
                        If common.g.Settings.License.Key.Length > 0 Then
                            Dim databasename As String
                            databasename = wheelhouse.List_FromKey(common.g.Settings.License.Key)
                            If databasename.Length > 0 Then
                                strText = "Able to connect. The database " & txt_Wheelhouse_Name.Text & " does not exist. Your database is " & databasename
                            Else
                                strText = "Able to connect. The database " & txt_Wheelhouse_Name.Text & " does not exist and there is no database for this user."
                            End If
                        Else
                            strText = "Able to connect. The database " & txt_Wheelhouse_Name.Text & " does not exist."

                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            WarningBox1.Text = "Unable to connect to @Cloud"
            WarningBox1.Visible = True

            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        Me.Cursor = Cursors.Default

        DevComponents.DotNetBar.MessageBoxEx.Show(strText, "@Cloud...", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Custom button on the email box: logs in with the typed name and password, then fetches the
    ''' database's email. Results -1, 0 and 1 show warnings. Any other result, such as 2, fetches
    ''' the email. The box is cleared first, so every failure leaves it empty.
    ''' </summary>
    Private Sub TextBox_Wheelhouse_Email_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Wheelhouse_Email.ButtonCustomClick

        WarningBox1.Text = ""
        WarningBox1.Visible = False

        If Not _CheckWheelhousenamePassword() Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Try

            TextBox_Wheelhouse_Email.Text = ""

            Dim Return_Code As Integer
            Dim Wheelhouse As New Wheelhouse_Web_Services.wheelhouse_services

            Return_Code = Wheelhouse.List_Login(txt_Wheelhouse_Name.Text, txt_Password.Text)

            Select Case Return_Code

                Case -1
                    WarningBox1.Text = "There was an error in @Cloud."
                    WarningBox1.Visible = True
                    Me.Cursor = Cursors.Default
                    Exit Sub
                Case 0
                    WarningBox1.Text = "This database does not exist."
                    WarningBox1.Visible = True
                    Me.Cursor = Cursors.Default
                    Exit Sub
                Case 1
                    WarningBox1.Text = "The password is not correct"
                    WarningBox1.Visible = True
                    Me.Cursor = Cursors.Default
                    Exit Sub
                Case Else

                    TextBox_Wheelhouse_Email.Text = Wheelhouse.List_Get_Email(txt_Wheelhouse_Name.Text)

            End Select

        Catch ex As Exception

            TextBox_Wheelhouse_Email.Text = ""

            WarningBox1.Text = "Unable to connect to @Cloud"
            WarningBox1.Visible = True

        End Try

        Me.Cursor = Cursors.Default

    End Sub

End Class
End Namespace
