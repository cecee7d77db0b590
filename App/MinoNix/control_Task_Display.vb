Namespace MinoNix
''' <summary>
''' The open tasks and the coming appointments of common.Current_Appointments, soonest first. New
''' opens form_Task, Done marks a task finished, Delete removes it. After ListOnly (everything) or
''' TasksOnly (tasks only) it is a picker with Continue and Cancel.
''' </summary>
Public Class control_Task_Display
    Implements interface_Task_Control

    Public Event Task_Changed(ByVal TaskKey As String) Implements interface_Task_Control.Task_Changed
    Public Event Task_Created(ByVal TaskKey As String) Implements interface_Task_Control.Task_Created
    Public Event Tasks_Deleted(ByVal TaskKeyList As ArrayList) Implements interface_Task_Control.Tasks_Deleted
    Public Event Task_Selected(ByVal TaskKey As String) Implements interface_Task_Control.Task_Selected
    Public Event OpenLink(ByVal Link As cls_Link)
    Public Event Continued()
    Public Event Canceled()

    Private m_TasksOnly As Boolean = False

    Public Sub New()
        InitializeComponent()
        btn_Continue.Visible = False
        btn_Cancel.Visible = False
    End Sub

    ''' <summary>
    ''' A picker: the list without New, Done and Delete, with Continue and Cancel.
    ''' </summary>
    Public Sub ListOnly()
        btn_New.Visible = False
        btn_Done.Visible = False
        btn_Delete.Visible = False
        btn_Continue.Visible = True
        btn_Cancel.Visible = True
    End Sub

    ''' <summary>
    ''' A picker of tasks alone.
    ''' </summary>
    Public Sub TasksOnly()
        m_TasksOnly = True
        ListOnly()
        Display_Tasks()
    End Sub

    ''' <summary>
    ''' Open tasks, and appointments that have not ended (unless TasksOnly).
    ''' </summary>
    Private Function _IsListed(ByVal TheItem As cls_Appointment) As Boolean
        If TheItem.Type = cls_Appointment.AppointmentType.Task Then Return TheItem.Progress < 100
        Return Not m_TasksOnly AndAlso TheItem.EndTime >= Now
    End Function

    Private Sub _Task_2_Item(ByVal TheItem As cls_Appointment, ByVal Item As ListViewItem)
        Item.SubItems.Clear()
        Item.Name = TheItem.ID
        Item.Tag = TheItem.ID
        Item.Text = TheItem.Subject
        Item.SubItems.Add(CStr(TheItem.Data(100)))
        Item.SubItems.Add(TheItem.Start.ToString("d"))
        Dim Due As Date = IIf(TheItem.Type = cls_Appointment.AppointmentType.Task, TheItem.DueBy, TheItem.EndTime)
        Item.SubItems.Add(IIf(common.DateAndString.IsNotNewDate(Due), Due.ToString("d"), ""))
        Item.SubItems.Add(CStr(TheItem.Data(110)))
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
    Public Sub Display_Tasks() Implements interface_Task_Control.Display_Tasks
        Dim Keys As New ArrayList
        For Each TheItem As cls_Appointment In Current_Appointments
            If _IsListed(TheItem) Then Keys.Add(TheItem.ID)
        Next
        Display_Tasks(g.Storage.SortedAppointmentList(101, Keys))
    End Sub

    Public Sub Display_Tasks(ByVal TaskKeyList As ArrayList) Implements interface_Task_Control.Display_Tasks
        ListView_Items.BeginUpdate()
        ListView_Items.Items.Clear()
        For Each TaskKey As String In TaskKeyList
            Display_Task(TaskKey)
        Next
        ListView_Items.EndUpdate()
    End Sub

    Public Sub Display_Task(ByVal TaskKey As String) Implements interface_Task_Control.Display_Task
        If Not Current_Appointments.Contains(TaskKey) Then Exit Sub
        Dim TheItem As cls_Appointment = CType(Current_Appointments.Item(TaskKey), cls_Appointment)
        If Not _IsListed(TheItem) Then
            ListView_Items.Items.RemoveByKey(TaskKey)
            Exit Sub
        End If
        Dim Item As ListViewItem
        If ListView_Items.Items.ContainsKey(TaskKey) Then
            Item = ListView_Items.Items(TaskKey)
        Else
            Item = ListView_Items.Items.Add(TaskKey, "", 0)
        End If
        _Task_2_Item(TheItem, Item)
    End Sub

    Public Sub Display_Change_Task(ByVal TaskKey As String) Implements interface_Task_Control.Display_Change_Task
        Display_Task(TaskKey)
    End Sub

    Public Sub Display_Delete_Task(ByVal TaskKeyList As ArrayList) Implements interface_Task_Control.Display_Delete_Task
        If TaskKeyList Is Nothing Then Exit Sub
        For Each TaskKey As String In TaskKeyList
            ListView_Items.Items.RemoveByKey(TaskKey)
        Next
    End Sub

    ''' <summary>
    ''' Opens form_Task for the contact or deal ItemKey (none when empty).
    ''' </summary>
    Public Sub Task_Create(Optional ByVal ItemKey As String = "") Implements interface_Task_Control.Task_Create
        Dim TaskForm As New form_Task
        AddHandler TaskForm.NewTask, AddressOf _NewTask_Handler
        AddHandler TaskForm.OpenLink, AddressOf _OpenLink_Handler
        If ItemKey.Length > 0 Then TaskForm.Create_Contact_and_Deal_Links(New ArrayList From {ItemKey})
        TaskForm.Show(Me.ParentForm)
    End Sub

    Private Sub _NewTask_Handler(ByVal TaskID As String)
        Display_Task(TaskID)
        RaiseEvent Task_Created(TaskID)
    End Sub

    Public Sub Tasks_Loaded() Implements interface_Task_Control.Tasks_Loaded
        Display_Tasks()
    End Sub

    Public Sub Tasks_Closed() Implements interface_Task_Control.Tasks_Closed
        ListView_Items.Items.Clear()
    End Sub
#End Region

#Region "Contacts and deals"
    ''' <summary>
    ''' A contact or deal was changed elsewhere: its listed tasks take its new name.
    ''' </summary>
    Public Sub Display_ContactChanged(ByVal TheContact As cls_Contact)
        If TheContact IsNot Nothing Then _LinkedItemChanged(TheContact.ID, TheContact.Name_Sortable)
    End Sub
    Public Sub Display_DealChanged(ByVal TheDeal As cls_Opportunity)
        If TheDeal IsNot Nothing Then _LinkedItemChanged(TheDeal.ID, TheDeal.Name)
    End Sub
    Private Sub _LinkedItemChanged(ByVal ItemKey As String, ByVal ItemName As String)
        For Each TheItem As cls_Appointment In Current_Appointments
            If Not TheItem.Links.Contains(ItemKey) Then Continue For
            CType(TheItem.Links.Item(ItemKey), cls_Link).Description = ItemName
            If ListView_Items.Items.ContainsKey(TheItem.ID) Then Display_Task(TheItem.ID)
        Next
    End Sub
#End Region

    Private Sub _OpenLink_Handler(ByVal Link As cls_Link)
        If Link IsNot Nothing Then RaiseEvent OpenLink(Link)
    End Sub

    Private Sub control_Task_Display_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Cursor = Cursors.Default
        g.Appointments_Load()
        Display_Tasks()
    End Sub

    Private Sub btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_New.Click
        Task_Create()
    End Sub

    ''' <summary>
    ''' Marks the selected tasks done (Progress 100), which takes them off the list.
    ''' </summary>
    Private Sub btn_Done_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Done.Click
        For Each TaskKey As String In SelectedItemKeys
            Dim TheItem As cls_Appointment = CType(Current_Appointments.Item(TaskKey), cls_Appointment)
            If TheItem.Type <> cls_Appointment.AppointmentType.Task Then Continue For
            TheItem.Progress = 100
            If TheItem.Update Then
                Display_Task(TaskKey)
                RaiseEvent Task_Changed(TaskKey)
            End If
        Next
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        Dim Deleted As New ArrayList
        For Each TaskKey As String In SelectedItemKeys
            If CType(Current_Appointments.Item(TaskKey), cls_Appointment).Delete Then Deleted.Add(TaskKey)
        Next
        If Deleted.Count = 0 Then Exit Sub
        Display_Delete_Task(Deleted)
        RaiseEvent Tasks_Deleted(Deleted)
    End Sub

    Private Sub ListView_Items_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_Items.SelectedIndexChanged
        If ListView_Items.SelectedItems.Count = 1 Then RaiseEvent Task_Selected(CStr(ListView_Items.SelectedItems(0).Tag))
    End Sub

    Private Sub btn_Continue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Continue.Click
        RaiseEvent Continued()
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        RaiseEvent Canceled()
    End Sub
End Class
End Namespace
