' Lets the user open an RTF report template into an editor and, when the preview tab is selected,
' copies it into a second editor and runs it as a report. The data source (contacts, deals or
' appointments) is chosen from the template's file name. During the run, the report-state handler
' moves a position through a key list and loads the current record. The field handler then turns
' each merge field name into text from that record, its template labels or the user settings. Load
' must fill the key lists before any preview, and each preview resets the position and totals
' before the report starts.
Namespace MinoNix
Public Class form_ReportEditor

#Region " Declarations "
    ''' <summary>
    ''' Task and Business can be chosen by _SetDataSource, but the field and report-state handlers
    ''' have no branch for them, so record fields in such reports come out empty.
    ''' </summary>
    Public Enum DataSource
        Contact
        Deal
        Appointment
        [Task]
        Business
    End Enum
    ''' <summary>
    ''' The current record for each source. OnReportState sets it at band start and OnFieldGetText
    ''' reads it; it stays Nothing until the first band of a run.
    ''' </summary>
    Private m_Contact As cls_Contact
    Private m_Deal As cls_Opportunity
    Private m_Appt As cls_Appointment
    ''' <summary>
    ''' Keys into Current_Pipeline.Contacts in report order. Load fills the list, and a sortby field
    ''' replaces it with a sorted list.
    ''' </summary>
    Public ContactKeys As New ArrayList
    Public DealKeys As New ArrayList
    Private ApptKeys As New ArrayList
    ''' <summary>
    ''' Zero-based position into the active key list. It is reset to 0 for each preview and advanced
    ''' at every StartRecord state.
    ''' </summary>
    Private m_Index As Integer = 0
    ''' <summary>
    ''' The position whose deal revenue has already been added to the total, or -1 if none.
    ''' </summary>
    Private m_RevenueIndex As Integer = -1
    Private m_DataSource As DataSource = DataSource.Contact
    ''' <summary>
    ''' Each array has 301 slots, 0 to 300, indexed by a field's enum value; only the deal revenue
    ''' slot is written in this form.
    ''' </summary>
    Private m_totals(300), m_subtotals(300) As Integer
#End Region

#Region "Constructor"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

#Region "Private/Friend"
    ''' <summary>
    ''' Tests the path in a fixed order and keeps the first match, so "...\DealReport.rtf" gives
    ''' Deal. A path that matches none leaves the previous source in place, which is Contact by
    ''' default.
    ''' </summary>
    Private Sub _SetDataSource(ByVal SourcePath As String)
        If SourcePath.Contains("BusinessReport.") Then
            m_DataSource = DataSource.Business
        ElseIf SourcePath.Contains("CalendarReport.") Then
            m_DataSource = DataSource.Appointment
        ElseIf SourcePath.Contains("ContactReport.") Then
            m_DataSource = DataSource.Contact
        ElseIf SourcePath.Contains("DealReport.") Then
            m_DataSource = DataSource.Deal
        ElseIf SourcePath.Contains("TaskReport.") Then
            m_DataSource = DataSource.Task
        End If
    End Sub

    Public Sub TotalsClear(ByVal Totals As Boolean, ByVal SubTotals As Boolean)
        For i As Integer = 0 To 300
            If Totals Then m_totals(i) = 0
            If SubTotals Then m_subtotals(i) = 0
        Next
    End Sub
    ''' <summary>
    ''' Same effect as TotalsClear(False, True).
    ''' </summary>
    Public Sub SubTotalsClear()
        For i As Integer = 0 To 300
            m_subtotals(i) = 0
        Next
    End Sub
    ''' <summary>
    ''' Default property, so Me(i) reads a total. Index is untyped, and any index the array rejects
    ''' reads as 0, while writes to it are silently dropped.
    ''' </summary>
    Default Public Property [Total](ByVal Index) As Integer
        Get
            Try
                Return m_totals(Index)
            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                m_totals(Index) = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Same guarded read and write as Total, but over the subtotal array.
    ''' </summary>
    Public Property SubTotal(ByVal Index As Integer) As Integer
        Get
            Try
                Return m_subtotals(Index)
            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                m_subtotals(Index) = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Sub SubTotalClear(ByVal Index As Integer)
        Try : m_subtotals(Index) = 0 : Catch ex As Exception : End Try
    End Sub
    Public Sub TotalClear(ByVal Index As Integer)
        Try : m_totals(Index) = 0 : Catch ex As Exception : End Try
    End Sub
#End Region

#Region " Event Handlers "
    ''' <summary>
    ''' Sets up both editors with matching font and page settings. WpdllInt1 holds the editable
    ''' template, while WpdllInt2's Memo receives a copy and its Memo2 is cleared before each report
    ''' run.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WpdllInt1.EditorStart("Licensee Name", "XXXX-XXXX-XXXX-XXXX")
        WpdllInt1.SetLayout("c:\Program Files\TextDynamic\Redis\buttons.pcc", "")
        WpdllInt1.SetEditorMode(CType(0, WPDynamic.EditorMode), CType(41, WPDynamic.EditorXMode), CType(22, WPDynamic.EditorGUI), CType(1, WPDynamic.EditorGUI))
        WpdllInt1.ShowHints = True
        WpdllInt1.wpaProcess("ShowTableGrid", "")
        WpdllInt1.Memo.TextCommandStr(18, 10, "Arial")
        WpdllInt1.Memo.PageSize.SetPageWH(-1, -1, 720, 720, 720, 720)
        WpdllInt1.Memo.TextCommandStr(19, 0, "")
        WpdllInt1.Memo.TextCommandStr(16, 4, "")
        WpdllInt1.Dock = DockStyle.Fill

        WpdllInt2.EditorStart("Licensee Name", "XXXX-XXXX-XXXX-XXXX")
        WpdllInt2.SetEditorMode(CType(1, WPDynamic.EditorMode), CType(41, WPDynamic.EditorXMode), CType(22, WPDynamic.EditorGUI), CType(22, WPDynamic.EditorGUI))
        WpdllInt2.ShowHints = True
        WpdllInt2.wpaProcess("ShowTableGrid", "")
        WpdllInt2.Memo.TextCommandStr(18, 10, "Arial")
        WpdllInt2.Memo.PageSize.SetPageWH(-1, -1, 720, 720, 720, 720)
        WpdllInt2.Memo.LayoutMode = CType(7, WPDynamic.LayoutMode)
        WpdllInt2.Memo.TextCommandStr(19, 0, "")
        WpdllInt2.Memo.TextCommandStr(16, 4, "")

        WpdllInt2.Memo2.TextCommandStr(18, 10, "Arial")
        WpdllInt2.Memo2.PageSize.SetPageWH(-1, -1, 720, 720, 720, 720)
        WpdllInt2.Memo2.LayoutMode = CType(7, WPDynamic.LayoutMode)
        WpdllInt2.Memo2.TextCommandStr(19, 0, "")
        WpdllInt2.Memo2.TextCommandStr(16, 4, "")
        WpdllInt2.Dock = DockStyle.Fill
        ' Contact Key List 
        Dim c As DictionaryEntry
        For Each c In common.Current_Pipeline.Contacts
            ContactKeys.Add(c.Key.ToString)
        Next

        ' Deal Key List
        Dim o As DictionaryEntry
        For Each o In common.Current_Pipeline.Opportunities
            DealKeys.Add(o.Key.ToString)
        Next

        ' Appoint Key/Task List
        For Each m_Appt In common.Current_Appointments
            ApptKeys.Add(m_Appt.ID)
        Next

        TotalsClear(True, True)
        Dim dlg As New OpenFileDialog()
        dlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\MinoNix\Reports"
        dlg.DefaultExt = ".rtf"
        dlg.Filter = "Reports (*.rtf)|*.rtf"
        dlg.Multiselect = False

        ' If the dialog is cancelled, the editor stays empty and the source stays Contact.
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.WpdllInt1.Memo.LoadFromFile(dlg.FileName, True, "RTF")
            _SetDataSource(dlg.FileName)
        End If

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedTab Is TabPagePreview Then
            ' Resetting the position, the revenue marker and the totals first means a second
            ' preview starts from record 0 and does not add revenue again.
            m_Index = 0
            m_RevenueIndex = -1
            TotalsClear(True, True)
            WpdllInt2.Memo2.Clear(False, False)
            ' The template travels as a variant saved in WPT format and is loaded back with format
            ' detection.
            Dim res As Object = WpdllInt1.Memo.SaveToVar(False, "WPT")
            WpdllInt2.Memo.LoadFromVar(res, False, "AUTO")
            Dim message As String = WpdllInt2.Memo.TextCommandStr(17, 0, "")
            ' A non-empty string from this call is shown to the user instead of running the
            ' report.
            If Not String.IsNullOrEmpty(message) Then
                MessageBox.Show(message)
            Else
                WpdllInt2.Report.Command(2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Supplies the text for each merge field. The names "date", "time" and "revenue" are handled
    ''' first. After that, the letters "u" and "l", the word "sortby" and "*" are stripped out as
    ''' flags, and what is left must be a numeric field index. For example, "L*12" is lowercased to
    ''' "l*12", becomes "*12" with ShowLabelOnly set, and then "12" with ShowHide set. ShowHide is
    ''' tested first, so the result is the label of field 12, then ": ", then its value.
    ''' </summary>
    Private Sub WpdllInt2_OnFieldGetText(ByVal Sender As Object, ByVal Editor As Integer, ByVal FieldName As String, ByVal Contents As WPDynamic.IWPFieldContents) Handles WpdllInt2.OnFieldGetText
        Dim Field As String
        Dim result As String = ""

        If String.IsNullOrEmpty(FieldName) Then Return
        Field = Trim(FieldName.ToLower)
        Select Case Field
            Case "date"
                Contents.StringValue = Now.ToShortDateString
                Return
            Case "time"
                ' "time" yields the date followed by the time.
                Contents.StringValue = Now.ToShortDateString & " " & Now.ToShortTimeString
                Return
            Case "revenue"
                ' The total already includes the current deal, because revenue is added when its
                ' band starts.
                Contents.StringValue = Me.Total(cls_ItemList.cls_Field.Properties_Deal.Revenue).ToString("c")
                Return
        End Select
        Dim IsUser As Boolean = False
        ' "u" is stripped before the other flags and returns early, so a user field ignores every
        ' other flag.
        If InStr(Field, "u") > 0 Then
            Field = Replace(Field, "u", "")
            IsUser = True
        End If
        Dim ShowLabelOnly As Boolean = False
        If InStr(Field, "l") > 0 Then
            Field = Replace(Field, "l", "")
            ShowLabelOnly = True
        End If

        Dim SortByField As Boolean = False
        If InStr(Field, "sortby") > 0 Then
            Field = Replace(Field, "sortby", "")
            SortByField = True
        End If
        Dim ShowHide As Boolean = False
        If InStr(Field, "*") > 0 Then
            ShowHide = True
            Field = Replace(Field, "*", "")
        End If


        ' A name that is not numeric returns without setting Contents.
        If Not IsNumeric(Field) Then Return
        Dim EnumIndex As Integer = CInt(Field)
        If IsUser Then
            Contents.StringValue = CStr(common.g.Settings.UserInfo(EnumIndex))
            Return
        End If

        Select Case m_DataSource
            Case DataSource.Contact
                If ShowHide Then
                    result = CStr(common.g.Contact_Template.Label(EnumIndex) & ": " & m_Contact.DataFormatted(EnumIndex, False, False))
                ElseIf ShowLabelOnly Then
                    result = CStr(common.g.Contact_Template.Label(EnumIndex))
                ElseIf SortByField Then
                    ' Replaces the key list but does not reset m_Index, so the new order applies
                    ' only to records loaded after this field.
                    ContactKeys = common.Current_Pipeline.SortedContactList(EnumIndex)
                    result = ""
                Else
                    result = CStr(m_Contact.DataFormatted(EnumIndex, False, False))
                End If

            Case DataSource.Deal
                If ShowHide Then
                    result = CStr(common.g.Deal_Template.Label(EnumIndex) & ": " & m_Deal.DataFormatted(EnumIndex, True))
                ElseIf ShowLabelOnly Then
                    result = CStr(common.g.Deal_Template.Label(EnumIndex))
                ElseIf SortByField Then
                    DealKeys = common.Current_Pipeline.SortedDealList(EnumIndex)
                    result = ""
                Else
                    result = CStr(m_Deal.DataFormatted(EnumIndex, True))
                End If
            Case DataSource.Appointment
                If ShowHide Then
                    result = CStr(common.g.AppointmentTask_Template.Label(EnumIndex) & ": " & m_Appt.Data(EnumIndex))
                ElseIf ShowLabelOnly Then
                    result = CStr(common.g.AppointmentTask_Template.Label(EnumIndex))
                ElseIf SortByField Then
                    ' The appointment sort receives the current key list and returns the reordered
                    ' one.
                    ApptKeys = common.g.Storage.SortedAppointmentList(EnumIndex, ApptKeys)
                    result = ""
                Else
                    result = CStr(m_Appt.Data(EnumIndex))
                End If
        End Select

        Contents.StringValue = result

    End Sub
    ' >> WPDynamic ReportState Event Handler (Name, State, Band As WPDynamic.IWPReportBand, ref Abort As Boolean)

    Private Sub WpdllInt2_OnReportState(ByVal Sender As Object, ByVal Name As String, ByVal State As Integer, ByVal Band As WPDynamic.IWPReportBand, ByRef Abort As Boolean) Handles WpdllInt2.OnReportState
        ' State 0 loads the record at m_Index, and any failure, such as a position past the end of
        ' the list, sets Abort to end the report. State 8 advances m_Index. For example, the first
        ' band loads index 0, and after one StartRecord the next band loads index 1.
        Select Case State
            Case 0 ' StartBand
                Select Case Trim(Band.Name.ToLower)
                End Select
                Select Case m_DataSource ' set index in lists
                    Case DataSource.Contact
                        Try
                            m_Contact = CType(common.Current_Pipeline.Contacts.Item(ContactKeys.Item(m_Index)), cls_Contact)
                            Abort = False
                        Catch ex As Exception
                            Abort = True
                        End Try
                    Case DataSource.Deal
                        Try
                            m_Deal = CType(common.Current_Pipeline.Opportunities.Item(DealKeys.Item(m_Index)), cls_Opportunity)
                            ' Revenue is added on the first band start of each deal, so the total
                            ' grows once per deal. The revenue field reads this
                            ' value as a running sum.
                            If m_Index <> m_RevenueIndex Then
                                ' The sum is rounded into the Integer array, so a total of 1000
                                ' plus a revenue of 250.6 stores 1251.
                                Total(cls_ItemList.cls_Field.Properties_Deal.Revenue) = Convert.ToInt32(Total(cls_ItemList.cls_Field.Properties_Deal.Revenue) + m_Deal.Revenue)
                                m_RevenueIndex = m_Index
                            End If
                            Abort = False
                        Catch ex As Exception
                            Abort = True
                        End Try
                    Case DataSource.Appointment
                        Try
                            m_Appt = CType(common.Current_Appointments.Item(ApptKeys.Item(m_Index)), cls_Appointment)
                            Abort = False
                        Catch ex As Exception
                            Abort = True
                        End Try
                    Case Else
                End Select
            Case 1 ' EndBand
            Case 3 ' Repeat Band
            Case 5 ' ChangeBand
            Case 6 ' IsFirstBand
            Case 8 ' StartRecord
                m_Index += 1
                Return
        End Select
        Return
    End Sub
#End Region

   
End Class
End Namespace
