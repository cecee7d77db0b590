' Handles the cloud account and template/campaign part of the options dialog. The account handlers
' check a database name against the wheelhouse_services web service, then mail or change its
' password, or save the connection settings. The template and campaign handlers replace or reload
' the shared objects in common.g and then raise TemplateChanged or CampaignChanged so listeners
' can reload. Most of them first refresh the panel with _Template_Campaign_ShowSettings. Problems
' are shown in the shared WarningBox1 or a message box. Each handler that sets the wait cursor
' puts the default cursor back on every exit path.
Imports System.ComponentModel
Imports System.IO.File
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Text.RegularExpressions

Namespace MinoNix
Partial Public Class form_Options
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Parameterless signatures for the CampaignChanged and TemplateChanged notifications raised
    ''' below; subscribers get no data and must read the new state from common.g themselves.
    ''' </summary>
    Public Delegate Sub CampaignChangedEventHandler()
    Public Delegate Sub TemplateChangedEventHandler()

    ''' <summary>
    ''' Clears any earlier warning, then makes two service calls in order: List_Exists guards
    ''' SendPassword, so no mail is requested for an empty or unknown name. A failure in either call
    ''' is caught and reported separately.
    ''' </summary>
    Private Sub rbtn_Wheelhouse_SendPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Password.ButtonCustomClick
        'send the password back to the user's email
        WarningBox1.Text = ""
        WarningBox1.Visible = False
        Me.Cursor = Cursors.WaitCursor
        If txt_Wheelhouse_Name.TextLength = 0 Then
            WarningBox1.Text = "You must enter a database name."
            WarningBox1.Visible = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim vWheelhouse As New Wheelhouse_Web_Services.wheelhouse_services
        Try
            If vWheelhouse.List_Exists(txt_Wheelhouse_Name.Text) = False Then
                WarningBox1.Text = "This database does not exist."
                WarningBox1.Visible = True
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Catch exp As Exception
            WarningBox1.Text = "Unable to confirm this database."
            WarningBox1.Visible = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Try
            Me.Cursor = Cursors.WaitCursor
            vWheelhouse.SendPassword(txt_Wheelhouse_Name.Text, common.g.Settings.UserInfo.Name, 0)
        Catch exp As Exception
            Me.Cursor = Cursors.Default
            MessageBoxEx.Show("Unable to send a message.", "Send Password", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
        MessageBoxEx.Show("Your password has been sent.", "Send Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Only warns and blocks nothing. An empty box clears the warning instead of flagging it.
    ''' </summary>
    Private Sub TextBox_Wheelhouse_Email_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Wheelhouse_Email.TextChanged
        If TextBox_Wheelhouse_Email.TextLength = 0 Then
            WarningBox1.Text = ""
            WarningBox1.Visible = False
            Exit Sub
        End If
        If Regex.IsMatch(TextBox_Wheelhouse_Email.Text, "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$") Then
            WarningBox1.Text = ""
            WarningBox1.Visible = False
        Else
            WarningBox1.Text = "Email address is not well formed"
            WarningBox1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Verifies the current name and password with List_Login before asking for a new password. It
    ''' then fetches the account email and submits the change with List_Change.
    ''' </summary>
    Private Sub rbtn_Wheelhouse_ChangePassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Password.ButtonCustom2Click
        Dim vNewPass As String
        Dim vPasswordChange As form_OptionsStoragePasswordChange

        WarningBox1.Text = ""
        WarningBox1.Visible = False
        ' _CheckWheelhousenamePassword returning False ends the handler before any service call is
        ' made.
        If _CheckWheelhousenamePassword() = False Then Exit Sub

        Dim vAccount As New Wheelhouse_Web_Services.wheelhouse_services
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only -1, 0 and 1 stop here. Any other return value falls through and counts as a
            ' good login, so a result of 2 leads on to the new-password dialog.
            Select Case vAccount.List_Login(txt_Wheelhouse_Name.Text, txt_Password.Text)
                Case -1
                    WarningBox1.Text = "There was an error in @Cloud."
                    WarningBox1.Visible = True
                    Me.Cursor = Cursors.Default
                    Return
                Case 0
                    WarningBox1.Text = "This database does not exist."
                    WarningBox1.Visible = True
                    Me.Cursor = Cursors.Default
                    Return
                Case 1
                    WarningBox1.Text = "The current password is not correct"
                    WarningBox1.Visible = True
                    Me.Cursor = Cursors.Default
                    Return
            End Select
        Catch exp As Exception
            WarningBox1.Text = "Unable to connect with @Cloud"
            WarningBox1.Visible = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default

        vPasswordChange = New form_OptionsStoragePasswordChange
        If vPasswordChange.ShowDialog <> Windows.Forms.DialogResult.OK Then
            vPasswordChange.Dispose()
            WarningBox1.Text = ""
            WarningBox1.Visible = False
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The password is read before Dispose so the value is captured while the dialog object is
        ' still intact.
        vNewPass = vPasswordChange.Password
        vPasswordChange.Dispose()
        ' A Nothing or zero-length new password is handled as a silent cancel: the warning is
        ' cleared and no service call is made.
        If IsNothing(vNewPass) Then
            WarningBox1.Text = ""
            WarningBox1.Visible = False
            Cursor = Cursors.Default
            Exit Sub
        End If
        If vNewPass.Length = 0 Then
            WarningBox1.Text = ""
            WarningBox1.Visible = False
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim sEmail As String = vAccount.List_Get_Email(txt_Wheelhouse_Name.Text)
            ' The database name is passed in both of the first two positions, followed by the old
            ' and new passwords, the license key and the email fetched just above.
            If vAccount.List_Change(txt_Wheelhouse_Name.Text, txt_Wheelhouse_Name.Text, _
                                    txt_Password.Text, vNewPass, common.g.Settings.License.Key, sEmail) Then
                WarningBox1.Text = ""
                WarningBox1.Visible = False
                Me.Cursor = Cursors.Default
                MessageBoxEx.Show("Your password has been changed.", "C h a n g e  P a s s w o r d ...", _
                                  MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' On success the box keeps the new password, so later logins and saves use it. On
                ' failure or exception it is emptied instead.
                txt_Password.Text = vNewPass
            Else
                WarningBox1.Text = "The password change failed."
                WarningBox1.Visible = True
                Me.Cursor = Cursors.Default
                MessageBoxEx.Show("Your password change failed.", "C h a n g e  P a s s w o r d ...", _
                                  MessageBoxButtons.OK, MessageBoxIcon.Error)
                txt_Password.Text = ""
            End If
        Catch exp As Exception
            WarningBox1.Text = "The password change failed."
            WarningBox1.Visible = True
            Me.Cursor = Cursors.Default
            MessageBoxEx.Show("Your password change failed.", "C h a n g e  P a s s w o r d ...", _
                              MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_Password.Text = ""
        End Try
    End Sub

    Private Sub rbtn_Wheelhouse_SaveConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Wheelhouse_SaveConnection.Click
        ' The form's account values are gathered by _Wheelhouse_SaveSettings before
        ' common.g.Settings.SaveSettings persists the settings object, so this order matters.
        _Wheelhouse_SaveSettings()
        common.g.Settings.SaveSettings()
        MessageBoxEx.Show("Your account information has been saved.", _
                          "Save Account Information...", _
                          MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Rebuilds the contact and deal field properties from the defaults set in code, refreshes the
    ''' panel and notifies listeners. The message reads TemplateName after the reset, so it names
    ''' the default template.
    ''' </summary>
    Private Sub rbtn_Template_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Template_Reset.Click

        ' --- Clear all properties and reload defaults from code ---
        common.g.Contact_Template.SetContactFieldProperties()
        common.g.Deal_Template.SetDealFieldProperties()

        _Template_Campaign_ShowSettings()
        RaiseEvent TemplateChanged()
        MessageBoxEx.Show("The template has been reset to " & common.g.Contact_Template.TemplateName,
                           "R e s e t   T e m p l a t e...",
                           MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub rbtn_Template_Choose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Template_Choose.Click
        Dim oOpenTemplate As OpenFileDialog

        oOpenTemplate = New OpenFileDialog
        oOpenTemplate.Filter = "Sales Office Template (*.template)|*.template"
        oOpenTemplate.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\MinoNix\Templates"
        If oOpenTemplate.ShowDialog() = DialogResult.Cancel Then
            oOpenTemplate.Dispose()
            Exit Sub
        End If
        ' The XML is read into a dataset_Template_10 first. If reading throws, the handler reports
        ' it and exits before either template is cleared.
        Dim oData As New dataset_Template_10
        Try
            oData.ReadXml(oOpenTemplate.FileName)
        Catch exp As Exception
            MessageBoxEx.Show("Error opening template: " & exp.Message, "O p e n  T e m p l a t e...", _
                              MessageBoxButtons.OK, MessageBoxIcon.Error)
            oOpenTemplate.Dispose()
            Exit Sub
        End Try
        'Initialize the template with the defaults and then overload it with the settings as given
        common.g.Contact_Template.ClearProperties()
        common.g.Contact_Template.FromDataSet(oData, False, True)
        common.g.Deal_Template.ClearProperties()
        common.g.Deal_Template.FromDataSet(oData, True, False)
        ' The panel is refreshed before Install, so lbl_TemplateName already shows the new name in
        ' the success message. If Install returns False, the in-memory templates stay loaded from
        ' the file and only ErrorMessage is shown.
        _Template_Campaign_ShowSettings()
        If common.g.Contact_Template.Install(oData) Then
            RaiseEvent TemplateChanged()
            MessageBoxEx.Show("The template " & lbl_TemplateName.Text & " has been installed on this computer.", _
                              "I n s t a l l  T e m p l a t e...", _
                              MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBoxEx.Show(common.g.Contact_Template.ErrorMessage, "I n s t a l l  T e m p l a t e...", _
                              MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        oOpenTemplate.Dispose()
    End Sub

    Private Sub rbtn_Campaign_Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Campaign_Reset.Click
        ' Replaces the global campaign with a fresh cls_Campaign and installs it. Anything holding
        ' the old instance keeps it until it reacts to CampaignChanged.
        common.g.Campaign = New cls_Campaign
        common.g.Campaign.Install()
        _Template_Campaign_ShowSettings()
        RaiseEvent CampaignChanged()
        MessageBoxEx.Show("The template has been reset on this computer.", _
                          "R e s e t   T e m p l a t e...", _
                          MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub rbtn_Campaign_Choose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Campaign_Choose.Click
        Dim Open_Campaign_Dialog As New OpenFileDialog

        With Open_Campaign_Dialog
            .Title = "I n s t a l l  C a m p a i g n..."
            .Filter = "Campaign files (*.campaign)|*.campaign|All files (*.*)|*.*"
            .ValidateNames = True
            .AddExtension = True
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\MinoNix\Campaigns"
        End With

        ' modal dialog
        If Open_Campaign_Dialog.ShowDialog() = DialogResult.Cancel Then
            Open_Campaign_Dialog.Dispose()
            Exit Sub
        End If

        ' load new
        If Not common.g.Campaign.LoadFromFile(Open_Campaign_Dialog.FileName) Then
            MessageBoxEx.Show(common.g.Campaign.ErrorMessage, "I n s t a l l   C a m p a i g n...", _
                              MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Open_Campaign_Dialog.Dispose()
            Exit Sub
        End If
        common.g.Campaign.Install()

        ' notify of change
        RaiseEvent CampaignChanged()
        MessageBoxEx.Show("The campaign " & IO.Path.GetFileName(Open_Campaign_Dialog.FileName) & " has been installed.", _
                          "I n s t a l l   C a m p a i g n...", _
                          MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Open_Campaign_Dialog.Dispose()
    End Sub

    Private Sub rbtn_Template_Download_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Template_Download.Click
        ' The Style flags (True, False) put the selector in template mode. Any result other than
        ' Cancel installs the chosen template.
        Dim oDefnSel As New form_DefinitionSelector

        oDefnSel.Style(True, False, "@C l o u d  I n s t a l l  T e m p l a t e...")
        If oDefnSel.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            oDefnSel.Dispose()
            Exit Sub
        End If
        ' InstallTemplate runs on the closed dialog, so Dispose must come after it.
        oDefnSel.InstallTemplate()
        _Template_Campaign_ShowSettings()
        RaiseEvent TemplateChanged()
        oDefnSel.Dispose()
    End Sub

    Private Sub rbtn_Campaign_Download_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Campaign_Download.Click
        Dim oDefnSel As New form_DefinitionSelector

        ' Same flow as the template download but with flags (False, True). It ends with
        ' InstallCampaign and the CampaignChanged notification.
        oDefnSel.Style(False, True, "@C l o u d  I n s t a l l  C a m p a i g n...")
        If oDefnSel.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            oDefnSel.Dispose()
            Exit Sub
        End If
        oDefnSel.InstallCampaign()
        _Template_Campaign_ShowSettings()
        RaiseEvent CampaignChanged()
        oDefnSel.Dispose()
    End Sub

End Class
End Namespace
