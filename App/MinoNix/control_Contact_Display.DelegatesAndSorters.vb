' Defines the event signatures this contact display control raises, handles the clipboard copy
' command, the month-calendar next-date change and the font-size shortcut buttons for the contact
' list view, and provides comparers for sorting list view groups and items. The copy and date
' handlers both loop over the selected contacts, reuse the shared m_Kontact field as the working
' contact, and find each contact through the current pipeline by its key. The item comparers
' resolve each ListViewItem's Tag through a Contacts hashtable that the caller must assign before
' sorting, then compare the contact's DataKey string for FieldIndex.
Imports DevComponents.DotNetBar.Schedule
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.AdvTree
Imports sofpub = MinoNix.Module1
Imports MinoNix.common
Imports DevComponents.DotNetBar
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls
Imports HTMLHelp
Namespace MinoNix
Partial Public Class control_Contact_Display
    Inherits System.Windows.Forms.UserControl

#Region "Events"
    Public Delegate Sub Appointment_ChangedEventHandler(ByVal TheAppointment As cls_Appointment)
    Public Delegate Sub Appointment_NewEventHandler(ByVal TheAppointment As cls_Appointment)
    Public Delegate Sub FilterChangedEventHandler(ByVal FilterDescription As String)
    Public Delegate Sub FontSizeChangedEventHandler(ByVal NewSize As Integer)
    Public Delegate Sub ItemClickedEventHandler(ByVal SelectedKeys As ArrayList)
    Public Delegate Sub Item_ChangedEventHandler(ByVal TheItem As cls_Contact)
    Public Delegate Sub Item_CreatedEventHandler(ByVal TheItem As cls_Contact)
    Public Delegate Sub Item_DeletedEventHandler(ByVal ItemKeys As ArrayList)
    Public Delegate Sub Items_ChangedEventHandler(ByVal ItemList As ArrayList)
    ''' <summary>
    ''' The contact is passed ByRef, so a handler can replace the object the raiser holds.
    ''' </summary>
    Public Delegate Sub LatestEventHandler(ByRef TheContact As cls_Contact)
    Public Delegate Sub ListRefreshedEventHandler()
    Public Delegate Sub OpenLinkEventHandler(ByVal Link As cls_Link)
    Public Delegate Sub PipelineClosedEventHandler()
    Public Delegate Sub PipelineOpenedEventHandler(ByVal OpenedOnline As Boolean)
    Public Delegate Sub Task_NewEventHandler(ByVal TaskID As String)
    Public Delegate Sub TemplateLoadedEventHandler(ByVal TheTemplate As cls_Template)

#End Region
#Region "FunctionsMenus" '—————————————————————————————————————————————————————————————————————
    ''' <summary>
    ''' Builds one text block from all selected contacts in the format named by the command's string
    ''' parameter, puts it on the clipboard and reports the count and the first 50 characters in an
    ''' alert.
    ''' </summary>
    Private Sub CommandCopy2Clipboard_Executed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandCopy2Clipboard.Executed
        Dim TheList As ArrayList = SelectedItemKeys
        If TheList.Count = 0 Then
            common.Alert(Me, "Nothing copied to your computer's copy/paste clipboard", "No contacts are selected")
        Else
            Dim ItemCommand As ICommandSource = TryCast(sender, ICommandSource)
            ' A parameter that is not a String makes the handler do nothing, without any alert.
            If TypeOf (ItemCommand.CommandParameter) Is String Then
                Dim strAlertMessage As String = ""
                Dim strCopy4Clipboard As String = ""
                Dim strNumberItems As String = "one contact"
                If TheList.Count > 1 Then strNumberItems = TheList.Count.ToString & " contacts"
                For Each ItemKey As String In TheList
                    m_Kontact = Current_Pipeline.ContactFind(ItemKey)
                    ' A CRLF is added only between contacts and only if the text so far lacks one,
                    ' so two names give "A" CRLF "B" with no trailing break.
                    If strCopy4Clipboard.Length > 0 And Not strCopy4Clipboard.EndsWith(vbCrLf) Then strCopy4Clipboard &= vbCrLf
                    ' A parameter matching no case appends nothing, which leaves the text empty
                    ' and leads to the "no data" alert.
                    Select Case ItemCommand.CommandParameter
                        Case "all"
                            strAlertMessage = "Copied all information for "
                            strCopy4Clipboard &= m_Kontact.Copy4ClipBoard_All
                        Case "name"
                            strAlertMessage = "Copied the name for "
                            strCopy4Clipboard &= m_Kontact.Copy4ClipBoard_Name
                        Case "name_phone"
                            strAlertMessage = "Copied the name + phone for "
                            strCopy4Clipboard &= m_Kontact.Copy4ClipBoard_NameAndPhone
                        Case "email"
                            strAlertMessage = "Copied the email for "
                            strCopy4Clipboard &= m_Kontact.Copy4ClipBoard_Email
                        Case "address"
                            strAlertMessage = "Copied mail information for "
                            strCopy4Clipboard &= m_Kontact.Copy4ClipBoard_Address
                    End Select
                Next
                ' Clipboard.SetText rejects an empty string, so the copy is skipped when every
                ' contact yielded empty text.
                If strCopy4Clipboard.Length > 0 Then
                    My.Computer.Clipboard.SetText(strCopy4Clipboard)
                    ' strAlertMessage comes from the last loop pass; because the parameter is the
                    ' same for every pass, it matches all contacts.
                    common.Alert(Me, strAlertMessage & strNumberItems, Strings.Left(strCopy4Clipboard, 50) & "...")
                Else
                    common.Alert(Me, "Nothing copied to your computer's copy/paste clipboard", "There was no data to copy")
                End If
            End If
        End If
    End Sub

#End Region
#Region "FunctionsNavigation"

    ''' <summary>
    ''' Shared by both month calendars: stamps the chosen date as NextDate on each selected contact,
    ''' updates DateModified, writes a journal entry and a display log entry, then passes the
    ''' contact to Item_Edited.
    ''' </summary>
    Private Sub MonthCalendarItem1_DateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonthCalendarItem1.DateChanged, MonthCalendarItem2.DateChanged
        If Me.ListView_Items.SelectedItems.Count = 0 Then
            common.Alert(Me, "No Next Dates were changed", "No contacts are selected")
        Else
            If TypeOf sender Is MonthCalendarItem Then
                Dim TheCalendar As MonthCalendarItem = sender
                ' Comparing with Nothing tests for the default DateTime, so an unset calendar date
                ' changes no contact.
                If TheCalendar.SelectedDate <> Nothing Then
                    For Each lvi As ListViewItem In Me.ListView_Items.SelectedItems
                        ' Each list item's Tag holds the contact's key in the pipeline's Contacts
                        ' collection.
                        m_Kontact = common.Current_Pipeline.Contacts(lvi.Tag)
                        m_Kontact.NextDate = TheCalendar.SelectedDate
                        m_Kontact.DateModified = Now
                        m_Kontact.Journal_Add_Entry("Changed Next Date for contact", "Set to " & TheCalendar.SelectedDate.ToLongDateString, Now, 0)
                        g.Storage.LogDisplay.Add(m_Kontact.LogEntry("Changed Next Date", "Set to " & TheCalendar.SelectedDate.ToLongDateString), True)
                        Me.Item_Edited(m_Kontact)
                    Next
                End If
            End If
        End If
    End Sub


    Private Sub rbtn_ShortCutFontSmaller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_ShortCutFontSmaller.Click
        ' The size moves one point per click and stays within 6 to 16; at 6 this button does
        ' nothing, while at 7 it drops to 6.
        If Me.ListView_Items.Font.Size > 6 Then
            ' Making it smaller still...
            Me.ListView_Items.Font = New Font(Me.ListView_Items.Font.FontFamily.Name, Me.ListView_Items.Font.Size - 1)
            RaiseEvent FontSizeChanged(ListView_Items.Font.Size)
        End If
    End Sub

    Private Sub rbtn_ShortCutFontLarger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_ShortCutFontLarger.Click
        If Me.ListView_Items.Font.Size < 16 Then
            ' Making it bigger still...
            Me.ListView_Items.Font = New Font(Me.ListView_Items.Font.FontFamily.Name, Me.ListView_Items.Font.Size + 1)
            RaiseEvent FontSizeChanged(ListView_Items.Font.Size)
        End If
    End Sub


#End Region
#Region "FunctionsScreen"


#Region "Collection Sorts"

    Public Enum ColumnSorting
        Ascending = 0
        Descending = 1
        None = 2
    End Enum

    ''' <summary>
    ''' Orders ListViewGroups by their text with "%" removed: as dates if both parse as dates, else
    ''' as decimals if both are numeric, else by Header text.
    ''' </summary>
    Private Class ListViewGroupSorter
        Implements Collections.IComparer
        Private order As SortOrder
        Public Sub New(ByVal theOrder As SortOrder)
            order = theOrder
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim result As Integer
            Dim GroupA As String = Replace(x.ToString, "%", "")
            Dim GroupB As String = Replace(y.ToString, "%", "")
            ' Both values must pass the same test; one date and one non-date fall through to the
            ' numeric check and then to text.
            If IsDate(GroupA) And IsDate(GroupB) Then
                result = DateTime.Compare(CDate(GroupA), CDate(GroupB))
            ElseIf IsNumeric(GroupA) And IsNumeric(GroupB) Then
                result = Decimal.Compare(CType(GroupA, Decimal), CType(GroupB, Decimal))
            Else
                result = String.Compare(DirectCast(x, System.Windows.Forms.ListViewGroup).Header, DirectCast(y, System.Windows.Forms.ListViewGroup).Header)
            End If
            ' Ascending negates the result, so "12%" against "8%" compares 12 to 8 giving 1,
            ' turned into -1, which puts "12%" first; Descending and None keep the raw result.
            If order = SortOrder.Ascending Then
                result = -result
            End If
            Return result
        End Function

    End Class


    ''' <summary>
    ''' Reverses the order by binding x to the second item and y to the first before comparing; the
    ''' constructor's column is stored but the comparison uses only FieldIndex and Contacts.
    ''' </summary>
    Private Class Descend
        Implements IComparer
        Private Column As Integer
        Public FieldIndex As Integer
        Private xContact As cls_Contact
        Private yContact As cls_Contact

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
       Implements IComparer.Compare
            Dim Item1 As ListViewItem = CType(y, ListViewItem)
            Dim Item2 As ListViewItem = CType(x, ListViewItem)

            xContact = Contacts(Item1.Tag)    'It'simportant to change compare using its Tag, since in the case
            yContact = Contacts(Item2.Tag)   '  of a ListView without Details view, its SubItems is empty

            ' DataKey returns strings, and String.CompareTo compares them as text under the
            ' current culture, so "10" sorts before "9".
            Dim xKey As String = xContact.DataKey(FieldIndex)
            Dim yKey As String = yContact.DataKey(FieldIndex)

            Return (xKey).CompareTo(yKey)

        End Function

        ''' <summary>
        ''' Must map every item's Tag to its cls_Contact and be assigned by the caller before the
        ''' list is sorted.
        ''' </summary>
        Public Contacts As Collections.Hashtable
        Public Sub New(ByVal aColumn As Integer)
            Column = aColumn
        End Sub
    End Class


    ''' <summary>
    ''' Same lookup as Descend but in natural order: the contacts for x and y are compared by their
    ''' DataKey for FieldIndex.
    ''' </summary>
    Private Class Ascend
        Implements IComparer
        Private Column As Integer
        Private xContact As cls_Contact
        Private yContact As cls_Contact
        Public FieldIndex As Integer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim Item1 As ListViewItem = CType(x, ListViewItem)
            Dim Item2 As ListViewItem = CType(y, ListViewItem)
            xContact = Contacts(Item1.Tag)
            yContact = Contacts(Item2.Tag)
            Return xContact.DataKey(FieldIndex).CompareTo(yContact.DataKey(FieldIndex))
        End Function

        ''' <summary>
        ''' Like Descend, this table is set by the caller and keyed by the same Tag values stored on
        ''' the list items.
        ''' </summary>
        Public Contacts As Collections.Hashtable
        Public Sub New(ByVal aColumn As Integer)
            Column = aColumn
        End Sub
    End Class

#End Region

#End Region
End Class
End Namespace
