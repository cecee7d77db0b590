Namespace MinoNix
''' <summary>
''' The task editor: a call, email, document or other task for the contacts and deals given to
''' Create_Contact_and_Deal_Links. OK stores the task (cls_Appointment of type Task) and raises
''' NewTask with its ID.
''' </summary>
Public Class form_Task
    Public Event NewTask(ByVal TaskID As String)
    Public Event OpenLink(ByVal Link As cls_Link)

    Private m_Task As New cls_Appointment

    Public Sub New()
        InitializeComponent()
        cbo_TaskType.Items.AddRange(New Object() {"Call", "Email", "Document", "Meeting", "To do"})
        cbo_Priority.Items.AddRange(New Object() {"1 (high)", "2 (normal)", "3 (low)"})
        cbo_Priority.SelectedIndex = 1
        m_Task.Type = cls_Appointment.AppointmentType.Task
        dtp_StartBy.Value = Today
        dtp_DueDate.Value = Today.AddDays(1)
    End Sub

    ''' <summary>
    ''' Links the task to each contact or deal of the current pipeline whose key is in ItemKeys.
    ''' Keys found in neither are left out.
    ''' </summary>
    Public Sub Create_Contact_and_Deal_Links(ByVal ItemKeys As ArrayList)
        If ItemKeys Is Nothing Then Exit Sub
        For Each ItemKey As String In ItemKeys
            If m_Task.Links.Contains(ItemKey) Then Continue For
            Dim TheLink As New cls_Link
            TheLink.Location = ItemKey
            TheLink.State = cls_Link.StateType.Verified
            If Current_Pipeline.ContainsContact(ItemKey) Then
                TheLink.Type = cls_Link.LinkType.Contact
                TheLink.Description = Current_Pipeline.ContactFind(ItemKey).Name_Sortable
            ElseIf Current_Pipeline.Opportunities.ContainsKey(ItemKey) Then
                TheLink.Type = cls_Link.LinkType.Deal
                TheLink.Description = CType(Current_Pipeline.Opportunities.Item(ItemKey), cls_Opportunity).Name
            Else
                Continue For
            End If
            m_Task.Links.Add(TheLink, ItemKey)
            lst_Links.Items.Add(TheLink)
        Next
    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        With m_Task
            .TaskType = cbo_TaskType.Text.Trim
            .Subject = txt_Subject.Text.Trim
            ' Without a subject the task is named by its type and the items it is for, e.g. "Call Smith, John".
            If .Subject.Length = 0 Then
                Dim Names As New List(Of String)
                For Each TheLink As cls_Link In .Links
                    Names.Add(TheLink.Description)
                Next
                .Subject = (.TaskType & " " & String.Join(", ", Names)).Trim
            End If
            .Start = dtp_StartBy.Value.Date
            .DueBy = dtp_DueDate.Value.Date
            .Priority_String = (cbo_Priority.SelectedIndex + 1).ToString
            .Body = txt_Body.Text
        End With
        If m_Task.DueBy < m_Task.Start Then
            lbl_Message.Text = "The due date is before the start."
            Exit Sub
        End If
        If Not m_Task.Add() Then
            lbl_Message.Text = m_Task.ErrorMessage
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        RaiseEvent NewTask(m_Task.ID)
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
