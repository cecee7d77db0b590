Namespace MinoNix
''' <summary>
''' The storage and session hub (common.g.Storage): the activity log, the login to the personal
''' @Cloud storage and the sorting of appointments.
''' </summary>
Public Class cls_Storage

    ''' <summary>
    ''' The activity log. The main window sets it to its log control.
    ''' </summary>
    Public LogDisplay As control_Log

    Private m_StorageOnline As Boolean = False

    ''' <summary>
    ''' True while the last login to the personal @Cloud storage succeeded.
    ''' </summary>
    Public ReadOnly Property StorageOnline As Boolean
        Get
            Return m_StorageOnline
        End Get
    End Property

    ''' <summary>
    ''' Logs in to the personal @Cloud storage database named in the settings (WheelhouseName and
    ''' WheelhousePassword). When that fails and Prompt is True, Options opens on its @Cloud page
    ''' so the user can enter or create the database, and the login is tried once more after OK.
    ''' Returns True when logged in.
    ''' </summary>
    Public Function PersonalStorage_Login(ByVal Prompt As Boolean) As Boolean
        m_StorageOnline = _Login()
        If Not m_StorageOnline AndAlso Prompt Then
            Dim Options As New form_Options
            Options.SelectWheelhouseTab()
            If Options.ShowDialog() = DialogResult.OK Then m_StorageOnline = _Login()
            Options.Dispose()
        End If
        Return m_StorageOnline
    End Function

    Private Function _Login() As Boolean
        Dim Name As String = common.g.Settings.WheelhouseName
        Dim Password As String = common.g.Settings.WheelhousePassword
        If String.IsNullOrEmpty(Name) OrElse String.IsNullOrEmpty(Password) Then Return False
        Try
            Using Cloud As New Wheelhouse_Web_Services.wheelhouse_services
                ' List_Login gives 2 for a good login, 1 for a wrong password, 0 when there is no
                ' such database and -1 for a service error.
                Return Cloud.List_Login(Name, Password) = 2
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The appointment IDs of Keys ordered by the appointment field Index. IDs that are not in
    ''' common.Current_Appointments are left out.
    ''' </summary>
    Public Function SortedAppointmentList(ByVal Index As Integer, ByVal Keys As ArrayList) As ArrayList
        Dim SortValue(Keys.Count - 1) As String
        Dim ID(Keys.Count - 1) As String
        For i As Integer = 0 To Keys.Count - 1
            ID(i) = CStr(Keys(i))
            If common.Current_Appointments.Contains(ID(i)) Then
                SortValue(i) = CStr(CType(common.Current_Appointments.Item(ID(i)), cls_Appointment).Data(Index))
            Else
                SortValue(i) = ""
                ID(i) = ""
            End If
        Next

        Array.Sort(SortValue, ID)

        Dim Sorted As New ArrayList
        For Each TheID As String In ID
            If TheID.Length > 0 Then Sorted.Add(TheID)
        Next
        Return Sorted
    End Function

End Class
End Namespace
