Imports Library.COMMON
Namespace Library
''' <summary>
''' Appointments are kept as XML in the user's isolated storage for the domain. Load, Save, Add and
''' Update always use the fixed FileName; the FileName_or_FolderID argument is never read.
''' </summary>
Public Class cls_Desktop_Storage
    Implements Calendar_Storage

    Private FileName As String = "Calendar.XML"
    Private myAppt As New cls_Appointment()
    Public ErrorStatus As Boolean = False
    Public ErrorMessage As String = ""
    Public Tasks As New Collection()
    ''' <summary>
    ''' Rewrites the whole file from the collection passed in. Every item must be a cls_Appointment,
    ''' or the For Each throws InvalidCastException.
    ''' </summary>
    Public Function Appointments_Save(ByVal Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Boolean Implements Calendar_Storage.Appointments_Save
        Dim tempds As New dataset_Appointments

        For Each o As cls_Appointment In Appointments
            Dim row As dataset_Appointments.AppointmentRow = tempds.Appointment.NewAppointmentRow
            With o
                row.AllDayEvent = .AllDayEvent
                row.Body = .Body
                row.CreationTime = .CreationTime
                row.DueBy = .DueBy
                row.Duration = .Duration
                row.EndTime = .EndTime
                row.ID = .ID
                row.ID_Storage = .ID_Storage
                row.ID_Parent_Appointment = .ID_Parent_Appointment
                row.Importance = o.Priority_String
                row.Location = .Location
                row.Mileage = .Mileage
                row.Progress = .Progress
                row.ReminderDate = .ReminderDate
                row.ReminderMinutesBeforeStart = .ReminderMinutesBeforeStart
                row.ReminderSet = .ReminderSet
                row.Start = .Start
                row.Subject = .Subject
                row.Type = .Type
                row.Linked_Opp_IDs = .Links_To_String()
            End With

            Try


                ' A row the table rejects is skipped and the loop continues with the rest.
                ' ErrorStatus stays False.
                tempds.Appointment.AddAppointmentRow(row)
            Catch ex As Exception
                ErrorStatus = False
            End Try
        Next
        Dim Iso As IO.IsolatedStorage.IsolatedStorageFile = IO.IsolatedStorage.IsolatedStorageFile.GetUserStoreForDomain
        Try
            ' The old file must go first because CreateNew below fails if it exists. A failed
            ' delete is ignored here, and then CreateNew throws and Save returns False.
            If Iso.GetFileNames(Me.FileName).GetLength(0) <> 0 Then
                Iso.DeleteFile(Me.FileName)
            End If
        Catch ex As Exception
        End Try

        ' the rest creates the file and adds the data
        Dim IsoStream As IO.IsolatedStorage.IsolatedStorageFileStream
        Dim iWriter As IO.StreamWriter = Nothing
        Try
            IsoStream = New IO.IsolatedStorage.IsolatedStorageFileStream(Me.FileName, IO.FileMode.CreateNew, Iso)
            iWriter = New System.IO.StreamWriter(IsoStream)

            tempds.WriteXml(iWriter)
        Catch ex As Exception
            ' By this point the previous file has already been deleted.
            Me.ErrorMessage = "Unable to write appointments to file: " & ex.Message
            Me.ErrorStatus = False
            Return False
        Finally
            ' Closing the writer also closes the isolated storage stream.
            If iWriter IsNot Nothing Then iWriter.Close()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Loads every stored appointment, adds this one keyed by ID, then saves all of them. An ID
    ''' already stored makes Collection.Add throw, which returns "" with ErrorStatus True.
    ''' </summary>
    Public Function Appointment_Add(ByVal theAppt As cls_Appointment) As String Implements Calendar_Storage.Appointment_Add
        Dim myReturn As String = ""
        Try


            Dim tmpColl As New Collection
            Me.Appointments_Load(tmpColl)
            tmpColl.Add(theAppt, theAppt.ID)
            myReturn = theAppt.ID
            Appointments_Save(tmpColl)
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
    ''' Works on the shared COMMON.Current_Appointments, not on the file contents. An ID not in that
    ''' collection throws and returns False. Otherwise the whole shared collection is saved.
    ''' </summary>
    Public Function Appointment_Delete(ByVal TheAppointment As cls_Appointment) As Boolean Implements Calendar_Storage.Appointment_Delete
        Dim myReturn As Boolean = True
        Try
            ' DELETE THE APPOINTMENT
            COMMON.Current_Appointments.Remove(TheAppointment.ID)
            Me.Appointments_Save(COMMON.Current_Appointments)
            Me.ErrorStatus = False
            Me.ErrorMessage = ""
        Catch ex As Exception
            Me.ErrorStatus = False
            Me.ErrorMessage = "Unable to delete the appointment"
            myReturn = False
        End Try

        Return myReturn
    End Function

    ''' <summary>
    ''' Replace-by-ID: a failed Remove is ignored, so an ID not yet stored is simply added. The
    ''' result follows Appointments_Save.
    ''' </summary>
    Public Function Appointment_Update(ByVal theAppt As cls_Appointment) As Boolean Implements Calendar_Storage.Appointment_Update


        Dim myReturn As Boolean = True

        Dim AllAppts As New Collection
        Appointments_Load(AllAppts)
        Try
            AllAppts.Remove(theAppt.ID)
        Catch ex As Exception

        End Try
        Try
            AllAppts.Add(theAppt, theAppt.ID)
        Catch ex As Exception
            Me.ErrorMessage = "Could not save the appointment: " & ex.Message
            Me.ErrorStatus = False
            Return False
        End Try
        If Appointments_Save(AllAppts) Then
            Return myReturn
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Appends to the caller's collection, keyed by ID, and returns how many items were added. An
    ''' ID already in that collection makes Add throw out of this method. A missing file adds
    ''' nothing and returns 0.
    ''' </summary>
    Public Function Appointments_Load(ByVal Appointments As Collection, Optional ByVal FileName_or_FolderID As String = "") As Integer Implements Calendar_Storage.Appointments_Load
        Dim Iso As IO.IsolatedStorage.IsolatedStorageFile = IO.IsolatedStorage.IsolatedStorageFile.GetUserStoreForDomain
        Dim ds As New dataset_Appointments
        If Iso.GetFileNames(FileName).GetLength(0) <> 0 Then
            Dim isoStream As IO.IsolatedStorage.IsolatedStorageFileStream = New System.IO.IsolatedStorage.IsolatedStorageFileStream(Me.FileName, IO.FileMode.Open, Iso)
            Dim r As IO.StreamReader
            Try
                r = New System.IO.StreamReader(isoStream)
                ' A read error is ignored, and loading continues with whatever the dataset holds.
                ds.ReadXml(r)
            Catch exc As Exception
            Finally
                r.Close()
                r = Nothing
            End Try

        End If
        Dim z As Integer = 0
        For Each theRow As dataset_Appointments.AppointmentRow In ds.Appointment.Rows
            Dim Appointment As New cls_Appointment
            With Appointment


                ' Null columns are skipped, so those properties keep cls_Appointment's defaults.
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
                If theRow.IsDurationNull = False Then

                    .Duration = theRow.Duration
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

                If theRow.IsReminderDateNull = False Then

                    .ReminderDate = theRow.ReminderDate
                End If

                If theRow.IsReminderMinutesBeforeStartNull = False Then

                    .ReminderMinutesBeforeStart = theRow.ReminderMinutesBeforeStart
                End If

                If theRow.IsReminderSetNull = False Then

                    .ReminderSet = theRow.ReminderSet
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


                ' Every loaded item is tagged as desktop storage, whatever the file says.
                .Storage = cls_Shared.Calendars_Supported.Desktop
            End With


            Appointments.Add(Appointment, Appointment.ID)
            z += 1
        Next

        ErrorStatus = False
        ErrorMessage = ""

        Return z
    End Function

    Public Sub Calendar_Logoff() Implements Calendar_Storage.Calendar_Logoff

    End Sub

    Public Function Calendar_Logon() As Boolean Implements Calendar_Storage.Calendar_Logon
    End Function

    Public Function Task_Add(ByVal theTask As cls_Appointment) As String Implements Calendar_Storage.Task_Add
    End Function

    Public Function Task_Delete(ByVal Task As cls_Appointment) As Boolean Implements Calendar_Storage.Task_Delete
    End Function

    Public Function Task_Update(ByVal Task As cls_Appointment) As Boolean Implements Calendar_Storage.Task_Update
    End Function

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


    ''' <summary>
    ''' Only this storage reports mileage as enabled.
    ''' </summary>
    Public ReadOnly Property Mileage_Enabled() As Boolean Implements Calendar_Storage.Mileage_Enabled
        Get
            Return True
        End Get
    End Property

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
