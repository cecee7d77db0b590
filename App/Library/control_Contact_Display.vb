' A contact list user control that turns the keys held in its list view rows into working lists
' for other forms. The key properties read each row's Tag, and the parameterless task, document
' and appointment methods pass the currently selected keys to their list overloads. Task and
' appointment forms open modeless and report back through events, while the letter form opens
' modally and is disposed on return. A new appointment is saved, added to Current_Appointments,
' optionally journaled onto each linked contact and deal, and only then announced through
' Appointment_New.
Namespace Library
Partial Public Class control_Contact_Display
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents ItemContainer17 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents RibbonBar_Action As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer9 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Task_Appointment As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Document As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Task As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Email As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Task_Call As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Task_Email As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Task_Document As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer19 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_SelectByProgress As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer20 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer_progressButtons As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_SelectByRating As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SliderItem_RatingFrom As DevComponents.DotNetBar.SliderItem
    Friend WithEvents SliderItem_RatingTo As DevComponents.DotNetBar.SliderItem
    Friend WithEvents ItemContainer_ratingButtons As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Rating_Select As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Rating_Clear As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_SelectAll_Select As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_SelectAll_Clear As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rdo_email_use_email1 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rdo_email_use_email2 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rdo_email_use_both As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rdo_email_use_either As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents ItemContainer11 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Action_Email1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem

#Region "Local Constants & enums"

#End Region

#Region "local variables"

#End Region

#Region "properties"
    ''' <summary>
    ''' Takes the parent of the startup folder, not the startup folder itself; a StartupPath ending
    ''' in \Prog\bin gives \Prog\Templates.
    ''' </summary>
    Public ReadOnly Property TemplatePath() As String
        Get
            Return IO.Path.GetDirectoryName(Application.StartupPath) & "\Templates"
        End Get
    End Property
#End Region

#Region "user input properties"
    ''' <summary>
    ''' Builds a new list on each call from the Tag of every selected row, in SelectedItems order,
    ''' so callers may change it freely; with no selection it comes back empty rather than Nothing.
    ''' </summary>
    Public ReadOnly Property SelectedItemKeys() As ArrayList
        Get
            Dim TheList As New ArrayList
            Dim lvw As ListViewItem
            If Me.ListView_Items.SelectedItems.Count = 0 Then Return TheList
            For Each lvw In Me.ListView_Items.SelectedItems
                TheList.Add(lvw.Tag)
            Next
            Return TheList
        End Get
    End Property
    ''' <summary>
    ''' The complement of SelectedItemKeys: the Tag of each row that is not selected, in display
    ''' order.
    ''' </summary>
    Public ReadOnly Property UnSelectedItemKeys() As ArrayList
        Get
            Dim TheList As New ArrayList
            Dim lvw As ListViewItem
            If Me.ListView_Items.Items.Count = 0 Then Return TheList
            For Each lvw In Me.ListView_Items.Items
                If Not lvw.Selected Then TheList.Add(lvw.Tag)
            Next
            Return TheList
        End Get
    End Property
    ''' <summary>
    ''' Every row's Tag regardless of selection, so this equals SelectedItemKeys plus
    ''' UnSelectedItemKeys.
    ''' </summary>
    Public ReadOnly Property AllDisplayedItemKeys() As ArrayList
        Get
            Dim TheList As New ArrayList
            Dim lvw As ListViewItem
            If Me.ListView_Items.Items.Count = 0 Then Return TheList
            For Each lvw In Me.ListView_Items.Items
                TheList.Add(lvw.Tag)
            Next
            Return TheList
        End Get
    End Property
#End Region

#Region "class properties"
    ''' <summary>
    ''' Reports the height RibbonBar_Contacts would auto-size to, so a host can size around the
    ''' ribbon.
    ''' </summary>
    Public ReadOnly Property MergeAutoSizeHeight() As Integer
        Get
            Return Me.RibbonBar_Contacts.GetAutoSizeHeight
        End Get
    End Property
#End Region

#Region "activity"
#Region "calls"
#End Region

#Region "sms"
#End Region

#Region "task"
    ''' <summary>
    ''' Uses the keys of the rows selected at the moment of the call.
    ''' </summary>
    Public Sub Task_Create_New(Optional ByVal CallType As String = "")
        Dim ContactList As New ArrayList
        ContactList = Me.SelectedItemKeys
        Me.Task_Create_New(ContactList, CallType)
    End Sub
    ''' <summary>
    ''' Both handlers are attached before Show, and Show is modeless, so this returns at once and
    ''' the new task ID arrives later through NewTask; the default empty CallType leaves the task
    ''' type box blank.
    ''' </summary>
    Public Sub Task_Create_New(ByVal ContactList As ArrayList, Optional ByVal CallType As String = "")
        Dim frm As New form_Task
        AddHandler frm.NewTask, AddressOf _NewTask_Handler
        AddHandler frm.OpenLink, AddressOf _OpenLink_handler
        frm.cbo_TaskType.Text = CallType
        frm.Create_Contact_and_Deal_Links(ContactList)
        frm.Show()
    End Sub
    ''' <summary>
    ''' Re-raises the form's new task ID as this control's Task_New event.
    ''' </summary>
    Private Sub _NewTask_Handler(ByVal TaskID As String)
        RaiseEvent Task_New(TaskID)
    End Sub
#End Region

#Region "document"
    Public Sub Document_New()
        Dim ContactList As New ArrayList
        ContactList = Me.SelectedItemKeys
        Me.Document_New(ContactList)
    End Sub
    ''' <summary>
    ''' The pipeline, template and list are set on the form before Display_Addresses runs, and
    ''' ShowDialog blocks until the letter form closes, after which it is disposed here.
    ''' </summary>
    Public Sub Document_New(ByVal ContactList As ArrayList)
        Dim frm As New form_Letter
        frm.ThePipeline = Current_Pipeline
        frm.TheTemplate = g.Contact_Template
        frm.TheList = ContactList
        AddHandler frm.FormClosed, AddressOf _form_closed_handler
        frm.IsContact()
        frm.Display_Addresses(ContactList, Current_Pipeline, g.Contact_Template)
        frm.ShowDialog()
        frm.Dispose()
    End Sub
#End Region
#End Region

#Region "appointment"
    Public Sub Appointment_Create_New()
        Dim ContactList As New ArrayList
        ContactList = Me.SelectedItemKeys
        Me.Appointment_Create_New(ContactList)

    End Sub
    ''' <summary>
    ''' Seeds a new appointment with one verified Contact link per key, skipping keys missing from
    ''' Current_Pipeline.Contacts; the link's location doubles as its key in Links. A Nothing or
    ''' empty list yields an appointment with no links.
    ''' </summary>
    Public Sub Appointment_Create_New(ByVal ContactList As ArrayList)
        Dim frm As New form_Appointment
        Dim contact_key As String
        Dim Appointment As cls_Appointment

        AddHandler frm.AppointmentCreated, AddressOf _AppointmentCreated_Handler
        AddHandler frm.OpenLink, AddressOf _OpenLink_handler

        Appointment = New cls_Appointment
        If Not ContactList Is Nothing Then
            If ContactList.Count > 0 Then
                For Each contact_key In ContactList
                    If Current_Pipeline.Contacts.Contains(contact_key) Then
                        ' Writes to the shared m_Kontact field, so its value afterwards is the
                        ' last contact linked.
                        m_Kontact = CType(Current_Pipeline.Contacts.Item(contact_key), cls_Contact)
                        Dim lnk As New cls_Link
                        lnk.Type = cls_Link.LinkType.Contact
                        lnk.Location = contact_key
                        lnk.Description = m_Kontact.Name
                        lnk.State = cls_Link.StateType.Verified
                        Appointment.Links.Add(lnk, lnk.Location)
                    End If
                Next
            End If
        End If
        ' Both the date text and CDate use the current culture, so the string round-trips; the
        ' time comes from the form's rounding of the current time.
        Dim a As String = Today.ToShortDateString & " " & frm.TimeString_Rounded(Now)
        Appointment.Start = CDate(a)
        Appointment.Duration = 30
        frm.Appointment_Display(Appointment)
        frm.Show()
    End Sub
    ''' <summary>
    ''' A Nothing appointment is ignored. A failed Add shows the error and stops, so an unsaved
    ''' appointment is never stored, journaled or announced.
    ''' </summary>
    Private Sub _AppointmentCreated_Handler(ByVal Appointment As cls_Appointment)
        Dim Opportunity As cls_Opportunity
        If Appointment Is Nothing Then Exit Sub
        If Not Appointment.Add Then
            ShowMessage("New Appointment...", "Unable to save your appointment: " & Appointment.ErrorMessage)
            Exit Sub
        Else
            ShowMessage("New Appointment...", Appointment.Summary)
        End If

        ' Stored under Appointment.ID after a successful save, so the ID is read once Add has run.
        Current_Appointments.Add(Appointment, Appointment.ID)

        ' Journaling happens only when the log setting is on. Each Contact or Deal link whose key
        ' still exists in the pipeline gets an entry dated at the appointment start, other link
        ' types are skipped, and Dirty marks the pipeline as changed.
        If g.Settings.Journal_LogEnabled Then
            If Appointment.Links.Count > 0 Then
                For Each lnk As cls_Link In Appointment.Links
                    If lnk.Type = cls_Link.LinkType.Contact Then
                        If Current_Pipeline.Contacts.Contains(lnk.Location) Then
                            m_Kontact = CType(Current_Pipeline.Contacts.Item(lnk.Location), cls_Contact)
                            m_Kontact.Journal_Add_Entry(Appointment.Summary(True), True, Appointment.Start)
                            Current_Pipeline.Dirty = True
                        End If
                    ElseIf lnk.Type = cls_Link.LinkType.Deal Then
                        If Current_Pipeline.Opportunities.Contains(lnk.Location) Then
                            Opportunity = CType(Current_Pipeline.Opportunities.Item(lnk.Location), cls_Opportunity)
                            Opportunity.Journal_Add_Entry(Appointment.Summary(True), True, Appointment.Start)
                            Current_Pipeline.Dirty = True
                        End If
                    End If
                Next
            End If
        End If
        ' Reached only after a successful Add and any journaling, so listeners see a saved
        ' appointment with its ID set.
        RaiseEvent Appointment_New(Appointment)
    End Sub
#End Region

#Region "misc methods - previously used and perhaps not needed anymore"
    ''' <summary>
    ''' Acts only when the user closed the form, then forces a full garbage collection.
    ''' </summary>
    Private Sub _form_closed_handler(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        If e.CloseReason = CloseReason.UserClosing Then
            sender = Nothing
            System.GC.Collect()
        End If
    End Sub
    ''' <summary>
    ''' Leaves the list untouched when no template is given; otherwise it holds 23 entries: labels 1
    ''' to 20 at indexes 0 to 19, the literal "Journal" at 20, and the two journal names at 21 and
    ''' 22.
    ''' </summary>
    Private Sub _LoadLabels2Control(ByVal TheTemplate As cls_Template)
        If TheTemplate Is Nothing Then Exit Sub
        Me.cbo_Select_FieldList.Items.Clear()
        For i As Integer = 1 To 20
            Me.cbo_Select_FieldList.Items.Add(TheTemplate.Label(i))
        Next
        Me.cbo_Select_FieldList.Items.Add("Journal")
        Me.cbo_Select_FieldList.Items.Add(TheTemplate.Journal1Name)
        Me.cbo_Select_FieldList.Items.Add(TheTemplate.Journal2Name)
    End Sub
#End Region

End Class
End Namespace
