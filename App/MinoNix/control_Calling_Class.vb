' A partial user control for a contact-calling screen. It copies text into the contact's fields
' from drag-and-drop or from the embedded web browser, applies call results, lays out three script
' panels, and manages links, keywords and browser navigation. The handlers share Local_Contact,
' which is the contact being worked on, and the Dirty flag, which most edits set. Every
' browser-copy helper follows the same order: clear the clipboard, run the document's "copy"
' command, then read the clipboard only if it now holds text. Clearing first means that text
' already on the clipboard can never be mistaken for the page selection.
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Imports DevComponents.Schedule
Imports Microsoft.VisualBasic.Logging
Imports DevComponents.DotNetBar.SuperGrid
Imports MinoNix.Common
Imports MinoNix.Links
Imports System.ComponentModel

Namespace MinoNix
Partial Public Class control_Calling

    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Signatures for the control's events, which carry a contact, a list of item keys, a log
    ''' record, a link, a count, a task ID or a template.
    ''' </summary>
    Public Delegate Sub AppointmentCreatedEventHandler(ByVal TheAppointment As cls_Appointment)
    Public Delegate Sub CreateTaskEventHandler(ByVal ItemKeys As ArrayList, ByVal TaskType As String)
    Public Delegate Sub Item_ChangedEventHandler(ByVal TheItem As cls_Contact)
    Public Delegate Sub Item_CreatedEventHandler(ByVal TheItem As cls_Contact)
    Public Delegate Sub Item_DeletedEventHandler(ByVal ItemKeys As ArrayList)
    Public Delegate Sub LogAddEventHandler(ByVal TheLogRecord As cls_LogRecord)
    Public Delegate Sub OpenLinkEventHandler(ByVal Link As cls_Link)
    Public Delegate Sub RequestAdvanceEventHandler(ByVal Count As Int32)
    Public Delegate Sub TaskCreatedEventHandler(ByVal TaskID As String)
    Public Delegate Sub TemplateLoadedEventHandler(ByVal TheTemplate As cls_Template)

    ''' <summary>
    ''' One drop handler for many contact text boxes. The dropped text is trimmed and replaces the
    ''' box content rather than adding to it. First and last names are put in proper case, so " jOHN
    ''' " becomes "John". Any exception, such as a drop that carries no text, is swallowed and the
    ''' box keeps its old text.
    ''' </summary>
    Private Sub TextBox_Phone_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox_Phone.DragDrop, _
        TextBox_Role_Title.DragDrop, TextBox_Company.DragDrop, TextBox_Last.DragDrop, TextBox_First.DragDrop, TextBox_Mobile.DragDrop, _
            TextBox_HomePhone.DragDrop, TextBox_Address2.DragDrop, TextBox_Address_1.DragDrop, TextBox_PostalCode.DragDrop, TextBox_City.DragDrop, _
            TextBox_SkypeName.DragDrop, txt_URL.DragDrop
        Try
            Dim DataString As String = CStr(e.Data.GetData(DataFormats.Text))
            DataString = DataString.Trim

            Dim TheTextBox As DevComponents.DotNetBar.Controls.TextBoxX = sender

            If TheTextBox Is TextBox_First Or TheTextBox Is TextBox_Last Then
                TheTextBox.Text = StrConv(DataString, vbProperCase)
            Else
                TheTextBox.Text = DataString
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The region combo takes the trimmed dropped text as typed, with no case change, and swallows
    ''' failures the same way.
    ''' </summary>
    Private Sub cbo_Region_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles cbo_Region.DragDrop
        Try
            Dim DataString As String = CStr(e.Data.GetData(DataFormats.Text))
            DataString = DataString.Trim

            Dim TheComboBox As ComboBox = sender
            TheComboBox.Text = DataString
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The clipboard is cleared before the browser copy so that ContainsText afterwards is true
    ''' only when the page had a selection. The trimmed selection then replaces the e-mail text.
    ''' </summary>
    Private Sub TextBox_DropEmail_ButtonCustom2Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox_DropEmail.ButtonCustom2Click
        Dim TheTextBox As DevComponents.DotNetBar.Controls.TextBoxDropDown = sender
        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)

        If Clipboard.ContainsText Then
            TheTextBox.Text = Trim(Clipboard.GetText)
        Else
            Alert(Me, "Nothing to copy...", "There is no text selected in the webpage that can be copied")
        End If

    End Sub


    ''' <summary>
    ''' Drag-over feedback for the drop targets: only drags offering text get the Copy effect, and
    ''' all others get None, so text-less drops are refused at the cursor.
    ''' </summary>
    Private Sub TextBox_Phone_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox_Phone.DragEnter, TextBox_Role_Title.DragEnter, _
        TextBox_Company.DragEnter, TextBox_Last.DragEnter, TextBox_First.DragEnter, TextBox_Mobile.DragEnter, _
            TextBox_HomePhone.DragEnter, TextBox_Address2.DragEnter, TextBox_Address_1.DragEnter, TextBox_Suffix.DragEnter, _
               TextBox_Middle.DragEnter, TextBox_PostalCode.DragEnter, cbo_Region.DragEnter, TextBox_City.DragEnter, TextBox_SkypeName.DragEnter, txt_URL.DragEnter, _
        TextBox_DropEmail.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Dropped text is put at the top of the journal with a line break after it, so the newest note
    ''' comes first. For example, a journal of "old" plus a drop of "new" gives "new", a new line,
    ''' then "old".
    ''' </summary>
    Private Sub TextBox_Journal_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try
            Dim DataString As String = CStr(e.Data.GetData(DataFormats.Text))
            DataString = DataString.Trim


            Control_JournalZero.Text = DataString + vbCrLf + Control_JournalZero.Text
            Me.Dirty = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Searches on the company name, passing True as the second argument.
    ''' </summary>
    Private Sub TabItem_Spoke_Company_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabItem_Spoke_Company.Click
        Search_Spoke(TextBox_Company.Text, True, WebBrowser_Search)
    End Sub

    ''' <summary>
    ''' Joins the names with "+" as in "Jane+Doe" and passes False, where the company search passes
    ''' True.
    ''' </summary>
    Private Sub TabItem_Spoke_Person_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabItem_Spoke_Person.Click
        Search_Spoke(TextBox_First.Text & "+" & TextBox_Last.Text, False, WebBrowser_Search)
    End Sub
    ''' <summary>
    ''' Returns the browser to its home page.
    ''' </summary>
    Private Sub TabItem_Home_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        WebBrowser_Search.GoHome()
    End Sub
    ''' <summary>
    ''' Focus goes to the first-name box so typing can start at once on the new contact.
    ''' </summary>
    Private Sub rbtn_New_Item_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_New_Item.Click
        Item_Create()
        TextBox_First.Focus()
    End Sub
    ''' <summary>
    ''' After Item_Clone, only the salutation, names and e-mail are blanked. Whatever else the clone
    ''' copied is kept for the next contact.
    ''' </summary>
    Private Sub rbtn_New_Clone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_New_Clone.Click
        Item_Clone()
        cbo_Salutation.SelectedItem = Nothing
        TextBox_First.Clear()
        TextBox_Last.Clear()
        TextBox_DropEmail.Text = ""
        TextBox_First.Focus()
    End Sub


    Private Sub EditResults(ByVal Sender As Object, ByVal e As System.EventArgs)
        Dim F = New form_ResultsWizard
        ' The result tiles are built again from the campaign the wizard changed.
        If F.ShowDialog(Me) = DialogResult.OK Then _displayResults()
        ' The wizard is disposed whichever button closed it.
        F.Dispose()
    End Sub

    ''' <summary>
    ''' Applies the call result stored in the Tag of the clicked tile. The timer is stopped first.
    ''' Current edits are then read into Local_Contact so that the result's changes are made on top
    ''' of them and do not overwrite them.
    ''' </summary>
    Private Sub ApplyResults(ByVal Sender As Object, ByVal e As System.EventArgs)
        Dim TheResult As cls_Call_Result = Sender.Tag


        Call_Timer.Stop()

        _Item_Update_From_Fields(Local_Contact, True)

        If TheResult.FieldIsUsed Then
            ' The result writes one template field straight into the contact's data. The contact
            ' is then shown again so the field controls show the new value.
            Local_Contact.Data(TheResult.Field) = TheResult.FieldValue
            _Display_Item(Local_Contact, False)
        End If

        If TheResult.RatingIsUsed Then
            Rating.Rating = TheResult.Rating
        End If

        If TheResult.ProgressIsUsed Then
            sld_Progress.Value = TheResult.Progress
        End If

        ' Passing True to Add follows the setting on the result; the log entry is built from the
        ' contact.
        If TheResult.CreateLogEntry Then g.Storage.LogDisplay.Add(Local_Contact.LogEntry("Contact call results"), True)

        If g.Settings.Journal_LogEnabled Then
            ' The journal gets a timestamped entry named after the result, and the journal box is
            ' reloaded from the contact so it shows that entry.
            Local_Contact.Journal_Add_Entry("Call Result: " & TheResult.NameOfResult, TheResult.SummarizeWhatWasDone, Now, 0)
            Control_JournalZero.Text = Local_Contact.Journal
        End If

        If TheResult.UpdateDeleteNothing = cls_Call_Result.SaveAction.Update Then
            ' Reading the fields again brings the rating and progress just set on the controls
            ' into the contact before Item_Changed is raised. The pipeline is marked dirty and the
            ' control is not, because the change has been handed on.
            _Item_Update_From_Fields(Local_Contact, True)
            Current_Pipeline.Dirty = True
            RaiseEvent Item_Changed(Local_Contact)
            Me.Dirty = False

        ElseIf TheResult.UpdateDeleteNothing = cls_Call_Result.SaveAction.Delete Then
            ' Deleting discards the contact, so Dirty is cleared and there is nothing left to
            ' save.
            Item_Delete(True)
            Me.Dirty = False

        End If

        If TheResult.AdvanceAfterCall Then
            ' No advance is requested after a delete, even when the result asks for one. The
            ' request to move on by one record is raised only for Update or Nothing.
            If TheResult.UpdateDeleteNothing <> cls_Call_Result.SaveAction.Delete Then
                RaiseEvent RequestAdvance(1)
            End If
        End If

        Alert(Me, "Applied: " & TheResult.NameOfResult, TheResult.SummarizeWhatWasDone)

    End Sub
    Private Sub SliderItem_Zoom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldr_BrowserZoom.ValueChanged
        Try
            ' Sets CSS zoom on the page body, so a slider value of 125 gives "zoom:125%". Errors,
            ' for example when no document is loaded, are swallowed.
            WebBrowser_Search.Document.Body.Style = "zoom:" & sldr_BrowserZoom.Value.ToString & "%"
            sldr_BrowserZoom.Text = sldr_BrowserZoom.Value.ToString & "%"
        Catch ex As Exception

        End Try

    End Sub

    Private Sub control_Calling_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' When all three script panels show, panels 4 and 5 each get the height divided by
            ' 3.1, so a height of 620 gives 200. Panel 6 is not sized here. If only one of panels
            ' 4 and 5 is visible, that panel takes the full height.
            If Control_Script_Panel4.Visible And Control_Script_Panel5.Visible And Control_Script_Panel6.Visible Then
                Control_Script_Panel4.Height = CInt(Me.Height / 3.1)
                Control_Script_Panel5.Height = Control_Script_Panel4.Height
            ElseIf Control_Script_Panel4.Visible Then
                Control_Script_Panel4.Height = Me.Height
            ElseIf Control_Script_Panel5.Visible Then
                Control_Script_Panel5.Height = Me.Height
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub TextBox_Phone_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Phone.TextChanged, TextBox_Mobile.TextChanged, TextBox_HomePhone.TextChanged, TextBox_SkypeName.TextChanged
        ' While ByPass is set, text changes do not mark the contact as edited.
        If ByPass Then
            'Do nothing
        Else
            Me.Dirty = True
        End If
        Dim TheTextbox As DevComponents.DotNetBar.Controls.TextBoxX = sender
        ' The box's custom button is shown only while the box holds text.
        If TheTextbox.TextLength > 0 Then
            TheTextbox.ButtonCustom.Visible = True
        Else
            TheTextbox.ButtonCustom.Visible = False
        End If
    End Sub

    Private Sub rbtn_Browser_AddLink_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_browser_add_link.Click
        ' Without a URL nothing is added. The title falls back to "Webpage" when the document
        ' title cannot be read.
        If txt_URL.TextLength = 0 Then Return

        Dim Title As String = "Webpage"

        Try
            Title = WebBrowser_Search.Document.Title
        Catch ex As Exception

        End Try


        ' Links added here are marked Verified, because the page is open in the browser.
        Dim TheLink As New cls_Link(Trim(txt_URL.Text), Title, cls_Link.LinkType.Webpage, True, cls_Link.StateType.Verified)
        ' LinkAdd returns False when the link is refused. Either way, the alert shows the URL
        ' shortened with _textOfLength to 30.
        If Control_Links_Display2.LinkAdd(TheLink) Then
            Dirty = True
            Alert(Me, "Added link to: " & Title, "Linked to: " & _textOfLength(txt_URL.Text, 30))
        Else
            Alert(Me, "A link has NOT been added", "Unable to add: " & _textOfLength(txt_URL.Text, 30))
        End If
    End Sub

    ''' <summary>
    ''' Any link created, changed or deleted in the links panel marks the contact as edited.
    ''' </summary>
    Private Sub control_Links_Display2_Link_Changed(ByVal TheLink As cls_Link) Handles Control_Links_Display2.Link_Changed, Control_Links_Display2.Link_Created
        Dirty = True
    End Sub

    Private Sub control_Links_Display2_LinkDeleted(ByVal TheLinkID As String) Handles Control_Links_Display2.LinkDeleted
        Dirty = True
    End Sub

    Private Sub rbtn_Item_Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Item_Edit.Click
        'We want to get the latest version of the item from the form
        _Item_Update_From_Fields(Local_Contact, False)

        'open the form
        Dim CallingForm As New form_Contact
        CallingForm.Contact = Local_Contact
        AddHandler CallingForm.OpenLink, New form_Contact.OpenLinkEventHandler(AddressOf _OpenLink_Handler)


        ' The dialog is owned by the parent form rather than by this control.
        Dim R = CallingForm.ShowDialog(Me.ParentForm)
        ' On Cancel the dialog's contact is ignored and Local_Contact keeps what was read from the
        ' fields.
        If R = Windows.Forms.DialogResult.Cancel Then

        Else
            'use the updated item from the form
            Local_Contact = CallingForm.Contact
            ' The display is cleared before the edited contact is shown, so nothing from the
            ' earlier view stays on screen.
            Call Display_Clear()
            Call Display_Item(Local_Contact)
            RaiseEvent Item_Changed(Local_Contact)

        End If
    End Sub

    ''' <summary>
    ''' Maximizing panel 4 hides the other two and gives panel 4 the full height. Restoring gives
    ''' panels 4 and 5 a third each, so a height of 600 gives 200 each, and shows panel 6 again
    ''' without sizing it.
    ''' </summary>
    Private Sub Control_Script_Panel1_GetBig(ByVal Maximum As Boolean) Handles Control_Script_Panel4.GetBig
        If Maximum Then
            Control_Script_Panel5.Hide()
            Control_Script_Panel6.Hide()
            Control_Script_Panel4.Height = Me.Height
        Else
            Control_Script_Panel4.Height = CInt(Me.Height / 3)
            Control_Script_Panel5.Show()
            Control_Script_Panel5.Height = CInt(Me.Height / 3)
            Control_Script_Panel6.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same rules for panel 5. On restore only panel 5 is resized, and panel 4 keeps whatever
    ''' height it had.
    ''' </summary>
    Private Sub Control_Script_Panel2_GetBig(ByVal Maximum As Boolean) Handles Control_Script_Panel5.GetBig
        If Maximum Then
            Control_Script_Panel4.Hide()
            Control_Script_Panel6.Hide()
            Control_Script_Panel5.Height = Me.Height
        Else
            Control_Script_Panel5.Height = CInt(Me.Height / 3)
            Control_Script_Panel4.Show()
            Control_Script_Panel6.Show()
        End If
    End Sub

    ''' <summary>
    ''' For panel 6 only the other panels' visibility changes. No height is set.
    ''' </summary>
    Private Sub Control_Script_Panel3_GetBig(ByVal Maximum As Boolean) Handles Control_Script_Panel6.GetBig
        If Maximum Then
            Control_Script_Panel4.Hide()
            Control_Script_Panel5.Hide()
        Else
            Control_Script_Panel4.Show()
            Control_Script_Panel5.Show()
        End If
    End Sub

    ''' <summary>
    ''' Shared reset for all three panels: their BigButton state is cleared, all are shown, and the
    ''' Resize handler is called directly so heights are computed again with the 3.1 divisor.
    ''' </summary>
    Private Sub Control_Script_Panel1_Reset() Handles Control_Script_Panel6.Reset, Control_Script_Panel5.Reset, Control_Script_Panel4.Reset
        Control_Script_Panel4.BigButton = False
        Control_Script_Panel5.BigButton = False
        Control_Script_Panel6.BigButton = False
        Control_Script_Panel4.Visible = True
        Control_Script_Panel5.Visible = True
        Control_Script_Panel6.Visible = True
        control_Calling_Resize(New Object, New System.EventArgs)

    End Sub


    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' The menu is enabled only when the page has a text selection. Opening the menu empties
        ' whatever the user had on the clipboard.
        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)
        If Clipboard.ContainsText Then
            ContextMenuStrip1.Enabled = True
        Else
            ContextMenuStrip1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Overloads of this method share one name and choose the target by argument type: a journal
    ''' panel, a field control, a menu item, two text box types, a combo tree or a combo box. This
    ''' one adds the selection as a journal note titled "Web: " plus the page URL cut to 30
    ''' characters, then shows a toast with the character count and the tab's name.
    ''' </summary>
    Private Sub _get_BrowserSelectedtext(ByVal TheJournalPanel As control_JournalPanel, ByVal TheSuperTabItem As DevComponents.DotNetBar.SuperTabItem)
        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)
        If Clipboard.ContainsText Then
            Dim JournalEntry As String = Trim(Clipboard.GetText)
            TheJournalPanel.Add_Journal_Note("Web: " & _textOfLength(WebBrowser_Search.Url.ToString, 30), JournalEntry)
            ToastNotification.Show(Me.ParentForm, "Added " & JournalEntry.Length.ToString & " character journal entry to " & TheSuperTabItem.Text)
            Me.Dirty = True
        End If
    End Sub


    ''' <summary>
    ''' Puts the trimmed selection in the field control. The FieldIndex argument is not used by the
    ''' body.
    ''' </summary>
    Private Sub _get_BrowserSelectedtext(ByVal ControlField As control_Field, ByVal FieldIndex As Integer)

        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)
        If Clipboard.ContainsText Then
            Dim DataText = Trim(Clipboard.GetText)
            ControlField.Text = DataText
            Me.Dirty = True
        End If

    End Sub

    ''' <summary>
    ''' The menu item's Tag holds the template field index. The IsNumeric check stops the write when
    ''' the Tag is not a number. The value goes straight into the contact data rather than into a
    ''' control, and the toast names the field by its template label.
    ''' </summary>
    Private Sub _get_BrowserSelectedtext(ByRef ThemenuItem As ToolStripMenuItem)

        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)

        If Clipboard.ContainsText AndAlso IsNumeric(ThemenuItem.Tag.ToString) Then
            Dim FieldIndex As Int32 = ThemenuItem.Tag
            Dim DataText = Trim(Clipboard.GetText)
            Local_Contact.Data(FieldIndex) = DataText
            ToastNotification.Show(Me, g.Contact_Template.Label(FieldIndex) & " has been updated.")
            Me.Dirty = True
        End If


    End Sub

    ''' <summary>
    ''' Each remaining overload replaces the target's text with the trimmed selection and marks the
    ''' contact as edited. If nothing is selected, the target is left alone.
    ''' </summary>
    Private Sub _get_BrowserSelectedtext(ByRef TextBoxTarget As DevComponents.DotNetBar.Controls.TextBoxX)
        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)
        If Clipboard.ContainsText Then
            TextBoxTarget.Text = Trim(Clipboard.GetText)
            Me.Dirty = True
        End If
    End Sub

    Private Sub _get_BrowserSelectedtext(ByRef TextBoxTarget As DevComponents.DotNetBar.Controls.TextBoxDropDown)
        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)
        If Clipboard.ContainsText Then
            TextBoxTarget.Text = Trim(Clipboard.GetText)
            Me.Dirty = True
        End If
    End Sub

    Private Sub _get_BrowserSelectedtext(ByRef TextBoxTarget As DevComponents.DotNetBar.Controls.ComboTree)
        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)
        If Clipboard.ContainsText Then
            TextBoxTarget.Text = Trim(Clipboard.GetText)
            Me.Dirty = True
        End If
    End Sub

    Private Sub _get_BrowserSelectedtext(ByRef ComboBoxTarget As DevComponents.DotNetBar.Controls.ComboBoxEx)

        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)
        If Clipboard.ContainsText Then

            ComboBoxTarget.Text = Trim(Clipboard.GetText)
            Me.Dirty = True
        End If

    End Sub


    ''' <summary>
    ''' Only the copy is done here, so the selection stays on the clipboard for the user to paste
    ''' elsewhere.
    ''' </summary>
    Private Sub _getBrowserSelectedText_Clipboard()
        'Return the selected text to the clipboard for the user
        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)
    End Sub

    ''' <summary>
    ''' The selection is turned into a URL with cls_URL.WellFormedURL. A blank result means it could
    ''' not be read as a web address. Links made this way are marked Untested, while the ribbon
    ''' button marks them Verified.
    ''' </summary>
    Private Sub _getBrowserSelectedText_Link()
        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)

        If Clipboard.ContainsText Then
            Dim URL As String = Trim(Clipboard.GetText)
            URL = cls_URL.WellFormedURL(URL)
            If Not String.IsNullOrWhiteSpace(URL) Then
                Dim TheLink As New cls_Link(URL, "Webpage Link", cls_Link.LinkType.Webpage, True, cls_Link.StateType.Untested)
                If Control_Links_Display2.LinkAdd(TheLink) Then
                    ToastNotification.Show(Me, "Your link has been added.")
                Else
                    ToastNotification.Show(Me, "Your link has NOT been added.")
                End If
            Else
                ToastNotification.Show(Me, "Could not create a webpage URL from the selected text.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Two passes of replacing double spaces with single ones collapse runs of up to four spaces.
    ''' The first word becomes the first name and the last word becomes the last name, both in
    ''' proper case. For example, "mary ann smith" gives "Mary" and "Smith". A single word changes
    ''' nothing.
    ''' </summary>
    Private Sub _getBrowserSelectedText_FirstLast()
        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)
        If Clipboard.ContainsText Then
            Dim FirstLast As String = Trim(Clipboard.GetText)
            If String.IsNullOrEmpty(FirstLast) Then Return
            FirstLast = Replace(FirstLast, "  ", " ")
            FirstLast = Replace(FirstLast, "  ", " ")


            Dim element As String() = Split(FirstLast, " ")
            If element.Length > 1 Then
                TextBox_First.Text = StrConv(element(0), vbProperCase)
                TextBox_Last.Text = StrConv(element(element.Count - 1), vbProperCase)
                Me.Dirty = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Commas are removed and the first word is taken as the last name. For example, "Smith, John
    ''' A" gives Last "Smith" and First "John", and the middle part is dropped. No proper case is
    ''' applied here.
    ''' </summary>
    Private Sub _getBrowserSelectedText_LastFirst()
        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)
        If Clipboard.ContainsText Then
            Dim LastFirst As String = Trim(Clipboard.GetText)
            If String.IsNullOrEmpty(LastFirst) Then Return
            LastFirst = Replace(LastFirst, ",", "")
            LastFirst = Replace(LastFirst, "  ", " ")
            LastFirst = Replace(LastFirst, "  ", " ")


            Dim element As String() = Split(LastFirst, " ")
            If element.Length > 1 Then
                TextBox_First.Text = element(1)
                TextBox_Last.Text = element(0)
                Me.Dirty = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Expects the form "City, Region Postal". For example, "Austin, TX 78701" gives City "Austin".
    ''' The remainder " TX 78701" is split on spaces, its last word becomes the postal code "78701",
    ''' and what is left after removing that code becomes the region "TX". The contact is marked
    ''' edited once a comma is found, even if no postal code could be split off.
    ''' </summary>
    Private Sub _getBrowserSelectedText_CityStatePostal()
        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)
        If Clipboard.ContainsText Then
            Dim CityState As String = Trim(Clipboard.GetText)
            If String.IsNullOrEmpty(CityState) Then Return
            CityState = Replace(CityState, "  ", " ")
            CityState = Replace(CityState, "  ", " ")

            Dim element As String() = Split(CityState, ",")
            If element.Length > 1 Then
                TextBox_City.Text = element(0)

                Dim Remainder As String = Trim(Replace(CityState, element(0), ""))
                Remainder = Replace(Remainder, ",", "")
                Dim element2 As String() = Split(Remainder, " ")

                If element2.Length > 1 Then
                    TextBox_PostalCode.Text = Trim(element2(element2.Length - 1))
                    cbo_Region.Text = Trim(Replace(Remainder, TextBox_PostalCode.Text, ""))
                End If

                Me.Dirty = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keywords are kept in one string joined by "^". Carets are removed from the new entry so that
    ''' it cannot split into more than one keyword. For example, "red" plus "blue" gives "red^blue".
    ''' </summary>
    Private Sub _getBrowserSelectedtext_Keyword()
        Clipboard.Clear()
        WebBrowser_Search.Document.ExecCommand("copy", False, Nothing)
        If Clipboard.ContainsText Then
            Dim KeywordEntry As String = Trim(Replace(Clipboard.GetText, "^", ""))
            If Not String.IsNullOrWhiteSpace(KeywordEntry) Then
                Dim Original As String = Control_FieldKeywords.Text
                Dim Revised As String = If(String.IsNullOrWhiteSpace(Original), KeywordEntry, Original & "^" & KeywordEntry)
                Control_FieldKeywords.Text = Revised
                ToastNotification.Show(Me, KeywordEntry & " added as a keyword for this contact")
            End If
            ' The contact is marked edited whenever text was copied, even when the entry was blank
            ' and nothing was added.
            Me.Dirty = True
        End If
    End Sub


    Private Sub txt_URL_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_URL.ButtonCustomClick
        txt_URL.Clear()
    End Sub

    ''' <summary>
    ''' Any key released while the box is empty beeps and stops.
    ''' </summary>
    Private Sub txt_URL_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_URL.KeyUp
        If String.IsNullOrWhiteSpace(txt_URL.Text) Then
            Beep()
            Return
        End If
        If e.KeyCode = Keys.Enter Then
            If Uri.IsWellFormedUriString(txt_URL.Text, UriKind.RelativeOrAbsolute) Then
                Try
                    Dim U As New UriBuilder(txt_URL.Text)
                    txt_URL.Text = U.Uri.ToString
                    EmailCacheThisPage.Clear()
                    WebBrowser_Search.Navigate(txt_URL.Text)
                    CircularProgress1.IsRunning = True
                Catch ex As Exception
                    CircularProgress1.IsRunning = False
                End Try

            Else
                'Assume it's a Google Search
                Dim GoogleSearch As String = "http://www.google.com"
                Dim SearchString As String = Trim(txt_URL.Text.ToLower)

                While InStr(SearchString, "  ") > 0
                    SearchString = Replace(SearchString, "  ", " ")
                End While

                SearchString = Replace(Uri.EscapeDataString(SearchString), "%20", "+")
                GoogleSearch = GoogleSearch & "/search?q=" & SearchString
                txt_URL.Text = GoogleSearch
                WebBrowser_Search.Navigate(GoogleSearch)

            End If
        End If
    End Sub

    Private Sub rbtn_Browser_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Browser_Cancel.Click
        WebBrowser_Search.Stop()

    End Sub

    Private Sub chkKeywordsAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkKeywordsAll.CheckedChanged


    End Sub

    Private Sub txt_KeyWordsAddNew_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_KeyWordsAddNew.ButtonCustomClick
        txt_KeyWordsAddNew.Clear()
    End Sub

    ''' <summary>
    ''' Enter adds the typed keyword. Blank text beeps and alerts instead. Carets are removed so the
    ''' "^" separator stays unambiguous, and the first keyword is stored without a leading
    ''' separator.
    ''' </summary>
    Private Sub txt_KeyWordsAddNew_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_KeyWordsAddNew.KeyUp
        If e.KeyCode = Keys.Enter Then
            If String.IsNullOrWhiteSpace(txt_KeyWordsAddNew.Text) Then
                Beep()
                Alert(Me, "Keyword has NOT been added", "No text has been entered")
                Return
            Else
                Dim Entry As String = Replace(txt_KeyWordsAddNew.Text, "^", "")
                Dim Existing As String = Control_FieldKeywords.Text
                If String.IsNullOrWhiteSpace(Existing) Then
                    Control_FieldKeywords.Text = Entry
                Else
                    Control_FieldKeywords.Text = Existing & "^" & Entry
                End If
                Alert(Me, "Keyword has been added", Entry & " has been added")
                txt_KeyWordsAddNew.Clear()
            End If
        End If

    End Sub

    Private Sub WebBrowser_Search_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser_Search.Navigating
        ' The busy indicator starts on every navigation, whether it came from the address box or
        ' from a link on the page.
        CircularProgress1.IsRunning = True
    End Sub

    Private Sub rbtn_Time_Stop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Time_Stop.Click
        ' Stops the call timer.
        StopTimer()
    End Sub

    Private Sub ExpandablePanelCallTimeResults_ExpandedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles ExpandablePanelCallTimeResults.ExpandedChanged
        ' The timer panel is visible only while the results panel is expanded. When collapsed, the
        ' results title shows the timer title plus " + Apply A Result".
        ExpandablePanelTimer.Visible = ExpandablePanelCallTimeResults.Expanded
        If ExpandablePanelCallTimeResults.Expanded Then
            ExpandablePanelCallTimeResults.TitleText = "  "
        Else
            ExpandablePanelCallTimeResults.TitleText = ExpandablePanelTimer.TitleText & " + Apply A Result"
        End If

    End Sub

    Private Sub SuperTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        ' The browser ribbon and the copy buttons are enabled only on the internet tab. Leaving
        ' that tab halts the browser, and returning resumes it.
        If SuperTabControl1.SelectedTab Is SuperTabItem_Internet Then
            RibbonBarBrowser.Enabled = True
            InternetCopyButtons(True)
            ResumeBrowser()
        Else
            RibbonBarBrowser.Enabled = False
            InternetCopyButtons(False)
            HaltBrowser()
        End If
    End Sub

    Private Sub TextBox_DropEmail_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox_DropEmail.DragDrop
        ' A drop on the e-mail box replaces its text with the trimmed dropped text.
        Dim DataString As String = CStr(e.Data.GetData(DataFormats.Text))
        Dim TheTextBox As DevComponents.DotNetBar.Controls.TextBoxDropDown = sender
        TheTextBox.Text = DataString.Trim
    End Sub

    Private Sub TextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Phone.Leave, TextBox_Role_Title.Leave, TextBox_Company.Leave, TextBox_Last.Leave, _
        TextBox_First.Leave, TextBox_Mobile.Leave, TextBox_HomePhone.Leave, TextBox_Address2.Leave, TextBox_Address_1.Leave, TextBox_Suffix.Leave, TextBox_Middle.Leave, _
            TextBox_PostalCode.Leave, TextBox_City.Leave, TextBox_SkypeName.Leave, TextBox_DropEmail.Leave
        ' Leaving a contact box while the calling tab shows and a campaign is loaded reads the
        ' fields into Local_Contact. All three script panels are then personalized again, so the
        ' scripts reflect the edit at once.
        If SuperTabControl1.SelectedTab Is SuperTabItem_Calling AndAlso common.Current_Campaign IsNot Nothing Then
            _Item_Update_From_Fields(Local_Contact, True)
            Control_Script_Panel4.Personalize(Local_Contact)
            Control_Script_Panel5.Personalize(Local_Contact)
            Control_Script_Panel6.Personalize(Local_Contact)
        End If
    End Sub

End Class



End Namespace
