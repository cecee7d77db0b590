Namespace MinoNix
''' <summary>
''' The appointment editor. The caller sets IsNewAppointment, hands the appointment to
''' Appointment_Display and shows the form; OK copies the fields into the appointment and raises
''' AppointmentCreated (new) or AppointmentEdited, whose handler stores it.
''' </summary>
Public Class form_Appointment
    Public Event AppointmentCreated(ByVal TheAppointment As cls_Appointment)
    Public Event AppointmentEdited(ByVal TheAppointment As cls_Appointment)
    Public Event OpenLink(ByVal Link As cls_Link)

    Public IsNewAppointment As Boolean = True
    Private m_Appointment As cls_Appointment

    Public Sub New()
        InitializeComponent()
        ' Half-hour slots for the time lists, in the same text that TimeString_Rounded gives.
        For i As Integer = 0 To 47
            Dim Slot As String = Today.AddMinutes(i * 30).ToShortTimeString
            cbo_StartTime.Items.Add(Slot)
            cbo_EndTime.Items.Add(Slot)
        Next
        cbo_ReminderMinutes.Items.AddRange(New Object() {"0", "5", "10", "15", "30", "60", "120", "1440"})
        cbo_ReminderMinutes.Text = "15"
    End Sub

    ''' <summary>
    ''' The time of TheTime rounded to the next half hour (g.Time_Rounded), as the time lists show it.
    ''' </summary>
    Public Function TimeString_Rounded(ByVal TheTime As Date) As String
        Return g.Time_Rounded(TheTime).ToShortTimeString
    End Function

    Public Sub Appointment_Display(ByVal TheAppointment As cls_Appointment)
        m_Appointment = TheAppointment
        If m_Appointment Is Nothing Then m_Appointment = New cls_Appointment
        With m_Appointment
            If Not common.DateAndString.IsNotNewDate(.Start) Then .Start = .HalfHourRoundUp(Now, True)
            If .EndTime < .Start Then .EndTime = DateAdd(DateInterval.Minute, 30, .Start)
            Me.Text = IIf(IsNewAppointment, "New appointment...", "Appointment: " & .Subject)
            txt_Subject.Text = .Subject
            txt_Location.Text = .Location
            txt_Body.Text = .Body
            dtp_StartDate.Value = .Start.Date
            cbo_StartTime.Text = .Start.ToShortTimeString
            dtp_EndDate.Value = .EndTime.Date
            cbo_EndTime.Text = .EndTime.ToShortTimeString
            chk_AllDay.Checked = .AllDayEvent
            chk_Reminder.Checked = .ReminderSet
            cbo_ReminderMinutes.Text = .ReminderMinutesBeforeStart.ToString
            lst_Links.Items.Clear()
            For Each TheLink As cls_Link In .Links
                lst_Links.Items.Add(TheLink)
            Next
        End With
        lbl_Message.Text = ""
    End Sub

    Private Function _DateAndTime(ByVal TheDate As Date, ByVal TimeText As String) As Date
        If Not IsDate(TimeText) Then Return Nothing
        Return TheDate.Date + CDate(TimeText).TimeOfDay
    End Function

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Dim StartTime As Date = _DateAndTime(dtp_StartDate.Value, cbo_StartTime.Text)
        Dim EndTime As Date = _DateAndTime(dtp_EndDate.Value, cbo_EndTime.Text)
        If chk_AllDay.Checked Then
            StartTime = dtp_StartDate.Value.Date
            EndTime = dtp_EndDate.Value.Date.AddDays(1)
        End If
        ' Wrong input keeps the form open with the reason shown.
        If txt_Subject.Text.Trim.Length = 0 Then
            lbl_Message.Text = "Enter a subject."
            Exit Sub
        ElseIf Not common.DateAndString.IsNotNewDate(StartTime) OrElse Not common.DateAndString.IsNotNewDate(EndTime) Then
            lbl_Message.Text = "Enter the start and end times, e.g. " & Now.ToShortTimeString
            Exit Sub
        ElseIf EndTime < StartTime Then
            lbl_Message.Text = "The end is before the start."
            Exit Sub
        End If
        With m_Appointment
            .Subject = txt_Subject.Text.Trim
            .Location = txt_Location.Text.Trim
            .Body = txt_Body.Text
            .Start = StartTime
            .EndTime = EndTime
            .AllDayEvent = chk_AllDay.Checked
            .ReminderSet = chk_Reminder.Checked
            .ReminderMinutesBeforeStart = CLng(Val(cbo_ReminderMinutes.Text))
        End With
        Me.DialogResult = Windows.Forms.DialogResult.OK
        If IsNewAppointment Then
            RaiseEvent AppointmentCreated(m_Appointment)
        Else
            RaiseEvent AppointmentEdited(m_Appointment)
        End If
        Me.Close()
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub lst_Links_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_Links.DoubleClick
        If lst_Links.SelectedItem Is Nothing Then Exit Sub
        RaiseEvent OpenLink(CType(lst_Links.SelectedItem, cls_Link))
    End Sub
End Class
End Namespace
