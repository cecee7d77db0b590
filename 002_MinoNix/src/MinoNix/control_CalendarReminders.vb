Namespace MinoNix
Friend Class cls_ListViewItemCalendarReminderDateComparer
    Implements IComparer

    Private col As Int32
    Public Sub New()
        col = 0
    End Sub
    Public Sub New(ByVal column As Integer)

        col = column
    End Sub
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

        Dim intReturn As Int32 = -1

        ' Expected Entered Objects to be Listview Items
        Dim lviX2 As ListViewItem = CType(x, ListViewItem)
        Dim lviY2 As ListViewItem = CType(y, ListViewItem)

        ' Always sorts on the third column, parsed with the current culture, so a row with fewer
        ' columns or text that is not a date throws.
        Dim dXSortDate As Date = CDate(lviX2.SubItems(2).Text.ToString)
        Dim dYSortDate As Date = CDate(lviY2.SubItems(2).Text.ToString)

        intReturn = DateTime.Compare(dXSortDate, dYSortDate)

        Return intReturn

    End Function

End Class
Public Class form_Reminder
    Public Event OpenItemRequest(ByVal ItemKeys As ArrayList)
    Private Sub Control_CalendarReminders1_DisplayCompleted(ByVal ItemsDisplayed As Integer) Handles Control_CalendarReminders1.DisplayCompleted
        ' With 3 reminders shown the title reads "Appointment Reminders [3]...".
        Me.Text = "Appointment Reminders [" & ItemsDisplayed.ToString & "]..."
    End Sub

    Private Sub Control_CalendarReminders1_OpenItemRequest(ByVal ItemKeys As System.Collections.ArrayList) Handles Control_CalendarReminders1.OpenItemRequest
        ' Passes the keys on unchanged to this form's listeners.
        RaiseEvent OpenItemRequest(ItemKeys)
    End Sub

End Class
End Namespace
