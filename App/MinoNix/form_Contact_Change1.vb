' A bulk-edit form that applies one change to every contact whose key is in the display control's
' SelectedItemKeys. On load it fills the field dropdown and keyword checklist from
' Contact_Template and hides all value editors. Choosing a field then shows one editor matched to
' that field's validation type, and the field-change handler reads whichever editor is visible.
' The journal and keyword handlers walk the same selection, and each marks Current_Pipeline dirty
' when at least one key was selected. Contact_Template and Contact_Display_Control should be
' assigned before the form loads, otherwise the lists stay empty and the caption is left
' unchanged.
Namespace MinoNix
Public Class form_Contact_Change1
    Public Contact_Template As cls_Template
    Public WithEvents Contact_Display_Control As control_Contact_Display

    ''' <summary>
    ''' The field-change handler picks its value source by visibility in the fixed order text,
    ''' combo, check, date, slider, rating, so callers should keep at most one flag true.
    ''' </summary>
    Public Sub FieldValueControlsVisible(ByVal TextBoxControl As Boolean, ByVal CheckboxControl As Boolean, ByVal DateControl As Boolean, ByVal ComboControl As Boolean, ByVal ProgressVisible As Boolean, ByVal RatingVisible As Boolean)
        txt_Field.Visible = TextBoxControl
        chk_Field.Visible = CheckboxControl
        date_Field.Visible = DateControl
        cbo_FieldValue.Visible = ComboControl
        sld_Field.Visible = ProgressVisible
        rating_Field.Visible = RatingVisible
    End Sub

    Private Sub _LoadLabels2Control(ByVal TheTemplate As cls_Template)
        Dim MyArray As String()
        Dim MyString As String
        Dim I As Integer

        If TheTemplate Is Nothing Then Exit Sub
        'Field List
        cbo_fields.Items.Clear()
        ' Template labels are scanned at positions 1 to 300. Empty labels are skipped, and
        ' positions 114 and 130 to 133 are never offered, so those fields can't be bulk-set from
        ' this list.
        For I = 1 To 300
            If TheTemplate.Label(I).Length > 0 Then
                If (I <> 114) And (I <> 130) And (I <> 131) And (I <> 133) And (I <> 132) Then
                    cbo_fields.Items.Add(TheTemplate.Label(I))
                End If
            End If
        Next
        ' The picker entries for Journal1 and Journal2 take their captions from the template
        ' labels.
        cbo_Item_Journal1.Text = TheTemplate.Label(cls_ItemList.cls_Field.Properties_Contact.Journal1)
        cbo_Item_Journal2.Text = TheTemplate.Label(cls_ItemList.cls_Field.Properties_Contact.Journal2)
        ' The picker starts on cbo_Item_Journal, which the add handler maps to journal number 0.
        cbo_JournalPicker.SelectedItem = cbo_Item_Journal
        'Keywords
        MyString = TheTemplate.DelimitedList(133)
        CheckedListBox_Keywords.Items.Clear()
        MyArray = Split(MyString, "^")
        If MyArray.GetLength(0) > 0 Then
            For I = 0 To MyArray.GetLength(0) - 1
                MyString = Trim(MyArray(I))
                If MyString.Length > 0 Then
                    CheckedListBox_Keywords.Items.Add(MyString, False)
                End If
            Next
        End If
    End Sub

    Private Sub form_Contact_Change1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        _LoadLabels2Control(Contact_Template)
        FieldValueControlsVisible(False, False, False, False, False, False)
        Try
            ' The count comes from the list view's selected items. The empty Catch means a missing
            ' display control leaves the default caption without an error.
            Me.Text = "C h a n g e ... [" & Contact_Display_Control.ListView_Items.SelectedItems.Count.ToString & " items selected]"
        Catch ex As Exception
        End Try
    End Sub


    Private Sub rbtn_Journal_DateStamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Journal_DateStamp.Click
        Dim Journalizer As cls_Journalizer

        Journalizer = New cls_Journalizer
        ' The stamp is prepended, so the newest note sits above the existing text.
        txt_Journal.Text = Journalizer.DateTimeStamp("Note", Now) & txt_Journal.Text
    End Sub

    Private Sub rbtn_Journal_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Journal_Add.Click
        Dim p_ContactKey As String
        Dim p_Contact As cls_Contact

        ' These guards exit silently and show no message.
        If IsNothing(Contact_Display_Control) Then Exit Sub
        If IsNothing(Current_Pipeline) Then Exit Sub
        If IsNothing(cbo_JournalPicker.SelectedItem) Then Exit Sub
        If Contact_Display_Control.SelectedItemKeys.Count > 0 Then
            For Each p_ContactKey In Contact_Display_Control.SelectedItemKeys
                p_Contact = New cls_Contact
                ' The lookup result replaces the freshly created instance, so edits go to the
                ' object ContactFind returns.
                p_Contact = Current_Pipeline.ContactFind(p_ContactKey)
                ' The selected picker item is compared by reference to choose journal 0, 1 or 2.
                ' An item matching none leaves contacts untouched, yet Dirty is still set and the
                ' message still shows.
                If cbo_JournalPicker.SelectedItem Is cbo_Item_Journal Then
                    p_Contact.Journal_Add_Entry("Edit", txt_Journal.Text, Now, 0)
                ElseIf cbo_JournalPicker.SelectedItem Is cbo_Item_Journal1 Then
                    p_Contact.Journal_Add_Entry("Edit", txt_Journal.Text, Now, 1)
                ElseIf cbo_JournalPicker.SelectedItem Is cbo_Item_Journal2 Then
                    p_Contact.Journal_Add_Entry("Edit", txt_Journal.Text, Now, 2)
                End If
            Next
            Current_Pipeline.Dirty = True
        End If
        ' The reported count is the number of selected keys, and it is shown even when that number
        ' is zero.
        DevComponents.DotNetBar.MessageBoxEx.Show("Contacts Updated: " & Contact_Display_Control.SelectedItemKeys.Count.ToString, "C h a n g e  C o n t a c t s ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub rbtn_Keywords_Change_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Keywords_Change.Click
        Dim I As Integer
        Dim MyString As String
        Dim p_ContactKey As String
        Dim p_Contact As cls_Contact

        If IsNothing(Contact_Display_Control) Then Exit Sub
        If IsNothing(Current_Pipeline) Then Exit Sub
        'Build keywords delimited list
        MyString = ""
        ' Checked items are joined with a trailing "^", e.g. A and B checked gives "A^B^". With
        ' nothing checked the string stays "", so every selected contact's keywords are cleared.
        For I = 0 To CheckedListBox_Keywords.CheckedItems.Count - 1
            MyString = MyString & CheckedListBox_Keywords.CheckedItems(I) & "^"
        Next
        'Now change
        If Contact_Display_Control.SelectedItemKeys.Count > 0 Then
            For Each p_ContactKey In Contact_Display_Control.SelectedItemKeys
                p_Contact = New cls_Contact
                p_Contact = Current_Pipeline.ContactFind(p_ContactKey)
                ' The whole keyword string is replaced, not merged with the contact's existing
                ' keywords.
                p_Contact.KeyWords = MyString
            Next
            Current_Pipeline.Dirty = True
        End If
        DevComponents.DotNetBar.MessageBoxEx.Show("Contacts Updated: " & Contact_Display_Control.SelectedItemKeys.Count.ToString, "C h a n g e  C o n t a c t s ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub rbtn_Field_Change_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Field_Change.Click
        Dim p_ContactKey As String
        Dim p_Contact As cls_Contact
        Dim r_String As String
        Dim p_FieldName As String
        Dim p_Index As Integer

        If IsNothing(Contact_Display_Control) Then Exit Sub
        If IsNothing(Current_Pipeline) Then Exit Sub
        ' An empty value blocks the change only when the text box is the active editor. The other
        ' editors always supply some value.
        If ((txt_Field.Text.Length = 0) And (txt_Field.Visible = True)) Then Exit Sub
        p_FieldName = cbo_fields.Text
        ' The chosen label is mapped back to its field index. A result of 0 means no match, and
        ' nothing is changed.
        p_Index = g.Contact_Template.IndexFromLabel(p_FieldName)
        If (p_Index = 0) Then Exit Sub
        'Change it
        Cursor = Cursors.WaitCursor
        If Contact_Display_Control.SelectedItemKeys.Count > 0 Then
            For Each p_ContactKey In Contact_Display_Control.SelectedItemKeys
                p_Contact = New cls_Contact
                p_Contact = Current_Pipeline.ContactFind(p_ContactKey)
                'Set its value (make sure they only set one visibile type)
                r_String = ""
                ' Only the first visible editor in this order is used, matching the single editor
                ' shown by cbo_fields_SelectedIndexChanged.
                If txt_Field.Visible = True Then
                    p_Contact.Data(p_Index) = txt_Field.Text
                    r_String = txt_Field.Text
                ElseIf cbo_FieldValue.Visible = True Then
                    p_Contact.Data(p_Index) = cbo_FieldValue.Text
                    r_String = cbo_FieldValue.Text
                ElseIf chk_Field.Visible = True Then
                    p_Contact.Data(p_Index) = chk_Field.Checked.ToString
                    r_String = chk_Field.Checked.ToString
                ElseIf date_Field.Visible = True Then
                    ' Dates are stored as short date strings, so their format follows the current
                    ' culture.
                    p_Contact.Data(p_Index) = date_Field.Value.ToShortDateString
                    r_String = date_Field.Value.ToShortDateString
                ElseIf sld_Field.Visible = True Then
                    p_Contact.Data(p_Index) = sld_Field.Value.ToString
                    r_String = sld_Field.Value.ToString
                ElseIf rating_Field.Visible = True Then
                    p_Contact.Data(p_Index) = rating_Field.Rating.ToString
                    r_String = rating_Field.Rating.ToString
                End If
                ' Each contact is refreshed in the display and gets one log entry of the form
                ' "Field: value".
                Contact_Display_Control.Display_Change_Item(p_Contact)
                g.Storage.LogDisplay.Add(p_Contact.LogEntry("Edit Contact", p_FieldName & ": " & r_String), True)
            Next
            Current_Pipeline.Dirty = True
        End If
        Cursor = Cursors.Default
        ' The autosave runs even when no keys were selected.
        Current_Pipeline.Save_AutoSave(ParentForm)
        DevComponents.DotNetBar.MessageBoxEx.Show("Contacts Updated: " & Contact_Display_Control.SelectedItemKeys.Count.ToString, "C h a n g e  C o n t a c t s ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub cbo_fields_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_fields.SelectedIndexChanged
        Dim MyString As String
        Dim p_FieldName As String
        Dim p_Index As Integer
        Dim strValue As String
        Dim MyArray As String()
        Dim p_ValidationMethod As cls_FieldProperty.ValidationMethod

        FieldValueControlsVisible(False, False, False, False, False, False)
        p_FieldName = cbo_fields.Text
        p_Index = g.Contact_Template.IndexFromLabel(p_FieldName)
        ' Only indices with a positive remainder modulo 100000 get an editor. Otherwise every
        ' editor stays hidden, and the change handler assigns no value.
        If (p_Index Mod 100000) > 0 Then
            'It's one of ours
            p_ValidationMethod = g.Contact_Template.Validation(p_Index)
            If Not IsNothing(p_ValidationMethod) Then
                'Determine type of control to use
                If (p_ValidationMethod = cls_FieldProperty.ValidationMethod.DateType) Then
                    'USE DATE
                    date_Field.Visible = True
                    date_Field.Value = Now
                ElseIf p_ValidationMethod = cls_FieldProperty.ValidationMethod.LogicalType Or p_ValidationMethod = cls_FieldProperty.ValidationMethod.LogicalYesNoType Then
                    chk_Field.Visible = True
                    chk_Field.Checked = False
                Else
                    'Use the delimited list as a dropdown
                    MyString = g.Contact_Template.DelimitedList(p_Index)
                    If MyString.Length > 0 Then
                        'Combobox
                        cbo_FieldValue.Visible = True
                        cbo_FieldValue.Items.Clear()
                        cbo_FieldValue.Text = String.Empty
                        MyArray = Split(MyString, "^")
                        If MyArray.GetLength(0) > 0 Then
                            For Each strValue In MyArray
                                cbo_FieldValue.Items.Add(strValue)
                            Next
                        End If
                    Else
                        ' Fields without a list use a rating control for index 5 and a slider for
                        ' index 6, both reset to 0. All other fields fall back to an empty text
                        ' box.
                        If p_Index = 5 Then
                            'Rating #1
                            rating_Field.Visible = True
                            rating_Field.Rating = 0
                        ElseIf p_Index = 6 Then
                            'Percent complete % use slider
                            sld_Field.Visible = True
                            sld_Field.Value = 0
                        Else
                            txt_Field.Visible = True
                            txt_Field.Text = ""
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub sld_Field_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sld_Field.ValueChanged
        ' The slider caption shows its value as a percentage, e.g. 40 gives "Progress: 40%".
        sld_Field.Text = "Progress: " & sld_Field.Value.ToString & "%"
    End Sub
End Class
End Namespace
