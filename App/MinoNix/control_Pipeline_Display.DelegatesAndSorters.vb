' Holds the pipeline list control's event signatures, its sort and filter enums, and the comparers
' that order opportunity rows and list groups. The row comparers look up each row's opportunity in
' a shared table by the row's Tag and compare one DataKey field. The date handlers apply a picked
' calendar date to every selected deal, record it in the deal's journal and the storage log, and
' then pass the deal to Item_Edited. The font buttons step the list font one point at a time
' within a fixed range and report the new size through FontSizeChanged.
Imports MSDN.Html
Imports DevComponents.DotNetBar

Namespace MinoNix
Partial Public Class control_Pipeline_Display
    Inherits System.Windows.Forms.UserControl
    Implements interface_Item_Control

    Public WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx

    ''' <summary>
    ''' Signatures for the events this control raises, so hosts can react to appointment, filter,
    ''' font, selection, link and open or close changes.
    ''' </summary>
    Public Delegate Sub Appointment_ChangedEventHandler(ByVal TheAppointment As cls_Appointment)
    Public Delegate Sub Appointment_NewEventHandler(ByVal TheAppointment As cls_Appointment)
    Public Delegate Sub FilterChangedEventHandler(ByVal FilterDescription As String)
    Public Delegate Sub FontSizeChangedEventHandler(ByVal NewSize As Integer)
    Public Delegate Sub ItemClickedEventHandler(ByVal SelectedKeys As ArrayList)
    Public Delegate Sub ListRefreshedEventHandler()
    Public Delegate Sub LockFailureEventHandler()
    Public Delegate Sub OpenLinkEventHandler(ByVal Link As cls_Link)
    Public Delegate Sub PipelineClosedEventHandler()
    Public Delegate Sub PipelineOpenedEventHandler(ByVal IsOnline As Boolean)

    ''' <summary>
    ''' Sort direction tracked per column, with None meaning the column is unsorted.
    ''' </summary>
    Public Enum ColumnSorting As Integer
        Ascending = 0
        Descending = 1
        None = 2
    End Enum

    ''' <summary>
    ''' Pipeline stages a view can show, with All covering every stage.
    ''' </summary>
    Public Enum PipelineType As Integer
        All = 0
        Lead = 1
        Developing = 2
        Completed = 3
        Archive = 4
    End Enum

    ''' <summary>
    ''' Sorts rows in descending order by swapping the operands: each item's opportunity is fetched
    ''' from the other item's Tag before the ascending comparison runs.
    ''' </summary>
    Private Class Descend
        Implements IComparer

        Private Column As Integer
        ''' <summary>
        ''' Index passed to DataKey on each opportunity; set it, and Opportunities, before the list
        ''' sorts.
        ''' </summary>
        Public FieldIndex As Integer
        Private xOpp As cls_Opportunity
        Private yOpp As cls_Opportunity
        ''' <summary>
        ''' Table of opportunities keyed by the value stored in each row's Tag.
        ''' </summary>
        Public Opportunities As Hashtable

        Sub New(ByVal aColumn As Integer)
            Column = aColumn

        End Sub
        Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

            Dim yListItem As ListViewItem = CType(y, ListViewItem)
            Dim xListItem As ListViewItem = CType(x, ListViewItem)

            ' xOpp is read from y and yOpp from x, which inverts the result, so larger keys come
            ' first.
            xOpp = CType(Opportunities.Item(yListItem.Tag), cls_Opportunity)
            yOpp = CType(Opportunities.Item(xListItem.Tag), cls_Opportunity)
            Return xOpp.DataKey(FieldIndex).CompareTo(yOpp.DataKey(FieldIndex))
        End Function
    End Class
    ''' <summary>
    ''' Sorts rows in ascending order by the DataKey value chosen through FieldIndex, looking up
    ''' opportunities by row Tag.
    ''' </summary>
    Private Class Ascend
        Implements IComparer

        Private Column As Integer
        Public FieldIndex As Integer
        Private xOpp As cls_Opportunity
        Private yOpp As cls_Opportunity
        Public Opportunities As Hashtable

        Sub New(ByVal aColumn As Integer)
            Column = aColumn

        End Sub
        Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

            Dim xListItem As ListViewItem = CType(x, ListViewItem)
            Dim yListItem As ListViewItem = CType(y, ListViewItem)

            xOpp = CType(Opportunities.Item(xListItem.Tag), cls_Opportunity)
            yOpp = CType(Opportunities.Item(yListItem.Tag), cls_Opportunity)
            Return xOpp.DataKey(FieldIndex).CompareTo(yOpp.DataKey(FieldIndex))
        End Function
    End Class


    ''' <summary>
    ''' Orders list groups by their text, as dates, then as numbers, and otherwise by header string,
    ''' with the direction taken from the SortOrder given at construction.
    ''' </summary>
    Private Class ListViewGroupSorter
        Implements IComparer


        Private order As SortOrder

        Public Sub New(ByVal theOrder As SortOrder)
            order = theOrder
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare


            ' Percent signs are stripped so headers such as "45%" can be tested and compared as
            ' numbers.
            Dim TextX As String = Replace(x.ToString(), "%", "")
            Dim TextY As String = Replace(y.ToString(), "%", "")

            Dim result As Integer
            ' The date comparison is used only when both texts parse as dates, and the numeric one
            ' only when both parse as numbers; mixed pairs fall through to the header string
            ' comparison.
            If (IsDate(TextX) And IsDate(TextY)) Then
                result = Date.Compare(CDate(x.ToString()), CDate(y.ToString()))
            ElseIf (IsNumeric(TextX) And IsNumeric(TextY)) Then
                result = Decimal.Compare(CDec(TextX), CDec(TextY))
            Else
                result = String.Compare(CType(x, ListViewGroup).Header, CType(y, ListViewGroup).Header)

            End If

            ' With Ascending the result is negated: for groups "45%" and "120%" Decimal.Compare
            ' gives a negative value, so 45% is placed after 120%.
            If (order = SortOrder.Ascending) Then
                Return -result
            Else
                Return result
            End If
        End Function

    End Class

    ''' <summary>
    ''' Shared by two calendars; sets the picked date as the Expected Date of each selected deal.
    ''' </summary>
    Private Sub MonthCalendarItem1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendarItem1.DateSelected, MonthCalendarItem4.DateSelected

        If ListViewEx1.SelectedItems.Count = 0 Then
            Alert(Me, "No Expected Dates Changed", "No deals are selected")
            Exit Sub
        End If

        Dim theMonth As DevComponents.Editors.DateTimeAdv.MonthCalendarItem
        If TypeOf sender Is DevComponents.Editors.DateTimeAdv.MonthCalendarItem Then
            theMonth = CType(sender, DevComponents.Editors.DateTimeAdv.MonthCalendarItem)
            ' An unset Date equals Date.MinValue, so a cleared selection changes no deals.
            If theMonth.SelectedDate <> Nothing Then

                For Each OppListItem As ListViewItem In Me.ListViewEx1.SelectedItems
                    ' m_Opp is a field of the control, so it still points at the last edited deal
                    ' once the loop ends.
                    m_Opp = CType(Current_Pipeline.Opportunities.Item(OppListItem.Tag), cls_Opportunity)
                    m_Opp.ExpectedDate = theMonth.SelectedDate

                    m_Opp.Modified = Now
                    m_Opp.Journal_Add_Entry("Changed Expected Date", "Set to " & theMonth.SelectedDate.ToLongDateString, Now, 0)

                    g.Storage.LogDisplay.Add(m_Opp.LogEntry("Changed Expected Date for deal", "Set to " & theMonth.SelectedDate.ToLongDateString), True)
                    ' Each deal is passed to Item_Edited after the journal and log entries are
                    ' written, so it is handled with its new date already set.
                    Item_Edited(m_Opp)
                Next

            End If
        End If


    End Sub


    ''' <summary>
    ''' Shared by two calendars; works the same way as the Expected Date handler but sets NextDate.
    ''' </summary>
    Private Sub MonthCalendarItem2_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendarItem2.DateSelected, MonthCalendarItem3.DateSelected

        If ListViewEx1.SelectedItems.Count = 0 Then
            Alert(Me, "No Next Step Dates Changed", "No deals are selected")
            Exit Sub
        End If


        Dim theMonth As DevComponents.Editors.DateTimeAdv.MonthCalendarItem
        If TypeOf sender Is DevComponents.Editors.DateTimeAdv.MonthCalendarItem Then
            theMonth = CType(sender, DevComponents.Editors.DateTimeAdv.MonthCalendarItem)
            If theMonth.SelectedDate <> Nothing Then
                For Each OppListItem As ListViewItem In Me.ListViewEx1.SelectedItems
                    m_Opp = CType(Current_Pipeline.Opportunities.Item(OppListItem.Tag), cls_Opportunity)
                    m_Opp.NextDate = theMonth.SelectedDate
                    m_Opp.Modified = Now
                    m_Opp.Journal_Add_Entry("Changed Next Date for deal", "Set to " & theMonth.SelectedDate.ToLongDateString, Now, 0)
                    g.Storage.LogDisplay.Add(m_Opp.LogEntry("Changed Next Date", "Set to " & theMonth.SelectedDate.ToLongDateString), True)
                    Item_Edited(m_Opp)
                Next

            End If
        End If

    End Sub


    Private Sub rbtn_ShortCutFontSmaller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_ShortCutFontSmaller.Click
        ' The smaller button only acts above 6 points and drops one point per click.
        If ListViewEx1.Font.Size > 6 Then
            ListViewEx1.Font = New Font(ListViewEx1.Font.FontFamily.Name, ListViewEx1.Font.Size - 1)
            ' CInt rounds the new size, so 8.25 points becomes 7.25 and is reported as 7.
            RaiseEvent FontSizeChanged(CInt(ListViewEx1.Font.Size))
        End If
    End Sub

    Private Sub rbtn_ShortCutFontLarger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_ShortCutFontLarger.Click
        ' The larger button only acts below 16 points and grows one point per click.
        If ListViewEx1.Font.Size < 16 Then
            Me.ListViewEx1.Font = New Font(ListViewEx1.Font.FontFamily.Name, ListViewEx1.Font.Size + 1)
            RaiseEvent FontSizeChanged(CInt(ListViewEx1.Font.Size))

        End If
    End Sub
End Class
End Namespace
