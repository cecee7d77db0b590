Namespace MinoNix
''' <summary>
''' The appointments of common.Current_Appointments as a list, limited to the period of
''' Current_View (and to Date_Minimum / Date_Maximum where set). New, Change and Delete work as in
''' the calendar; after ListOnly it is a picker with Continue and Cancel.
''' </summary>
Public Class control_Appointment_List
    Implements interface_Appointment_Control

    Public Event AppointmentChanged(ByVal TheAppointment As cls_Appointment) Implements interface_Appointment_Control.AppointmentChanged
    Public Event NewAppointmentCreated(ByVal TheAppointment As cls_Appointment) Implements interface_Appointment_Control.NewAppointmentCreated
    Public Event AppointmentDeleted(ByVal theAppointmentIDList As ArrayList) Implements interface_Appointment_Control.AppointmentDeleted
    Public Event OpenLink(ByVal Link As cls_Link)
    Public Event Continued()
    Public Event Cancelled()

    Private m_View As interface_Appointment_Control.ViewState = interface_Appointment_Control.ViewState.Today
    Private m_DateMinimum As Date
    Private m_DateMaximum As Date

    Public Sub New()
        InitializeComponent()
        btn_Continue.Visible = False
        btn_Cancel.Visible = False
    End Sub

#Region "Properties"
    Public Property Current_View As interface_Appointment_Control.ViewState
        Get
            Return m_View
        End Get
        Set(ByVal value As interface_Appointment_Control.ViewState)
            m_View = value
        End Set
    End Property

    ''' <summary>
    ''' The view by its name, e.g. "Today" or "All"; a name that is no view leaves the view as it is.
    ''' </summary>
    Public Property Current_View_String As String
        Get
            Return m_View.ToString
        End Get
        Set(ByVal value As String)
            If String.IsNullOrEmpty(value) Then Exit Property
            [Enum].TryParse(value, True, m_View)
        End Set
    End Property

    ''' <summary>
    ''' The earliest and latest start listed; an unset date (Nothing) sets no limit.
    ''' </summary>
    Public Property Date_Minimum As Date
        Get
            Return m_DateMinimum
        End Get
        Set(ByVal value As Date)
            m_DateMinimum = value
        End Set
    End Property
    Public Property Date_Maximum As Date
        Get
            Return m_DateMaximum
        End Get
        Set(ByVal value As Date)
            m_DateMaximum = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' A picker: the list without New, Change and Delete, with Continue and Cancel.
    ''' </summary>
    Public Sub ListOnly()
        btn_New.Visible = False
        btn_Change.Visible = False
        btn_Delete.Visible = False
        btn_Continue.Visible = True
        btn_Cancel.Visible = True
    End Sub

    ''' <summary>
    ''' Whether an appointment starts within the current view and the date limits.
    ''' </summary>
    Private Function _InView(ByVal TheAppt As cls_Appointment) As Boolean
        If TheAppt.Type = cls_Appointment.AppointmentType.Task Then Return False
        If common.DateAndString.IsNotNewDate(m_DateMinimum) AndAlso TheAppt.Start < m_DateMinimum Then Return False
        If common.DateAndString.IsNotNewDate(m_DateMaximum) AndAlso TheAppt.Start > m_DateMaximum Then Return False
        Select Case m_View
            Case interface_Appointment_Control.ViewState.Past
                Return TheAppt.Start < Today
            Case interface_Appointment_Control.ViewState.Today
                Return TheAppt.Start.Date = Today
            Case interface_Appointment_Control.ViewState.ThisWeek
                ' Weeks start on Sunday, as in g.Date_StartOfPeriod.
                Dim WeekStart As Date = Today.AddDays(-Today.DayOfWeek)
                Return TheAppt.Start >= WeekStart AndAlso TheAppt.Start < WeekStart.AddDays(7)
            Case interface_Appointment_Control.ViewState.ThisMonth
                Return TheAppt.Start.Year = Today.Year AndAlso TheAppt.Start.Month = Today.Month
            Case interface_Appointment_Control.ViewState.Newest
                Return TheAppt.Start >= Today AndAlso TheAppt.CreationTime >= Today.AddDays(-7)
            Case interface_Appointment_Control.ViewState.MostRecent
                Return TheAppt.LastModificationTime >= Today.AddDays(-7)
        End Select
        Return True
    End Function

    Private Sub _Appointment_2_Item(ByVal TheAppt As cls_Appointment, ByVal Item As ListViewItem)
        Item.SubItems.Clear()
        Item.Name = TheAppt.ID
        Item.Tag = TheAppt.ID
        Item.Text = TheAppt.Subject
        Item.SubItems.Add(TheAppt.Start.ToString("g"))
        Item.SubItems.Add(TheAppt.EndTime.ToString("g"))
        Item.SubItems.Add(TheAppt.Location)
        Item.SubItems.Add(CStr(TheAppt.Data(110)))
    End Sub

    Private ReadOnly Property SelectedItemKeys As ArrayList
        Get
            Dim Keys As New ArrayList
            For Each Item As ListViewItem In ListView_Items.SelectedItems
                Keys.Add(Item.Tag)
            Next
            Return Keys
        End Get
    End Property

#Region "Interface Implementation"
    Public Sub Display_Appointments() Implements interface_Appointment_Control.Display_Appointments
        ListView_Items.BeginUpdate()
        ListView_Items.Items.Clear()
        For Each TheAppt As cls_Appointment In Current_Appointments
            If _InView(TheAppt) Then Display_Appointment(TheAppt)
        Next
        ListView_Items.EndUpdate()
    End Sub

    Public Sub Display_Appointment(ByVal TheAppointment As cls_Appointment) Implements interface_Appointment_Control.Display_Appointment
        If TheAppointment Is Nothing Then Exit Sub
        If TheAppointment.Type = cls_Appointment.AppointmentType.Task Then Exit Sub
        Dim Item As ListViewItem
        If ListView_Items.Items.ContainsKey(TheAppointment.ID) Then
            Item = ListView_Items.Items(TheAppointment.ID)
        Else
            Item = ListView_Items.Items.Add(TheAppointment.ID, "", 0)
        End If
        _Appointment_2_Item(TheAppointment, Item)
    End Sub

    Public Sub Display_Change_Appointment(ByVal TheAppointment As cls_Appointment) Implements interface_Appointment_Control.Display_Change_Appointment
        If TheAppointment Is Nothing Then Exit Sub
        If ListView_Items.Items.ContainsKey(TheAppointment.ID) Then _Appointment_2_Item(TheAppointment, ListView_Items.Items(TheAppointment.ID))
    End Sub

    Public Sub Display_Delete_Appointment(ByVal TheAppointmentIDList As ArrayList) Implements interface_Appointment_Control.Display_Delete_Appointment
        If TheAppointmentIDList Is Nothing Then Exit Sub
        For Each ApptID As String In TheAppointmentIDList
            ListView_Items.Items.RemoveByKey(ApptID)
        Next
    End Sub

    Public Sub Appointment_New() Implements interface_Appointment_Control.Appointment_New
        Dim ApptForm As New form_Appointment
        ApptForm.IsNewAppointment = True
        AddHandler ApptForm.AppointmentCreated, AddressOf _AppointmentCreated_Handler
        AddHandler ApptForm.OpenLink, AddressOf _OpenLink_Handler
        ApptForm.Appointment_Display(New cls_Appointment)
        ApptForm.Show(Me.ParentForm)
    End Sub

    Private Sub _AppointmentCreated_Handler(ByVal TheAppointment As cls_Appointment)
        If Not TheAppointment.Add Then
            DevComponents.DotNetBar.MessageBoxEx.Show("Unable to save your appointment: " & TheAppointment.ErrorMessage, "New appointment...", MessageBoxButtons.OK)
            Exit Sub
        End If
        Display_Appointment(TheAppointment)
        RaiseEvent NewAppointmentCreated(TheAppointment)
    End Sub

    Public Sub Appointment_Change(ByVal ApptID As String) Implements interface_Appointment_Control.Appointment_Change
        If Not Current_Appointments.Contains(ApptID) Then Exit Sub
        Dim ApptForm As New form_Appointment
        ApptForm.IsNewAppointment = False
        AddHandler ApptForm.AppointmentEdited, AddressOf _AppointmentEdited_Handler
        AddHandler ApptForm.OpenLink, AddressOf _OpenLink_Handler
        ApptForm.Appointment_Display(CType(Current_Appointments.Item(ApptID), cls_Appointment))
        ApptForm.Show(Me.ParentForm)
    End Sub

    Private Sub _AppointmentEdited_Handler(ByVal TheAppointment As cls_Appointment)
        If Not TheAppointment.Update Then
            DevComponents.DotNetBar.MessageBoxEx.Show("Could not change the appointment: " & TheAppointment.ErrorMessage, "Change appointment...", MessageBoxButtons.OK)
            Exit Sub
        End If
        Display_Change_Appointment(TheAppointment)
        RaiseEvent AppointmentChanged(TheAppointment)
    End Sub

    ''' <summary>
    ''' Deletes the appointment ApptID, or the selected ones when ApptID is empty.
    ''' </summary>
    Public Sub Appointment_Delete(ByVal ApptID As String) Implements interface_Appointment_Control.Appointment_Delete
        Dim Keys As ArrayList = SelectedItemKeys
        If ApptID.Length > 0 Then Keys = New ArrayList From {ApptID}
        Dim Deleted As New ArrayList
        For Each Key As String In Keys
            If Not Current_Appointments.Contains(Key) Then Continue For
            Dim TheAppt As cls_Appointment = CType(Current_Appointments.Item(Key), cls_Appointment)
            If TheAppt.Delete Then Deleted.Add(Key)
        Next
        If Deleted.Count = 0 Then Exit Sub
        Display_Delete_Appointment(Deleted)
        RaiseEvent AppointmentDeleted(Deleted)
    End Sub
#End Region

    Private Sub _OpenLink_Handler(ByVal Link As cls_Link)
        If Link IsNot Nothing Then RaiseEvent OpenLink(Link)
    End Sub

    Private Sub control_Appointment_List_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        g.Appointments_Load()
        Display_Appointments()
    End Sub

    Private Sub btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_New.Click
        Appointment_New()
    End Sub

    Private Sub btn_Change_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Change.Click, ListView_Items.DoubleClick
        If btn_Change.Visible AndAlso SelectedItemKeys.Count > 0 Then Appointment_Change(CStr(SelectedItemKeys(0)))
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        Appointment_Delete("")
    End Sub

    Private Sub btn_Continue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Continue.Click
        RaiseEvent Continued()
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        RaiseEvent Cancelled()
    End Sub
End Class
End Namespace
