' Persists calendar appointments and tasks for the desktop calendar source in one XML file,
' written through a typed dataset with appointments in the Appointment table and tasks in the
' Tasks table. Add, Delete and Update each follow the same path: Appointments_Load reads the whole
' file into a Collection keyed by ID, one entry is added, removed or replaced, and
' Appointments_Save writes every entry back, replacing the file. _OpenFile and _FileExists share
' the Folder test, so they always look in the same place. ErrorStatus and ErrorMessage report the
' outcome alongside each method's Boolean or String result.
Namespace MinoNix
''' <summary>
''' Appointments and tasks are kept as XML (dataset_AppointmentsTasks) in the user's isolated storage
''' for the domain, or in Folder when it is set. Load, Save, Add and Update always use the fixed
''' FileName; the FileName_or_FolderID argument is never read.
''' </summary>
Public Class cls_Desktop_Storage
    Implements Calendar_Storage

    ''' <summary>
    ''' Fixed name of the data file, used both as the file name under Folder and as the
    ''' isolated-storage file name.
    ''' </summary>
    Private FileName As String = "Calendar.XML"
    ''' <summary>
    ''' The folder of Calendar.XML; empty keeps it in the user's isolated storage.
    ''' </summary>
    Public Folder As String = ""
    Private myAppt As New cls_Appointment()
    ''' <summary>
    ''' ErrorStatus is raised together with ErrorMessage when writing, adding, deleting or re-adding
    ''' an entry fails; Load, Add and Delete clear both on success, while a successful Save leaves
    ''' them as they were.
    ''' </summary>
    Public ErrorStatus As Boolean = False
    Public ErrorMessage As String = ""
    Public Tasks As New Collection()
    ''' <summary>
    ''' Builds a fresh dataset from every entry in Appointments and writes it out, so an entry
    ''' missing from the collection disappears from the file. It returns False only when opening or
    ''' writing the file fails; an exception while adding a row is caught inside the loop and the
    ''' save goes on.
    ''' </summary>
    Public Function Appointments_Save(ByRef Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Boolean Implements Calendar_Storage.TaskAppointments_Save
        Dim tempds As New dataset_AppointmentsTasks

        For Each o As cls_Appointment In Appointments
            ' Tasks use their own table and columns; Continue For skips the appointment-row
            ' mapping below.
            If o.Type = cls_Appointment.AppointmentType.Task Then
                _Task_2_Row(o, tempds)
                Continue For
            End If
            Dim row As dataset_AppointmentsTasks.AppointmentRow = tempds.Appointment.NewAppointmentRow
            With o
                row.AllDayEvent = .AllDayEvent
                row.Body = .Body
                row.CreationTime = .CreationTime
                row.DueBy = .DueBy
                row.EndTime = .EndTime
                row.ID = .ID
                row.ID_Storage = .ID_Storage
                row.ID_Parent_Appointment = .ID_Parent_Appointment
                ' Appointments keep the priority as its string form, while tasks store it as a
                ' number through Val.
                row.Importance = o.Priority_String
                row.Location = .Location
                row.Mileage = .Mileage
                row.Progress = .Progress
                ' A reminder that is not set is stored as no minutes at all.
                If .ReminderSet Then row.ReminderMinutesBeforeStart = .ReminderMinutesBeforeStart
                row.Start = .Start
                row.Subject = .Subject
                row.Type = .Type
                row.IsRecurring = .IsRecurring
                row.IsChild = .IsChild
                row.LastModificationTime = .LastModificationTime
                row.TimeMarkedAs = .TimeMarkedAs
                ' Links are flattened to one string here and rebuilt by Links_From_String on load.
                row.Linked_Opp_IDs = .Links_To_String()
            End With

            Try


                tempds.Appointment.AddAppointmentRow(row)
            Catch ex As Exception
                ErrorStatus = False
            End Try
        Next
        ' the rest creates the file and adds the data
        Dim iWriter As IO.StreamWriter = Nothing
        Try
            ' FileMode.Create truncates an existing file, so the write replaces the earlier
            ' contents completely instead of appending to them.
            iWriter = New System.IO.StreamWriter(_OpenFile(IO.FileMode.Create))

            tempds.WriteXml(iWriter)
        Catch ex As Exception
            Me.ErrorMessage = "Unable to write appointments to file: " & ex.Message
            Me.ErrorStatus = True
            Return False
        Finally
            ' Closing the writer also closes the underlying file or isolated-storage stream, which
            ' frees the file for the next Load.
            If iWriter IsNot Nothing Then iWriter.Close()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Creates the directory first because FileStream will not create it; CreateDirectory does
    ''' nothing when the directory already exists. The caller owns the returned stream and must
    ''' close it.
    ''' </summary>
    Private Function _OpenFile(ByVal Mode As IO.FileMode) As IO.Stream
        If Folder.Length > 0 Then
            IO.Directory.CreateDirectory(Folder)
            Return New IO.FileStream(IO.Path.Combine(Folder, FileName), Mode)
        End If
        Return New IO.IsolatedStorage.IsolatedStorageFileStream(FileName, Mode, IO.IsolatedStorage.IsolatedStorageFile.GetUserStoreForDomain)
    End Function
    ''' <summary>
    ''' Uses the same location rule as _OpenFile, so Load only opens a file that is there; in
    ''' isolated storage, GetFileNames returns the names that match FileName, and an empty array
    ''' means there is no file.
    ''' </summary>
    Private Function _FileExists() As Boolean
        If Folder.Length > 0 Then Return IO.File.Exists(IO.Path.Combine(Folder, FileName))
        Return IO.IsolatedStorage.IsolatedStorageFile.GetUserStoreForDomain.GetFileNames(FileName).GetLength(0) <> 0
    End Function
    ''' <summary>
    ''' Maps a task onto a Tasks row. Subject becomes Name, Start becomes StartBy, DueBy becomes
    ''' DueDate and Body becomes Description, the reverse of _Row_2_Task.
    ''' </summary>
    Private Sub _Task_2_Row(ByVal o As cls_Appointment, ByVal tempds As dataset_AppointmentsTasks)
        Dim row As dataset_AppointmentsTasks.TasksRow = tempds.Tasks.NewTasksRow
        row.ID = o.ID
        row.Name = o.Subject
        row.StartBy = o.Start
        row.DueDate = o.DueBy
        row.Description = o.Body
        row.Type = o.TaskType
        row.Progress = o.Progress
        ' Val reads the leading number of the string, so "2" becomes 2 and a priority with no
        ' leading digits becomes 0.
        row.PriorityLevel = Val(o.Priority_String)
        row.Links = o.Links_To_String()
        tempds.Tasks.AddTasksRow(row)
    End Sub
    ''' <summary>
    ''' Rebuilds a task from a Tasks row and copies only the columns that are not null, so absent
    ''' values keep cls_Appointment's defaults; for example, PriorityLevel 2 comes back as
    ''' Priority_String "2".
    ''' </summary>
    Private Function _Row_2_Task(ByVal row As dataset_AppointmentsTasks.TasksRow) As cls_Appointment
        Dim o As New cls_Appointment
        o.Type = cls_Appointment.AppointmentType.Task
        o.ID = row.ID
        If Not row.IsNameNull Then o.Subject = row.Name
        If Not row.IsStartByNull Then o.Start = row.StartBy
        If Not row.IsDueDateNull Then o.DueBy = row.DueDate
        If Not row.IsDescriptionNull Then o.Body = row.Description
        If Not row.IsTypeNull Then o.TaskType = row.Type
        If Not row.IsProgressNull Then o.Progress = row.Progress
        If Not row.IsPriorityLevelNull Then o.Priority_String = row.PriorityLevel.ToString
        If Not row.IsLinksNull Then o.Links_From_String(row.Links)
        ' Marks the item as coming from the desktop source, the same as Appointments_Load does for
        ' appointments.
        o.Storage = cls_Shared.Calendars_Supported.Desktop
        Return o
    End Function
    ''' <summary>
    ''' Loads everything, adds the new item keyed by its ID and saves all entries back. It returns
    ''' the ID on success and an empty string on failure; an ID that is already stored makes
    ''' Collection.Add throw, which ends in the Catch with ErrorStatus set.
    ''' </summary>
    Public Function Appointment_Add(ByVal theAppt As cls_Appointment) As String Implements Calendar_Storage.Appointment_Add
        Dim myReturn As String = ""
        Try


            Dim tmpColl As New Collection
            Me.Appointments_Load(tmpColl)
            tmpColl.Add(theAppt, theAppt.ID)
            ' On a failed save, the message that Appointments_Save recorded stays in ErrorMessage.
            If Not Appointments_Save(tmpColl) Then Return ""
            myReturn = theAppt.ID
            Me.ErrorMessage = ""
            Me.ErrorStatus = False
        Catch ex As Exception
            Me.ErrorMessage = "Unable to add the appointment"
            Me.ErrorStatus = True
            myReturn = ""
        End Try

        Return myReturn
    End Function

    Public Function Appointment_Create(ByVal StartTime As Date, ByVal EndTime As Date, ByVal ReminderMinutes As Integer, ByVal Subject As String, ByVal Location As String, ByVal Message As String, ByVal Save As Boolean, ByVal RecordID As String) As Boolean Implements Calendar_Storage.Appointment_Create
    End Function

    ''' <summary>
    ''' Removes the ID from the stored file and from COMMON.Current_Appointments. An ID that is not
    ''' stored throws and returns False.
    ''' </summary>
    Public Function Appointment_Delete(ByVal TheAppointment As cls_Appointment) As Boolean Implements Calendar_Storage.Appointment_Delete
        Dim myReturn As Boolean = True
        Try
            ' DELETE THE APPOINTMENT
            Dim AllAppts As New Collection
            Appointments_Load(AllAppts)
            AllAppts.Remove(TheAppointment.ID)
            ' The file is written before the shared collection is touched, so
            ' COMMON.Current_Appointments keeps the entry when the save fails.
            If Not Me.Appointments_Save(AllAppts) Then Return False
            ' The Contains check avoids the exception that Remove would throw when the shared
            ' collection never held this ID.
            If COMMON.Current_Appointments.Contains(TheAppointment.ID) Then COMMON.Current_Appointments.Remove(TheAppointment.ID)
            Me.ErrorStatus = False
            Me.ErrorMessage = ""
        Catch ex As Exception
            Me.ErrorStatus = True
            Me.ErrorMessage = "Unable to delete the appointment"
            myReturn = False
        End Try

        Return myReturn
    End Function

    ''' <summary>
    ''' Replaces the stored entry with the same ID, or adds it when no such entry exists, and then
    ''' saves everything. The load runs outside any Try, so an exception from Appointments_Load
    ''' reaches the caller instead of setting ErrorStatus.
    ''' </summary>
    Public Function Appointment_Update(ByVal theAppt As cls_Appointment) As Boolean Implements Calendar_Storage.Appointment_Update


        Dim myReturn As Boolean = True

        Dim AllAppts As New Collection
        Appointments_Load(AllAppts)
        Try
            ' Remove throws for a key that is not present; ignoring that exception is what lets
            ' Update also insert new entries.
            AllAppts.Remove(theAppt.ID)
        Catch ex As Exception

        End Try
        Try
            ' A failure of the keyed add is reported through ErrorMessage and a False result, and
            ' the file is not written.
            AllAppts.Add(theAppt, theAppt.ID)
        Catch ex As Exception
            Me.ErrorMessage = "Could not save the appointment: " & ex.Message
            Me.ErrorStatus = True
            Return False
        End Try
        If Appointments_Save(AllAppts) Then
            Return myReturn
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Appends every stored appointment and then every task to Appointments, keyed by ID, and
    ''' returns how many it added; the collection is not cleared first, and with no file it adds
    ''' nothing and returns 0. A duplicate ID, either in the file or already in the passed
    ''' collection, makes Collection.Add throw out of this method.
    ''' </summary>
    Public Function Appointments_Load(ByRef Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Integer Implements Calendar_Storage.TaskAppointments_Load
        Dim ds As New dataset_AppointmentsTasks
        If _FileExists() Then
            Dim r As IO.StreamReader = Nothing
            Try
                r = New System.IO.StreamReader(_OpenFile(IO.FileMode.Open))
                ' Errors while opening or reading are caught and dropped, so the loops below work
                ' on whatever rows ReadXml had added.
                ds.ReadXml(r)
            Catch exc As Exception
            Finally
                If r IsNot Nothing Then r.Close()
                r = Nothing
            End Try

        End If
        Dim LoadedCount As Integer = 0
        For Each theRow As dataset_AppointmentsTasks.AppointmentRow In ds.Appointment.Rows
            Dim Appointment As New cls_Appointment
            With Appointment


                ' Each column is copied only when it is not null, because the typed accessor
                ' throws on a null column; missing values keep cls_Appointment's defaults.
                If theRow.IsAllDayEventNull = False Then
                    .AllDayEvent = theRow.AllDayEvent
                End If
                If theRow.IsBodyNull = False Then
                    .Body = theRow.Body
                End If
                If theRow.IsCreationTimeNull = False Then

                    .CreationTime = theRow.CreationTime
                End If
                If theRow.IsDueByNull = False Then

                    .DueBy = theRow.DueBy
                End If
                If theRow.IsEndTimeNull = False Then

                    .EndTime = theRow.EndTime
                End If
                If theRow.IsIDNull = False Then

                    .ID = theRow.ID
                End If
                If theRow.IsID_StorageNull = False Then

                    .ID_Storage = theRow.ID_Storage
                End If
                If theRow.IsID_Parent_AppointmentNull = False Then

                    .ID_Parent_Appointment = theRow.ID_Parent_Appointment
                End If

                If theRow.IsImportanceNull = False Then
                    Appointment.Priority_String = theRow.Importance
                End If

                If theRow.IsLinked_Opp_IDsNull = False Then
                    Appointment.Links_From_String(theRow.Linked_Opp_IDs)
                End If


                If theRow.IsIsChildNull = False Then

                    .IsChild = theRow.IsChild
                End If

                If theRow.IsIsRecurringNull = False Then

                    .IsRecurring = theRow.IsRecurring
                End If
                If theRow.IsLastModificationTimeNull = False Then

                    .LastModificationTime = theRow.LastModificationTime
                End If
                If theRow.IsLocationNull = False Then

                    .Location = theRow.Location
                End If

                If theRow.IsMileageNull = False Then

                    .Mileage = theRow.Mileage
                End If

                If theRow.IsProgressNull = False Then

                    .Progress = theRow.Progress
                End If

                ' A stored minute count is what marks a reminder as set, the counterpart of Save
                ' writing this column only when ReminderSet is True.
                If theRow.IsReminderMinutesBeforeStartNull = False Then

                    .ReminderMinutesBeforeStart = theRow.ReminderMinutesBeforeStart
                    .ReminderSet = True
                End If

                If theRow.IsStartNull = False Then

                    .Start = theRow.Start
                End If

                If theRow.IsSubjectNull = False Then

                    .Subject = theRow.Subject
                End If

                If theRow.IsTypeNull = False Then

                    .Type = theRow.Type
                End If

                If theRow.IsTimeMarkedAsNull = False Then .TimeMarkedAs = theRow.TimeMarkedAs


                .Storage = cls_Shared.Calendars_Supported.Desktop
            End With


            ' The ID is the collection key that Add, Delete and Update rely on to find entries.
            Appointments.Add(Appointment, Appointment.ID)
            LoadedCount += 1
        Next
        ' Tasks are appended after all appointments, so the returned count covers both tables.
        For Each theRow As dataset_AppointmentsTasks.TasksRow In ds.Tasks.Rows
            Dim TheTask As cls_Appointment = _Row_2_Task(theRow)
            Appointments.Add(TheTask, TheTask.ID)
            LoadedCount += 1
        Next

        ErrorStatus = False
        ErrorMessage = ""

        Return LoadedCount
    End Function

    Public Sub Calendar_Logoff() Implements Calendar_Storage.Calendar_Logoff

    End Sub

    Public Function Calendar_Logon() As Boolean Implements Calendar_Storage.Calendar_Logon
    End Function

    ''' <summary>
    ''' Tasks are kept in the same file (table Tasks), so they are added, deleted and changed the
    ''' same way as appointments.
    ''' </summary>
    Public Function Task_Add(ByVal theTask As cls_Appointment) As String Implements Calendar_Storage.Task_Add
        Return Appointment_Add(theTask)
    End Function

    Public Function Task_Delete(ByVal Task As cls_Appointment) As Boolean Implements Calendar_Storage.Task_Delete
        Return Appointment_Delete(Task)
    End Function

    Public Function Task_Update(ByVal Task As cls_Appointment) As Boolean Implements Calendar_Storage.Task_Update
        Return Appointment_Update(Task)
    End Function

    ''' <summary>
    ''' Fixed display colors for desktop items; cls_Google returns a different set for its own
    ''' items.
    ''' </summary>
    Public ReadOnly Property Appointment_Color() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color
        Get
            Return System.Drawing.Color.PaleGoldenrod
        End Get
    End Property

    Public ReadOnly Property Appointment_Color_Busy() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color_Busy
        Get
            Return System.Drawing.Color.DarkGray

        End Get
    End Property


    Public ReadOnly Property Mileage_Enabled() As Boolean Implements Calendar_Storage.Mileage_Enabled
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Whether this source is in use; it starts True and changes only through the setter.
    ''' </summary>
    Public Property Is_Used() As Boolean Implements Calendar_Storage.Is_Used
        Get
            Return Me.m_IsUsed
        End Get
        Set(ByVal Value As Boolean)
            Me.m_IsUsed = Value
        End Set
    End Property
    Private m_IsUsed As Boolean = True
    Public ReadOnly Property Appointment_Color_Milestone() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color_Milestone
        Get
            Return Color.BurlyWood
        End Get
    End Property

    Public ReadOnly Property Appointment_Color_Progress() As System.Drawing.Color Implements Calendar_Storage.Appointment_Color_Progress
        Get
            Return Color.LightGoldenrodYellow
        End Get
    End Property

End Class
End Namespace
