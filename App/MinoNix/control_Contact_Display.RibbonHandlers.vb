' Handles the ribbon buttons, list-view keys and drag-drop for the contact display. Each handler
' gathers keys from the list view or from Current_Pipeline and hands them to selection, display,
' edit, email, print or transfer routines of this class. The state they share is Current_Pipeline,
' the ListView_Items control and the global settings and template in g. Most display shortcuts
' first change the list view's selection, then redisplay either the selected or the unselected
' keys. The range controls for progress and rating are kept in order by their change handlers. The
' date inputs are built only when their ribbon containers ask for them, so code that reads them
' must check that they exist.
Imports DevComponents.DotNetBar
Imports System.IO
Namespace MinoNix
Partial Public Class control_Contact_Display
  Public Sub Items_Edit(ByVal KeyList As ArrayList)
    ' A missing list and an empty list get the same alert. The dialog is opened only when at least
    ' one key is present.
    If IsNothing(KeyList) Then
      common.Alert(Me, "Change...", "There are no items selected.")
      Return
    End If
    If KeyList.Count = 0 Then
      common.Alert(Me, "Change...", "There are no items selected.")
      Return
    End If
    ' The dialog gets a reference back to this display rather than the key list. The form is
    ' disposed by hand after ShowDialog because a modal form is not disposed when it closes.
    ' Items_Changed is raised with the original keys however the dialog was closed.
    Dim c As New form_ChangeContacts
    c.ContactDisplay = Me
    c.ShowDialog(Me)
    c.Dispose()
    RaiseEvent Items_Changed(KeyList)

  End Sub


  ''' <summary>
  ''' Save only happens when the pipeline is dirty and the user answers Yes. If the save fails, the
  ''' message is shown and the pipeline is kept open.
  ''' </summary>
  Public Sub PipelineClose()
    If Current_Pipeline.Dirty Then
      If MessageBoxEx.Show("Save your changes?", "Save...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
        If Not Current_Pipeline.Save("") Then
          MessageBoxEx.Show("Unable to save this pipeline. " & Current_Pipeline.ErrorMessage, _
                            "Close pipeline...", MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
          Return
        End If
      End If
    End If
    ' The reset happens only after any needed save has succeeded. The record index, pipeline and
    ' list are cleared before PipelineClosed is raised, so listeners see the empty state.
    RecordIndex = 0
    Current_Pipeline = New cls_Pipeline
    ListView_Items.Items.Clear()
    ShowMessage("", "")
    RaiseEvent PipelineClosed()
  End Sub

  ''' <summary>
  ''' Opens the pipeline held in the @Cloud database named in the options; DownloadComplete hands
  ''' it over as an imported pipeline (the current one is offered for saving first).
  ''' </summary>
  Private Sub rbtn_File_Wheelhouse_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_File_Wheelhouse_Open.Click
    Dim transfer As New form_WheelhouseTransferDialog
    ' The handler is attached before the dialog is shown and the load starts, so a
    ' DownloadComplete raised during LoadFromWheelhouse still reaches ImportNewPipeEvent.
    AddHandler transfer.DownloadComplete, AddressOf ImportNewPipeEvent
    transfer.Show(Me.ParentForm)
    ' A fresh cls_Pipeline is passed as the target to fill, so the current pipeline is not written
    ' to by the download itself.
    transfer.LoadFromWheelhouse(g.Settings.WheelhouseName, g.Settings.WheelhousePassword, New cls_Pipeline)
    ' ErrorMessage is read as soon as the call returns. Any non-empty text is shown as a warning
    ' in the message area, and the dialog stays open.
    If transfer.ErrorMessage.Length > 0 Then ShowMessage("Open pipeline from database...", g.Summary_Warning(transfer.ErrorMessage))
  End Sub

  ''' <summary>
  ''' Uploads the current pipeline's deals and contacts to the @Cloud database named in the options.
  ''' </summary>
  Private Sub rbtn_File_Wheelhouse_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_File_Wheelhouse_Save.Click
    Dim transfer As New form_WheelhouseTransferDialog
    transfer.Show(Me.ParentForm)
    ' The live Current_Pipeline object is passed, not a copy made here, and failures come back
    ' through ErrorMessage on the next line.
    transfer.Save2Wheelhouse(g.Settings.WheelhouseName, g.Settings.WheelhousePassword, Current_Pipeline)
    If transfer.ErrorMessage.Length > 0 Then ShowMessage("Save pipeline to database...", g.Summary_Warning(transfer.ErrorMessage))
  End Sub

  Public Event TemplateLoaded As TemplateLoadedEventHandler
  Private Sub control_Contact_Display_Load(ByVal sender As System.Object,
                                           ByVal e As System.EventArgs) Handles MyBase.Load
    ' Layout is suspended so the color, text and calendar changes repaint once at ResumeLayout.
    ' The Try swallows any exception, so the steps after it still run if a setting is missing.
    Me.SuspendLayout()
    Try

      ' The slider captions take the information panel's text color.
      ' ListView_Items_ForeColorChanged keeps that panel color in step with the list.
      SliderItemFrom.TextColor = panel_Information.Style.ForeColor.Color
      SliderItemTo.TextColor = panel_Information.Style.ForeColor.Color

      RibbonBar_Contacts.Text = g.Contact_Template.LabelForContacts


      ' Both month calendars open on the current month.
      MonthCalendarItem1.DisplayMonth = Now
      MonthCalendarItem2.DisplayMonth = Now

      ' Edits and link clicks raised by the contact editor are routed into this control.
      AddHandler contactEdit.ItemEdited, AddressOf Me.Item_Edited
      AddHandler contactEdit.OpenLink, AddressOf Me._OpenLink_handler
      ' The @Cloud buttons work once a cloud database is named in the options.
      rbtn_File_Wheelhouse_Open.Enabled = g.Settings.WheelhouseName.Length > 0
      rbtn_File_Wheelhouse_Save.Enabled = g.Settings.WheelhouseName.Length > 0
    Catch ex As Exception

    End Try

    ' These color lines sit outside the Try, so an exception thrown here is not swallowed.
    ListView_Items.BackColor = g.Contact_Template.ContactColor
    RibbonBar_Contacts.BackgroundStyle.BackColor = g.Contact_Template.ContactColor
    Me.ResumeLayout()
  End Sub

#Region "Options"
#Region "Columns"
  Private Sub rbtn_Columns_Autosize_Click(ByVal sender As System.Object,
                                          ByVal e As System.EventArgs) Handles rbtn_Columns_Autosize1.Click
    ' Columns are sized to their content, not to their headers.
    ListView_Items.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
  End Sub

  Private Sub rbtn_Columns_Refresh_Click(ByVal sender As System.Object,
                                         ByVal e As System.EventArgs)
    ' _CurrentSortColumn gives -1 when no column is sorted. Otherwise the sort arrow image is
    ' removed before ItemKeys is redisplayed, so the redrawn list shows no stale sort indicator.
    Dim sortIndex As Integer = _CurrentSortColumn()
    If sortIndex > -1 Then ListView_Items.Columns(sortIndex).ImageIndex = -1
    Display_Items(ItemKeys)
  End Sub
#End Region

#Region "Shortcuts"
#Region "Progress"
  Private Sub SliderItemFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderItemFrom.ValueChanged
    Try
      ' This keeps From at or below To. For example, with To at 50, moving From to 70 pushes To to
      ' 70. To's own ValueChanged then sees From equal to To and changes nothing more, so the pair
      ' never loops.
      If SliderItemTo.Value < SliderItemFrom.Value Then
        SliderItemTo.Value = SliderItemFrom.Value
      End If
      SliderItemFrom.Text = "From " & (SliderItemFrom.Value).ToString & "%"
      ' The ribbon bar is refreshed so the new caption text is repainted right away.
      RibbonBarProgress.Refresh()
    Catch ex As Exception

    End Try

  End Sub

  Private Sub SliderItemTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderItemTo.ValueChanged
    Try
      ' This mirrors the From handler. For example, with From at 60, dropping To to 40 pulls From
      ' down to 40.
      If SliderItemFrom.Value > SliderItemTo.Value Then
        SliderItemFrom.Value = SliderItemTo.Value
      End If
      SliderItemTo.Text = "Up to " & (SliderItemTo.Value).ToString & "%"
      RibbonBarProgress.Refresh()
    Catch ex As Exception

    End Try

  End Sub

  Private Sub rbtn_Progress_Clear_Click(ByVal sender As System.Object,
                                        ByVal e As System.EventArgs) Handles rbtn_Progress_reset.Click
    ' The defaults restore the full 0 to 100 percent range. Focus goes back to the list so
    ' keyboard use continues there.
    SliderItemFrom.Value = 0
    SliderItemTo.Value = 100
    ListView_Items.Focus()
  End Sub

  Private Sub rbtn_Progress_Select_Click(ByVal sender As System.Object,
                                         ByVal e As System.EventArgs) Handles rbtn_Progress_Select.Click
    ' The chosen range is applied to the list selection, and ShowMessage then refreshes the
    ' message area.
    Select_By_Progress(SliderItemFrom.Value, SliderItemTo.Value)
    ShowMessage()
  End Sub
#End Region
#Region "Rating"

  Private Sub rbtn_Rating_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Rating_Select.Click
    Select_By_Rating(Rating_Select_From.Rating, Rating_Select_To.Rating)
    ShowMessage()
  End Sub

#End Region
#Region "SelectAll"

  Private Sub rbtn_SelectAll_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_SelectAll_Select.Click, cbtn_Listview_SelectAll.Click
    ' Every row is selected one by one. Both the ribbon button and the list's context button run
    ' this handler.
    For Each li As ListViewItem In ListView_Items.Items
      li.Selected = True
    Next
    ShowMessage()
  End Sub

  Private Sub rbtn_SelectAll_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbtn_Listview_SelectAll_Clear.Click, rbtn_filter_UnselectAll.Click
    ' This clears only the selection, not the list contents.
    ListView_Items.SelectedItems.Clear()
    ShowMessage()
  End Sub
#End Region
#End Region
#End Region

#Region "Actions"
#Region "Contact"

  Private Sub rbtn_Action_Email_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Email.Click
    Dim list As New ArrayList
    list = SelectedItemKeys
    ' The loop body returns on its first pass, so this acts as a single guard. Because Or does not
    ' short-circuit, SMTP_IsReady is called even when the email address is empty. Mail is sent
    ' only when both an address and a ready mail server are set.
    While g.Settings.UserInfo.Email.Length = 0 Or g.SMTP_IsReady() = False
      common.Alert(Me, "Send email...", "Your user information must provide your email address and mail server information in order to send mail.")
      Return
    End While

    Dim email As New form_EmailHTML
    ' The recipients are the keys selected when the button was clicked.
    email.LoadRecipients(list)
    email.ShowDialog()
    email.Dispose()
  End Sub

  Private Sub rbtn_Action_Document_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Action_Document.Click
    Document_New()
  End Sub

  Private Sub ListView1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ListView_Items.DragDrop
    ' Only file drops are handled. DragEnter gives every other kind of drop no effect.
    If e.Data.GetDataPresent(DataFormats.FileDrop) Then
      Dim MyFiles() As String
      Dim Files As Integer
      ' One or more files have been dragged into the ListView. 
      ' Assign the files to an array.
      MyFiles = e.Data.GetData(DataFormats.FileDrop)
      Files = 0
      For Each i In MyFiles
        ' The extension is lower-cased, so a file named X.VCF matches too. Files with any other
        ' extension are skipped without a message.
        Dim ext As String = IO.Path.GetExtension(i).ToLower
        Select Case ext
          Case ".vcf", ".vcard"
            ' if vcf then import it as a contact
            If Current_Pipeline.vCardAddContact(i) Then Files += 1
          Case ".pipeline"
            Dim tempPipeline As New cls_Pipeline(i)
            ' Here the count grows by the whole number MergeContacts returns, not by one per file.
            ' For example, dropping two vCards where one imports and a pipeline file whose merge
            ' returns 3 gives 4.
            Files += Current_Pipeline.MergeContacts(tempPipeline, False, True)
          Case ".vcontact" ' hidden information from form_SelectContacts - now calling it addressbook
            Dim vcontact As New cls_ItemList
            If vcontact.FromFile(i) Then
              ' The contact count is taken before loading. The file counts only if the load
              ' actually added contacts, which is how a file holding only duplicates adds nothing.
              Dim cc As Integer = Current_Pipeline.ContactCount()
              If Current_Pipeline.Load(vcontact.ToString, False, False) Then
                If Current_Pipeline.ContactCount > cc Then Files += 1
              End If
            End If
        End Select
      Next i
      ' The list is redrawn and ListRefreshed raised only when something was added. Otherwise the
      ' user is told that nothing or only duplicates were found.
      If Files > 0 Then
        Display_Items()
        RaiseEvent ListRefreshed()
        common.Alert(Me, g.Contact_Template.LabelForContacts & " added", Files.ToString)
      Else
        common.Alert(Me, "No " & g.Contact_Template.LabelForContacts & " were added", "None were found or duplicates were not loaded.")
      End If
    End If
  End Sub

  Private Sub ListView1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ListView_Items.DragEnter
    ' The Copy effect is what lets DragDrop fire for files. Anything else is refused at entry.
    If e.Data.GetDataPresent(DataFormats.FileDrop) Then
      e.Effect = DragDropEffects.Copy
    Else
      e.Effect = DragDropEffects.None
    End If
  End Sub
#End Region
#End Region

  Private Sub ListView_Items_ForeColorChanged(sender As Object, e As System.EventArgs) Handles ListView_Items.ForeColorChanged
    ' The information panel's text color follows the list's text color, which the slider captions
    ' also use.
    panel_Information.Style.ForeColor.Color = ListView_Items.ForeColor
  End Sub

  Private Sub ListView_Items_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ListView_Items.KeyUp
    ' The Delete key removes every selected row at once.
    If e.KeyCode = Keys.Delete Then
      Item_Delete(SelectedItemKeys)
    ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
      ' This runs on KeyUp, after the arrow key has already moved the selection, so the click
      ' handler acts on the newly selected row.
      ListView1_Click(sender, New System.EventArgs)
    End If
  End Sub

  Private Sub rbtn_Action_New_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles rbtn_Action_New.Click, cbtn_Listview_New.Click
    ' An empty key list is passed to Item_Add. The ribbon button and the list's context button
    ' share this path.
    Item_Add(New ArrayList)
  End Sub
  Private Sub rbtn_Pipeline_New_Click(ByVal sender As System.Object,
                                      ByVal e As System.EventArgs) Handles rbtn_Pipeline_New.Click
    Pipeline_New()
  End Sub

  Private Sub rbtn_Pipeline_OpenShared_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) Handles rbtn_Pipeline_OpenShared.Click
    ' An empty path is passed with the second flag set to True for the shared-open case.
    Pipeline_Open("", True)
  End Sub

  Private Sub txt_Field_Text_ButtonCustom2Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Field_Text.ButtonCustom2Click
    ' The second custom button clears the search text. The first custom button and Enter both
    ' search.
    txt_Field_Text.Text = ""
    ListView_Items.Focus()
  End Sub

  Private Sub txt_Field_Text_ButtonCustomClick(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles txt_Field_Text.ButtonCustomClick
    ' The search reads the inner TextBox's text.
    Select_By_Text(txt_Field_Text.TextBox.Text)
  End Sub
  Private Sub txt_Field_Text_KeyDown(ByVal sender As System.Object, _
                                     ByVal e As System.Windows.Forms.KeyEventArgs) _
                                     Handles txt_Field_Text.KeyDown
    If e.KeyCode = Keys.Enter Then
      Select_By_Text(txt_Field_Text.TextBox.Text)
    End If


  End Sub
  Private Sub rbtn_filter_rating_reset_Click(ByVal sender As System.Object,
                                           ByVal e As System.EventArgs) Handles rbtn_filter_rating_reset.Click
    ' The default rating range is 0 to 5. It keeps From strictly below To, which the
    ' RatingChanging handlers require.
    Rating_Select_From.Rating = 0
    Rating_Select_To.Rating = 5
    ListView_Items.Focus()
  End Sub

  Private Sub ControlContainerItem1_ContainerLoadControl(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControlContainerItem1.ContainerLoadControl
    ' The sender is cast to the ribbon base item. The early return covers a sender that is
    ' Nothing.
    Dim sender2 As BaseItem = sender
    If sender2 Is Nothing Then Return

    Dim item As ControlContainerItem = sender2


    'DateTimeInputFrom
    Me.DateTimeInputFrom = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
    Me.DateTimeInputFrom.BackgroundStyle.Class = "DateTimeInputBackground"
    Me.DateTimeInputFrom.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.DateTimeInputFrom.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
    Me.DateTimeInputFrom.ButtonDropDown.Visible = True
    Me.DateTimeInputFrom.Location = New System.Drawing.Point(390, 258)
    ' New Date(-1) {} makes a zero-length array, so no dates are marked on the calendar.
    Me.DateTimeInputFrom.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
    Me.DateTimeInputFrom.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
    Me.DateTimeInputFrom.MonthCalendar.BackgroundStyle.Class = ""
    Me.DateTimeInputFrom.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.DateTimeInputFrom.MonthCalendar.ClearButtonVisible = True
    Me.DateTimeInputFrom.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.DateTimeInputFrom.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
    Me.DateTimeInputFrom.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.DateTimeInputFrom.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.DateTimeInputFrom.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
    Me.DateTimeInputFrom.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
    Me.DateTimeInputFrom.MonthCalendar.CommandsBackgroundStyle.Class = ""
    Me.DateTimeInputFrom.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.DateTimeInputFrom.MonthCalendar.DisplayMonth = New Date(2010, 11, 1, 0, 0, 0, 0)
    Me.DateTimeInputFrom.MonthCalendar.MarkedDates = New Date(-1) {}
    Me.DateTimeInputFrom.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
    Me.DateTimeInputFrom.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
    Me.DateTimeInputFrom.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
    Me.DateTimeInputFrom.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
    Me.DateTimeInputFrom.MonthCalendar.NavigationBackgroundStyle.Class = ""
    Me.DateTimeInputFrom.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.DateTimeInputFrom.MonthCalendar.TodayButtonVisible = True
    Me.DateTimeInputFrom.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
    Me.DateTimeInputFrom.Name = "DateTimeInputFrom"
    Me.DateTimeInputFrom.Size = New System.Drawing.Size(200, 20)
    Me.DateTimeInputFrom.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.DateTimeInputFrom.TabIndex = 10
    Me.DateTimeInputFrom.ButtonClear.Visible = True


    ' Handing the new input to the container item is what puts it on the ribbon.
    item.Control = DateTimeInputFrom

  End Sub
  Private Sub ControlContainerItem2_ContainerLoadControl(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControlContainerItem2.ContainerLoadControl
    Dim sender2 As BaseItem = sender
    If sender2 Is Nothing Then Return

    Dim item As ControlContainerItem = sender2

    'DateTimeInputTo
    Me.DateTimeInputTo = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
    Me.DateTimeInputTo.BackgroundStyle.Class = "DateTimeInputBackground"
    Me.DateTimeInputTo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.DateTimeInputTo.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
    Me.DateTimeInputTo.ButtonDropDown.Visible = True
    Me.DateTimeInputTo.Location = New System.Drawing.Point(390, 258)
    Me.DateTimeInputTo.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
    Me.DateTimeInputTo.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
    Me.DateTimeInputTo.MonthCalendar.BackgroundStyle.Class = ""
    Me.DateTimeInputTo.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.DateTimeInputTo.MonthCalendar.ClearButtonVisible = True
    Me.DateTimeInputTo.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.DateTimeInputTo.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
    Me.DateTimeInputTo.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.DateTimeInputTo.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
    Me.DateTimeInputTo.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
    Me.DateTimeInputTo.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
    Me.DateTimeInputTo.MonthCalendar.CommandsBackgroundStyle.Class = ""
    Me.DateTimeInputTo.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.DateTimeInputTo.MonthCalendar.DisplayMonth = New Date(2010, 11, 1, 0, 0, 0, 0)
    Me.DateTimeInputTo.MonthCalendar.MarkedDates = New Date(-1) {}
    Me.DateTimeInputTo.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
    Me.DateTimeInputTo.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
    Me.DateTimeInputTo.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
    Me.DateTimeInputTo.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
    Me.DateTimeInputTo.MonthCalendar.NavigationBackgroundStyle.Class = ""
    Me.DateTimeInputTo.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.DateTimeInputTo.MonthCalendar.TodayButtonVisible = True
    Me.DateTimeInputTo.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
    Me.DateTimeInputTo.Name = "DateTimeInputTo"
    Me.DateTimeInputTo.Size = New System.Drawing.Size(200, 20)
    Me.DateTimeInputTo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
    Me.DateTimeInputTo.TabIndex = 10
    Me.DateTimeInputTo.ButtonClear.Visible = True

    item.Control = DateTimeInputTo

  End Sub
  Private Sub rbtn_select_bydates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_select_bydates.Click
    ' Either input may still be Nothing if its ribbon container was never opened, and then the
    ' click does nothing. Or is safe here because IsNothing never throws.
    If IsNothing(DateTimeInputFrom) Or IsNothing(DateTimeInputTo) Then Return
    ' The created-date or the modified-date filter runs depending on the radio button. If neither
    ' is checked, nothing is selected but the dropdown still collapses.
    If rdo_SleectByCreated.Checked Then
      Select_By_DateCreated(DateTimeInputFrom.Value, DateTimeInputTo.Value)
    ElseIf rdo_SelectByModified.Checked Then
      Select_By_DateModified(DateTimeInputFrom.Value, DateTimeInputTo.Value)
    End If
    rbtn_selectbydates_main.Expanded = False

  End Sub

  Private Sub Rating_Select_From_RatingChanging(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.RatingChangeEventArgs) Handles Rating_Select_From.RatingChanging
    ' From must stay strictly below To. For example, with To at 4, From may move to 3 but a change
    ' to 4 or 5 is cancelled.
    If e.NewRating >= Rating_Select_To.Rating Then e.Cancel = True
  End Sub

  Private Sub Rating_Select_To_RatingChanging(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.RatingChangeEventArgs) Handles Rating_Select_To.RatingChanging
    ' To must stay strictly above From. For example, with From at 2, To may drop to 3 but not to
    ' 2.
    If e.NewRating <= Rating_Select_From.Rating Then e.Cancel = True
  End Sub

  Private Sub rbtn_Print_Click(sender As System.Object, e As System.EventArgs)
    ' An empty list stops here with a message, before any template is looked up.
    If ListView_Items.Items.Count = 0 Then
      MessageBoxEx.Show(Me, "There are no contacts to print.", "Print...", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Return
    End If
    ' The report template is a fixed file under the user's Documents folder.
    Dim Template As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\MinoNix\Reports\ContactReport.Print Contacts.rtf"
    ' Only the selected rows are printed when any are selected. Otherwise every key in ItemKeys is
    ' printed.
    If ListView_Items.SelectedItems.Count > 0 Then
      Dim print As New form_DocumentHTML(Template, SelectedItemKeys)
      print.Show(Me)
    Else
      Dim print2 As New form_DocumentHTML(Template, ItemKeys)
      print2.Show(Me)
    End If

  End Sub
#Region "Shortcuts"
  Private Sub rbtn_Display_HideProgress100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Display_HideProgress100.Click
    ' The selection is cleared first, so the keys read afterwards come only from this progress
    ' match. Rows at exactly 100 percent are selected, and the unselected rest is displayed, which
    ' hides them.
    ListView_Items.SelectedItems.Clear()
    Select_By_Progress(100, 100)
    Display_Items(UnSelectedItemKeys)
  End Sub

  Private Sub rbtn_Display_ShowProgress100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Display_ShowProgress100.Click
    ListView_Items.SelectedItems.Clear()
    Select_By_Progress(100, 100)
    ' This uses the same 100 to 100 match but displays only the matching rows.
    Display_Items(SelectedItemKeys)
  End Sub

  Private Sub rbtn_Display_ShowProgress0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Display_ShowProgress.Click
    ListView_Items.SelectedItems.Clear()
    ' This matches the range 0 to 1 percent and shows only those rows.
    Select_By_Progress(0, 1)
    Display_Items(SelectedItemKeys)
  End Sub

  Private Sub rbtn_Display_HideProgress0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Display_HideProgress0.Click
    ListView_Items.SelectedItems.Clear()
    Select_By_Progress(0, 1)
    ' This uses the same 0 to 1 match as the show button, but keeps the rows outside it.
    Display_Items(UnSelectedItemKeys)
  End Sub
#Region "Shortcuts"
  Private Sub rbtn_Shortcut_Recent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_Recent.Click
    ' The count in the alert is read from the list after Display_Items, so it reports the rows
    ' actually shown.
    Display_Items(Current_Pipeline.ContactsRecentlyModified(25))
    common.Alert(Me, "Viewing " & g.Contact_Template.LabelForContacts & " Recently Modified", g.Contact_Template.LabelForContacts & " modified recentlty" & vbCrLf & g.Contact_Template.LabelForContacts & ": " & ListView_Items.Items.Count)
  End Sub
  Private Sub rbtn_Shortcut_Next_Today_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_Next_Today.Click
    ' The window runs from the start to the end of today.
    Display_Items(Current_Pipeline.ContactsBetweenNextStepDates(getStartOfToday(), getEndOfToday))
    common.Alert(Me, "Viewing Todays Contacts", "Next Step is due today" & vbCrLf & g.Contact_Template.LabelForContacts & ": " & ListView_Items.Items.Count)
  End Sub

  Private Sub rbtn_Shortcut_Next_ThisWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_Next_ThisWeek.Click
    ' The week bounds are worked out from Now twice, once for the filter and again for the message
    ' text.
    Display_Items(Current_Pipeline.ContactsBetweenNextStepDates(Me.getfirstOfWeek(Now), Me.getlastOfWeek(Now)))

    common.Alert(Me, "Viewing This Weeks " & g.Contact_Template.LabelForContacts, "Next Step is between " & Me.getfirstOfWeek(Now).ToLongDateString & " and " & Me.getlastOfWeek(Now).ToLongDateString & vbCrLf & g.Contact_Template.LabelForContacts & ": " & ListView_Items.Items.Count)
  End Sub

  Private Sub rbtn_Shortcut_Next_Mont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_Next_Mont.Click
    ' The month bounds come from the same helpers style as the week, applied to the current month.
    Display_Items(Current_Pipeline.ContactsBetweenNextStepDates(Me.getfirstOfMonth(Now), Me.getlastOfMonth(Now)))

    common.Alert(Me, "Viewing This Months " & g.Contact_Template.LabelForContacts, "Next Step is between " & Me.getfirstOfMonth(Now).ToLongDateString & " and " & Me.getlastOfMonth(Now).ToLongDateString & vbCrLf & g.Contact_Template.LabelForContacts & ": " & ListView_Items.Items.Count)
  End Sub

  Private Sub rbtn_Shortcut_Next_Overdue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_Next_Overdue.Click
    ' ContactsOverdue chooses the rows here, and the alert only describes that choice.
    Display_Items(Current_Pipeline.ContactsOverdue())

    common.Alert(Me, "Viewing Overdue " & g.Contact_Template.LabelForContacts, g.Contact_Template.LabelForContacts & " with Next Step Dates on or before " & Now.ToLongDateString & vbCrLf & g.Contact_Template.LabelForContacts & ": " & ListView_Items.Items.Count)
  End Sub

  Private Sub rbtn_Shortcut_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Shortcut_Reset.Click
    ' With no argument, Display_Items restores the full list that the shortcuts above narrowed,
    ' and the alert reports the full count.
    Display_Items()
    common.Alert(Me, "Viewing All " & g.Contact_Template.LabelForContacts, "All " & g.Contact_Template.LabelForContacts & ": " & ListView_Items.Items.Count)
  End Sub
#End Region
#End Region

End Class
End Namespace
