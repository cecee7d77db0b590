' Connects the calling screen's contact fields to cls_Contact objects kept in the pipeline's
' Contacts collection. The Display_Item overloads look up a contact, clear the form and fill it.
' Edits go back through _Item_Update_From_Fields, which can also append a call summary to the
' journal. Local_Contact holds whichever contact is on screen, and the create, clone, delete and
' clear methods keep it consistent with the pipeline. Events report created and deleted contacts
' to the host, and the Load handler restores dialing, script and account settings from
' My.Settings.
Imports DevComponents.DotNetBar
Imports Microsoft.Win32
Imports System.IO.Ports
Imports VB = Microsoft.VisualBasic
Imports System.Management
Imports System.Runtime.InteropServices
Imports Library.StrikeIron.FreshAddressVerify1
Namespace Library
Partial Public Class control_Calling
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
        ' The control always starts in calling mode.
        _ModeIsCalling = True
    End Sub

#Region "Contact item - UI"

#Region "Content updates from the UI to the object"
    Friend LogFile As cls_LogFile

    ''' <summary>
    ''' The contact on screen. It is replaced by an empty cls_Contact rather than Nothing when the
    ''' display is cleared, so ID comparisons elsewhere do not need a null check.
    ''' </summary>
    Private Local_Contact As New cls_Contact
    Private m_LogFileName As String = "actionlog.xml"
    ''' <summary>
    ''' Stays True while the Load handler restores settings into the controls, and is set False only
    ''' as the Load handler's last step.
    ''' </summary>
    Friend ByPass As Boolean = True
    Private serialPort As New SerialPort


    Dim m_SizeScripts As Boolean = True

    '**************************************************************************************************************
    '_Item_Update_From_Fields()
    Private Sub _Item_Update_From_Fields(ByVal TheItem As cls_Contact, Optional ByVal AddCallInfo As Boolean = True)
        ' Defaults to the current time, so a journal entry is still dated when the call start
        ' field does not hold a valid date.
        Dim d As Date

        ' name
        TheItem.Data(Me.TheTemplate.ContactIndex) = _BuildNameFromFields()

        ' fill the address lines
        For i = 0 To 5
            TheItem.Address(i) = Me.Control_Address1(i)
        Next

        ' copy into the array
        TheItem.Data(Me.TheTemplate.CompanyIndex) = Me.TextBox_Company.Text
        ' Role, mobile, fax and home phone use fixed Data slots 3, 6, 7 and 8, while name,
        ' company, email and phone go through the template's index properties.
        TheItem.Data(3) = Me.TextBox_Role_Title.Text
        TheItem.Data(Me.TheTemplate.EmailIndex) = Me.TextBox_Email.Text

        TheItem.Data(Me.TheTemplate.PhoneIndex) = Me.TextBox_Phone.Text
        TheItem.Data(6) = Me.TextBox_Mobile.Text
        TheItem.Data(7) = Me.TextBox_Fax.Text
        TheItem.Data(8) = Me.TextBox_HomePhone.Text

        TheItem.ProgressValue = Me.SliderItem_Progress.Value
        ' The rating is written only if the user changed it after _Display_Item recorded
        ' m_OriginalRating, so an untouched rating widget never overwrites the stored value.
        If Me.m_OriginalRating <> Me.RatingItem1.Rating Then
            TheItem.RatingValue = Me.RatingItem1.Rating
        End If

        TheItem.Journal = Me.TextBox_Journal.Text
        TheItem.Journal1 = Me.TextBox_Journal1.Text
        TheItem.Journal2 = Me.TextBox_Journal2.Text

        ' Callers that only save edits, such as cloning or opening the letter dialog, pass False
        ' so that no call entry is added to the journal.
        If AddCallInfo = True Then

            d = Now()
            ' Call start
            If IsDate(Me.txt_Call_Start.Text) = True Then
                d = CDate(txt_Call_Start.Text)
            End If


            Dim the_string As String = Me._CallSummaryString()
            ' An empty summary means nothing was entered for the call, so the journal is left
            ' alone.
            If the_string.Length > 0 Then

                ' add the call summary to the journal
                TheItem.Journal_Add_Entry(the_string, True, d)
                ' The journal box is reloaded from the contact so that it shows the entry just
                ' added.
                Me.TextBox_Journal.Text = TheItem.Journal
            End If
        End If

    End Sub


    ''' <summary>
    ''' Builds the text of a call journal entry from the duration, the selected result and the
    ''' notes. For example, "00:03:12", "Left message" and "call back" give "Call 00:03:12 Left
    ''' message - call back". With notes only, the trimmed part is empty and the result is "Call  -
    ''' call back". If all three are empty, the result is an empty string.
    ''' </summary>
    Private Function _CallSummaryString() As String
        Dim s As String = ""

        s = s + Trim(txt_Call_Duration.TextBox.Text + " " + Me.ListBox_Results.Text)
        If Me.txt_Call_Notes.TextLength > 0 Then s += " - " + Me.txt_Call_Notes.Text
        If s.Length > 0 Then s = "Call " + s

        Return s
    End Function
#End Region

#Region "Content updates from the object to the UI"
    ''' <summary>
    ''' Clears the form only when the contact on screen is among the given keys, for example after
    ''' those contacts were deleted elsewhere. It stops at the first match.
    ''' </summary>
    Friend Sub Display_Clear(ByVal ItemKeys As ArrayList)
        If Me.ThePipeline Is Nothing Then Exit Sub
        If Me.ThePipeline.Contacts Is Nothing Then Exit Sub
        If Me.ThePipeline.Contacts.Count = 0 Then Exit Sub

        ' The guards above return early when the pipeline is missing or has no contacts, so the
        ' form is then left as it is.
        For Each s As String In ItemKeys
            If Me.Local_Contact.ID = s Then
                Me.Display_Clear()
                Me.Local_Contact = New cls_Contact
                Exit For
            End If
        Next

    End Sub
    Friend Sub Display_Clear(ByVal ItemKey As String)
        If Me.ThePipeline Is Nothing Then Exit Sub
        If Me.ThePipeline.Contacts Is Nothing Then Exit Sub
        If Me.ThePipeline.Contacts.Count = 0 Then Exit Sub


        ' Single-key form of the check above. Local_Contact is reset to a blank contact, so later
        ' ID comparisons no longer match the removed one.
        If Me.Local_Contact.ID = ItemKey Then
            Me.Display_Clear()
            Me.Local_Contact = New cls_Contact
        End If
    End Sub
    ''' <summary>
    ''' Empties both the call fields and the contact fields but leaves Local_Contact as it is.
    ''' </summary>
    Friend Sub Display_Clear()

        Me._Reset_Call_Fields()
        ' Common fields
        _Reset_Item_Fields()

    End Sub
    ''' <summary>
    ''' Blanks the text fields, scripts, link list and status labels. The progress slider and rating
    ''' are not touched here, because _Display_Item sets them.
    ''' </summary>
    Friend Sub _Reset_Item_Fields()


        ' Personal
        cbo_Salutation.Text = ""
        Me.Control_Address1.Clear()
        TextBox_Email.Text = ""

        TextBox_First.Text = ""
        TextBox_Company.Text = ""

        TextBox_Fax.Text = ""
        TextBox_Mobile.Text = ""
        TextBox_HomePhone.Text = ""

        TextBox_Journal.Text = ""
        TextBox_Journal1.Text = ""
        TextBox_Journal2.Text = ""

        TextBox_Last.Text = ""
        TextBox_Phone.Text = ""
        TextBox_Role_Title.Text = ""
        TextBox_Script1.Text = ""
        TextBox_Script2.Text = ""
        TextBox_Script3.Text = ""
        Me.ExpandablePanel_Contact.TitleText = "Contact"


        cbo_ItemLinks.Items.Clear()

        Me.cbo_Search_LinkName.Text = ""

        Me.ExpandablePanel_CheckEmail.Enabled = False
        ' Email verification stays disabled until a contact with an address is shown.
        Me.ExpandablePanel_CheckEmail.TitleText = "Verify The Current Email Address [No current email address]"

        Me.Label_StrikeIron_DoNotCall.Text = ""
    End Sub

    '**************************************************************************************************************
    '_Display_Item() 
    Private Sub _Display_Item(ByVal TheItem As cls_Contact, Optional ByVal NewItem As Boolean = False)
        Dim the_address As clsAddress
        Dim the_string As String

        ' Every Data index below comes from the template, so nothing is shown until the Load
        ' handler has created it.
        If Me.TheTemplate Is Nothing Then Exit Sub
        ' A Nothing contact clears the form instead of showing stale data.
        If TheItem Is Nothing Then
            Display_Clear()
            Exit Sub
        End If

        Me._Reset_Call_Fields()

        the_address = New clsAddress

        ' Load up the labels for the fields
        Try
            the_string = TheItem.Data(Me.TheTemplate.ContactIndex)

            ' The stored name is one string that clsAddress splits into first name, last name and
            ' salutation.
            TextBox_First.Text = the_address.FirstName(the_string)
            TextBox_Last.Text = the_address.LastName(the_string)
            cbo_Salutation.Text = the_address.Salutation(the_string)
        Catch ex As Exception

        End Try


        ' phones
        Try

            TextBox_Phone.Text = TheItem.Data(5)
            TextBox_Mobile.Text = TheItem.Data(6)
            TextBox_Fax.Text = TheItem.Data(7)
            TextBox_HomePhone.Text = TheItem.Data(8)
        Catch ex As Exception

        End Try


        ' Get the addresses
        For i = 0 To 5
            Me.Control_Address1(i) = TheItem.Address(i)
        Next

        ' all other data fields
        Try

            TextBox_Company.Text = TheItem.Data(Me.TheTemplate.CompanyIndex)
            TextBox_Email.Text = TheItem.Data(Me.TheTemplate.EmailIndex)
            TextBox_Role_Title.Text = TheItem.Data(Me.TheTemplate.TitleRoleIndex)
        Catch ex As Exception

        End Try


        ' Get the extended information
        Try

            TextBox_Journal.Text = TheItem.Journal
            TextBox_Journal1.Text = TheItem.Journal1
            TextBox_Journal2.Text = TheItem.Journal2
        Catch ex As Exception

        End Try


        ' The stored progress is clamped to the slider range before assigning. For example, with a
        ' range of 0 to 100, a stored 130 shows as 100 and a stored -5 shows as 0.
        Dim pv As Integer = TheItem.ProgressValue
        If pv < Me.SliderItem_Progress.Minimum Then pv = Me.SliderItem_Progress.Minimum
        If pv > Me.SliderItem_Progress.Maximum Then pv = Me.SliderItem_Progress.Maximum
        Me.SliderItem_Progress.Value = pv

        Me.RatingItem1.Rating = TheItem.RatingValue
        ' Remembered so that _Item_Update_From_Fields can tell whether the user changed the
        ' rating.
        Me.m_OriginalRating = Me.RatingItem1.Rating
        SetContactPanelTitle()

        ' check for each script that is selected and refresh the browser
        If rbtn_Browser_Pinned.Checked = False Then
            If TabControl_Script.SelectedTab Is TabItem_GoogleCompany Then
                TabItem_GoogleCompany_Click(New Object(), New EventArgs())

            ElseIf TabControl_Script.SelectedTab Is TabItem_GoogleContact Then
                TabItem_GoogleContact_Click(New Object(), New EventArgs())

            ElseIf TabControl_Script.SelectedTab Is TabItem_GoogleMap Then
                TabItem_GoogleMap_Click(New Object(), New EventArgs())

            ElseIf TabControl_Script.SelectedTab Is TabItem_YahooPeople Then
                TabItem_YahooPeople_Click(New Object(), New EventArgs())

            ElseIf TabControl_Script.SelectedTab Is TabItem_Google_Email Then
                TabItem_Google_Email_Click(New Object(), New EventArgs())

            End If
        End If

        ' if the auto loading of time is on, load the time too
        If Me.chk_Time_Auto.Checked = True Then

            Me._StartTime()

        End If
    End Sub

    ''' <summary>
    ''' Builds the panel title from salutation, names and the active phone number. For example,
    ''' "Mr", "John" and "Smith" at 555 1234 give "Mr John Smith  at 555 1234". The double space
    ''' comes from the trailing space after the last name plus " at ".
    ''' </summary>
    Private Sub SetContactPanelTitle()
        Dim s As String = ""

        ' name
        If Me.cbo_Salutation.Text.Length > 0 Then s = Me.cbo_Salutation.Text + " "
        If Me.TextBox_First.TextLength > 0 Then s = s + Me.TextBox_First.Text + " "
        If Me.TextBox_Last.TextLength > 0 Then s = s + Me.TextBox_Last.Text + " "

        ' number
        Dim num As String
        num = Me._ActivePhoneNumber()
        If num.Length > 0 Then s = s + " at " + num.Trim

        ' set the panel title
        Me.ExpandablePanel_Contact.TitleText = s

    End Sub
#End Region

#Region "Exposure to main form - Contacts Results, using one campaign at a time"
    ''' <summary>
    ''' Rebuilds the result list from the campaign's Results rows, one cls_Call_Result per row. It
    ''' returns without changes when the campaign or its Results table is Nothing.
    ''' </summary>
    Public Sub LoadResults(ByVal TheCampaign As cls_Campaign)

        If IsNothing(TheCampaign) = True Then Exit Sub

        If IsNothing(TheCampaign.Dataset.Results) = True Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Me.ListBox_Results.Items.Clear()

        Dim aresult As New cls_Call_Result
        Dim aresults As dataset_Campaign.ResultsRow
        For Each aresults In TheCampaign.Dataset.Results.Rows
            aresult = New cls_Call_Result
            aresult.RowLoad(aresults)
            Me.ListBox_Results.Items.Add(aresult)
        Next
        ' A final "Reset" entry is always appended after the campaign's own results.
        aresult = New cls_Call_Result
        aresult.NameOfResult = "Reset"
        Me.ListBox_Results.Items.Add(aresult)

        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Control's events"

    Private Sub control_Calling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' A fresh template is created on each load, and its labels must be set before the journal
        ' tab captions are read from it.
        Me.TheTemplate = New cls_Template

        Me.TheTemplate.Set_Contacts_Data_Labels()

        Me.TabItem_Journal2.Text = Me.TheTemplate.Journal1Name
        Me.TabItem_Journal3.Text = Me.TheTemplate.Journal2Name

        Me.Local_Contact = New cls_Contact

        Me.chk_Time_Auto.Checked = My.Settings.Call_AutoTime
        Me._LoadDialingPorts()
        Me.cbo_Dialer.ControlText = My.Settings.CallPortName

        Me.TextBoxItem_AreaCode.TextBox.Text = My.Settings.Call_AreaCode
        Me.TextBoxItem_Prefix.TextBox.Text = My.Settings.Call_LDPrefix
        Me.TextBoxItem_OutsideLine.TextBox.Text = My.Settings.Call_OutsideLine

        ' call phone set up
        Select Case My.Settings.Call_WhichPhone
            Case "Business"
                Me.rdo_AutoDial_Phone.Checked = True
                Me.TextBox_Phone.BackColor = Me.PanelEx_Phone.Style.BackColor1.Color
            Case "Mobile"
                Me.rdo_AutoDial_Mobile.Checked = True
                Me.TextBox_Mobile.BackColor = Me.PanelEx_Phone.Style.BackColor1.Color
            Case "Fax"
                Me.rdo_AutoDial_Fax.Checked = True
                Me.TextBox_Fax.BackColor = Me.PanelEx_Phone.Style.BackColor1.Color
            Case "Home"
                Me.rdo_AutoDial_Home.Checked = True
                Me.TextBox_HomePhone.BackColor = Me.PanelEx_Phone.Style.BackColor1.Color
        End Select

        ' With no campaign set yet, LoadResults returns at once and leaves the result list empty.
        Me.LoadResults(Me.TheCampaign)

        Me._LoadLinkSuggestions()

        Me._LoadTaskButtons()

        Me._FillSalutationList()


        ' Default script titles are used when no campaign is attached. Display_Item later replaces
        ' them with the campaign's names.
        If Me.TheCampaign Is Nothing Then
            Me.ExpandablePanel_Script1.TitleText = "Contact"
            Me.ExpandablePanel_Script2.TitleText = "Voice mail"
            Me.ExpandablePanel_Script3.TitleText = "Executive assistant"
        Else
            Me.ExpandablePanel_Script1.TitleText = Me.TheCampaign.Script1Name
            Me.ExpandablePanel_Script2.TitleText = Me.TheCampaign.Script2Name
            Me.ExpandablePanel_Script3.TitleText = Me.TheCampaign.Script3Name
        End If
        ScriptColor(1, My.Settings.Call_Script1_Forecolor, My.Settings.Call_Script1_Backcolor)
        ScriptColor(2, My.Settings.Call_Script2_Forecolor, My.Settings.Call_Script2_BackColor)
        ScriptColor(3, My.Settings.Call_Script3_Forecolor, My.Settings.Call_Script3_BackColor)

        Me.SetColors()

        Me.TextBox_StrikeIronUserID.Text = My.Settings.StrikeIronUserID
        Me.TextBox_StrikeIronPassword.Text = My.Settings.StrikeIronPassword
        ByPass = False

    End Sub

    Private Sub _LoadTaskButtons()

        ' The tag holds the task description for each deal task button. The New button's tag is
        ' empty.
        Me.rbtn_Deals_Task_Call.Tag = "Call"
        Me.rbtn_Deals_Task_Email.Tag = "Send email"
        Me.rbtn_Deals_Task_Document.Tag = "Send document"
        Me.rbtn_Deals_Task_New.Tag = ""

    End Sub

    ' => Bubble Items -------------------------------------------------------- 
    Public Sub Display_Change_Item(ByVal TheItem As cls_Contact)
        ' Only a change to the contact on screen causes a refresh, and it reloads that contact by
        ' ID from the pipeline.
        If IsNothing(TheItem) = True Then Exit Sub

        If IsNothing(Me.Local_Contact) = True Then Exit Sub

        If TheItem.ID = Me.Local_Contact.ID Then
            Me.Display_Item(TheItem.ID)
        End If
    End Sub

    ''' <summary>
    ''' Looks up the key in the pipeline and displays the match. Local_Contact is first replaced by
    ''' an empty contact, so it never keeps pointing at a contact that is not found.
    ''' </summary>
    Public Sub Display_Item(ByVal ItemKey As String)
        Me._Reset_Call_Fields()
        Me.Local_Contact = New cls_Contact

        If Me.ThePipeline Is Nothing Then Exit Sub
        If Me.ThePipeline.Contacts Is Nothing Then Exit Sub

        If Me.ThePipeline.Contacts.Count = 0 Then Exit Sub


        If Me.ThePipeline.Contacts.Contains(ItemKey) Then
            Me.Local_Contact = Me.ThePipeline.Contacts.Item(ItemKey)
            Me.Display_Item(Me.Local_Contact)
        End If
    End Sub

    ''' <summary>
    ''' Item fields are reset first because _Display_Item does not clear the link list or scripts,
    ''' and the link list is refilled below.
    ''' </summary>
    Public Sub Display_Item(ByVal TheItem As cls_Contact)

        Me._Reset_Item_Fields()

        If IsNothing(TheItem) = True Then Exit Sub

        Me.Local_Contact = TheItem

        Me._Display_Item(TheItem, False)
        If Me.TheCampaign IsNot Nothing Then
            ' Each campaign script is passed through _Personalize for this contact before being
            ' shown.
            Me.TextBox_Script1.Text = Me._Personalize(Me.TheCampaign.Script1)
            Me.ExpandablePanel_Script1.TitleText = Me.TheCampaign.Script1Name

            Me.TextBox_Script2.Text = Me._Personalize(Me.TheCampaign.Script2)
            Me.ExpandablePanel_Script2.TitleText = Me.TheCampaign.Script2Name

            Me.TextBox_Script3.Text = Me._Personalize(Me.TheCampaign.Script3)
            Me.ExpandablePanel_Script3.TitleText = Me.TheCampaign.Script3Name
        End If

        ' Fill the links area with the links taken from the item
        Dim link As New cls_Link
        If Not IsNothing(Me.Local_Contact.Links) Then
            For Each link In Me.Local_Contact.Links
                Me.cbo_ItemLinks.Items.Add(link)
            Next

        End If


    End Sub

    ''' <summary>
    ''' Adds a new empty contact under its own ID and marks the pipeline dirty. If Add throws, the
    ''' user sees a message, and no event or display follows.
    ''' </summary>
    Public Sub Item_Create()

        If IsNothing(Me.ThePipeline) = True Then Exit Sub

        Dim contact As New cls_Contact

        Try
            Me.ThePipeline.Contacts.Add(contact.ID, contact)
            Me.ThePipeline.Dirty = True
        Catch ex As Exception
            MessageBoxEx.Show("Unable to create this item. " + ex.Message, "Create a colleague...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try


        ' Listeners hear of the new contact before it is shown.
        RaiseEvent Item_Created(contact)
        Me.Display_Item(contact)


    End Sub
    ''' <summary>
    ''' The copy takes the current on-screen edits without a call entry. Local_Contact itself is not
    ''' updated from the fields here.
    ''' </summary>
    Public Sub Item_Clone()

        If IsNothing(Me.ThePipeline) = True Then Exit Sub

        Dim contact As New cls_Contact
        contact = Me.Local_Contact.Clone()
        Me._Item_Update_From_Fields(contact, False)
        Try
            Me.ThePipeline.Contacts.Add(contact.ID, contact)
            Me.ThePipeline.Dirty = True
        Catch ex As Exception
            MessageBoxEx.Show("Unable to create this item. " + ex.Message, "Create a colleague...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try


        RaiseEvent Item_Created(contact)
        Me.Display_Item(contact)


    End Sub
    ''' <summary>
    ''' Deletes the contact on screen through the key-list overload and, by default, blanks the form
    ''' afterwards.
    ''' </summary>
    Public Sub Item_Delete(Optional ByVal Clear As Boolean = True)

        If IsNothing(Me.Local_Contact) = True Then Exit Sub


        Dim keys As New ArrayList

        keys.Add(Me.Local_Contact.ID)
        Me.Item_Delete(keys)


        If Clear = True Then
            Me._Reset_Call_Fields()
            Me._Reset_Item_Fields()
        End If

    End Sub
    ''' <summary>
    ''' Each key is removed in its own Try, so one failure does not stop the rest. Only keys whose
    ''' Remove did not throw go into Item_Deleted, and the event is skipped when none did.
    ''' </summary>
    Public Sub Item_Delete(ByVal ItemKeys As ArrayList)

        If Me.ThePipeline Is Nothing Then Exit Sub
        If Me.ThePipeline.Contacts.Count = 0 Then Exit Sub
        If ItemKeys Is Nothing Then Exit Sub
        If ItemKeys.Count = 0 Then Exit Sub

        Dim localkeys As New ArrayList
        For Each s As String In ItemKeys
            Try

                Me.ThePipeline.Contacts.Remove(s)
                Me.ThePipeline.Dirty = True

                localkeys.Add(s)
            Catch ex As Exception

            End Try

        Next

        If localkeys.Count > 0 Then RaiseEvent Item_Deleted(localkeys)

    End Sub
    '------------------------------------------------------------------------- 

    ' => Control's Events ---------------------------------------------------- 

    Public Sub PipelineLoad(ByVal ThePipeline As cls_Pipeline)
        Me.Display_Clear()

        Me.ThePipeline = ThePipeline
    End Sub

#End Region

#End Region

    Dim m_Address As New clsAddress

    ''' <summary>
    ''' Seven labels, ordered from worst to best.
    ''' </summary>
    Dim RatingDescription() As String = {"Worst Possible", "Very Negative", "Negative", "Neutral", "Positive", "Very Positive", "Best Possible"}

    Dim StrickIronMessageB As Boolean

    Dim m_StrikeIronMessage As String = ""

#Region "Contact Editor works"

    ''' <summary>
    ''' On each tick, the duration box is rewritten with the time elapsed since Callstart.
    ''' </summary>
    Private Sub Call_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.txt_Call_Duration.TextBox.Text = Me.ElapsedCallTimeStr(Me.Callstart)

    End Sub

    ''' <summary>
    ''' Calls _StartTime when the timer is already running. Dialing happens only when a dialer port
    ''' other than "Manual" or empty is configured.
    ''' </summary>
    Private Sub rbtn_Timer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.Call_Timer.Enabled = True Then _StartTime()

        If My.Settings.CallPortName = "Manual" Then Exit Sub
        If My.Settings.CallPortName = "" Then Exit Sub

        Dim dlg As New ballon_Dialing
        dlg.PhoneNumber = Me._ActivePhoneNumber()

        ' The port is taken from the dialer combo's current text, not from the saved setting.
        dlg.SerialPortName = Me.cbo_Dialer.ControlText
        dlg.ShowDialog()
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Stops the call timer when a result is chosen. The call is ignored until the control's window
    ''' handle exists.
    ''' </summary>
    Private Sub rbtn_Results_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.IsHandleCreated = False Then Exit Sub

        Me.Call_Timer.Enabled = False

    End Sub

    ''' <summary>
    ''' Keeps the digit-dial label and the panel title in step with the name as it is typed.
    ''' </summary>
    Private Sub TextBox_Last_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LabelItem_DialNameLast.Text = Me._DigitDial(TextBox_Last.Text)
        Me.SetContactPanelTitle()
    End Sub

    Private Sub TextBox_First_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.LabelItem_DialNameFirst.Text = Me._DigitDial(TextBox_First.Text)
        Me.SetContactPanelTitle()
    End Sub


    ''' <summary>
    ''' The current edits are saved into Local_Contact, without a call entry, and the pipeline is
    ''' marked dirty before the letter dialog opens, so the dialog works on up-to-date data.
    ''' </summary>
    Private Sub rbtn_Action_Document_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.Local_Contact Is Nothing Then Exit Sub


        Me._Item_Update_From_Fields(Me.Local_Contact, False)
        Me.ThePipeline.Dirty = True


        Dim dlg As New Library.form_Letter

        dlg.ThePipeline = Me.ThePipeline
        dlg.TheTemplate = common.g.Contact_Template

        ' When a document is completed, _JournalUpdated_Handler runs so the journal can be
        ' refreshed.
        AddHandler dlg.DocumentCompleted, AddressOf _JournalUpdated_Handler

        AddHandler dlg.FormClosed, AddressOf _form_closed_handler


        ' one item to work on
        Dim a As New ArrayList
        ' The dialog receives a list holding only the ID of the contact on screen.
        a.Add(Me.Local_Contact.ID)
        dlg.TheList = a

        dlg.IsContact()


        dlg.ShowDialog()
        dlg.Dispose()

    End Sub
#End Region

#Region " Browser navigation "
    ''' <summary>
    ''' Acts only when the user closed the form. It drops the local reference and forces a garbage
    ''' collection.
    ''' </summary>
    Private Sub _form_closed_handler(ByVal sender As Object, ByVal e As FormClosedEventArgs)

        If e.CloseReason = CloseReason.UserClosing Then
            sender = Nothing
            GC.Collect()
        End If
    End Sub
#End Region

End Class

End Namespace
