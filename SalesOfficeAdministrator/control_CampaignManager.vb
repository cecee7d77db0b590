Imports MinoNix

''' <summary>
''' Edits the global common.g.Campaign. Scripts and call results are worked on on screen and copied
''' into the campaign by ScriptUpdate and ResultsUpdate.
''' </summary>
Public Class control_CampaignManager
  '
  ' Events
  '
  ' This event is generated when the script colors are changed.
  Public Event ScriptColorsChanged(ByVal ScriptNumber As Integer, ByVal Forecolor As System.Drawing.Color, ByVal BackColor As System.Drawing.Color)
  ' this event is triggered when a call script is modified or on of the call script properties (name, version, etc) changes
  Public Event Changed()
  ' this event is triggered when the campaign editor is closed
  Public Event Closed()
  ' this event is triggered when a new campaign is opened
  Public Event Loaded()
  ' this event is created when the form for a new campaign is first prepared
  Public Event NewCampaign()
  '
  ' Global variables
  '
  Private ByPass As Boolean
  ''' <summary>
  ''' Set by every edit handler. Cleared only by Display_Clear, a completed load, or a successful
  ''' save. Open, New and Download ask to save while it is set.
  ''' </summary>
  Public IsDirty As Boolean
  '
  ' This routine handles changes to the contact template.
  '
  Public Sub ContactTemplateHasChanged()
    _LoadContactFields()
    ' The three script editors get the same template labels as the results dropdown.
    Control_ScriptEditor1.Load_Template_FieldNames(common.g.Contact_Template)
    Control_ScriptEditor2.Load_Template_FieldNames(common.g.Contact_Template)
    Control_ScriptEditor3.Load_Template_FieldNames(common.g.Contact_Template)
  End Sub
  '
  ' Load the list box control with the choices available from
  ' the main contact record.
  '
  Private Sub _LoadContactFields()
    cbo_TemplateFieldNames.Items.Clear()
    ' Without common.g, the dropdown stays empty.
    If Not IsNothing(common.g) Then
      '
      ' Load fields in the dropdown box
      '
      Dim i As Integer
      ' Labels 1 to 300 are scanned and blank ones are skipped. A position in the dropdown
      ' therefore does not match the field number, which is why Get_Call_Results maps the chosen
      ' text back through IndexFromLabel.
      For i = 1 To cls_Template.FieldCount
        Dim s As String = common.g.Contact_Template.Label(i)
        If s.Length > 0 Then cbo_TemplateFieldNames.Items.Add(s)
      Next
    End If
  End Sub
  '
  ' This method resets the layout to how we want is normally
  '
  Public Sub ResetLayout()
    ' VB "/" gives a Double that is rounded into the Integer width. Example: 980 / 3 = 326.67, so
    ' the width is 327. Editor 3 matches editor 1, and editor 2 fills what is left between the
    ' splitters.
    Me.Control_ScriptEditor1.Width = Me.Width / 3
    Me.Control_ScriptEditor3.Width = Me.Control_ScriptEditor1.Width
  End Sub
  '
  ' This method updates the scripts in the campaign.
  '
  Public Sub ScriptUpdate()
    With common.g.Campaign
      .Script1 = Control_ScriptEditor1.ScriptText
      .Script1Backcolor = Control_ScriptEditor1.ScriptBackColor
      .Script1Name = Control_ScriptEditor1.ScriptName
      .Script1TextColor = Control_ScriptEditor1.ScriptForeColor

      .Script2 = Control_ScriptEditor2.ScriptText
      .Script2Backcolor = Control_ScriptEditor2.ScriptBackColor
      .Script2Name = Control_ScriptEditor2.ScriptName
      .Script2TextColor = Control_ScriptEditor2.ScriptForeColor

      .Script3 = Control_ScriptEditor3.ScriptText
      .Script3Backcolor = Control_ScriptEditor3.ScriptBackColor
      .Script3Name = Control_ScriptEditor3.ScriptName
      .Script3TextColor = Control_ScriptEditor3.ScriptForeColor
    End With

  End Sub
  '
  ' This is called when the campaign results have been updated
  '
  Public Sub ResultsUpdate()
    '
    ' Wipe the dataset clean and start over
    '
    common.g.Campaign.Dataset.Results.Rows.Clear()
    ' The Results table is rebuilt from the list every time, so the list order becomes the row
    ' order. This is how moves and deletes reach the campaign. An empty list leaves an empty
    ' table.
    For Each TheResult As cls_Call_Result In ListBox_Results.Items
      Dim theRow As dataset_Campaign.ResultsRow = TheResult.RowOfResult(common.g.Campaign)
      common.g.Campaign.Dataset.Results.Rows.Add(theRow)
    Next
    ' The rebuilt rows are marked unchanged so the table does not report them as pending
    ' additions.
    common.g.Campaign.Dataset.Results.AcceptChanges()
  End Sub
  ''' <summary>
  ''' Displays the call result details on screen
  ''' </summary>
  ''' <param name="TheResult">Result object to display</param>
  ''' <remarks></remarks>
  Public Sub Display_Call_Results(ByVal TheResult As cls_Call_Result)
    Dim WasDirty As Boolean = IsDirty
    Results_Clear()
    If IsNothing(TheResult) Then
      IsDirty = WasDirty
      Exit Sub
    End If
    '
    ' Update the screen
    '
    With TheResult
      TextBox_Name.Text = .NameOfResult
      TextBox_Notes.Text = .Description
      '
      ' set the rating
      '
      chk_Use_Rating.Checked = .RatingIsUsed
      RatingStar1.Rating = .Rating
      '
      ' set the progress
      '
      chk_Use_Progress.Checked = .ProgressIsUsed
      Slider_Progress.Value = .Progress
      '
      ' deal with fields update
      '
      chk_Use_Field.Checked = .FieldIsUsed
      ' A Field of 0 means no field is updated, so the dropdown shows no selection.
      If .Field > 0 Then
        cbo_TemplateFieldNames.Text = common.g.Contact_Template.Label(.Field)
      Else
        cbo_TemplateFieldNames.SelectedItem = Nothing
      End If
      TextBox_FieldValue.Text = .FieldValue
      '
      ' Set radio button
      '
      Select Case .UpdateDeleteNothing
        ' A value other than these three leaves all three radio buttons cleared, as Results_Clear
        ' left them.
        Case cls_Call_Result.SaveAction.DoNothing
          rdo_SaveNot.Checked = True
        Case cls_Call_Result.SaveAction.Delete
          rdo_SaveDelete.Checked = True
        Case cls_Call_Result.SaveAction.Update
          rdo_Save.Checked = True
      End Select

      chk_Log_Activity.Checked = .CreateLogEntry
      chk_Advance.Checked = .AdvanceAfterCall
    End With
    IsDirty = WasDirty
  End Sub
  ''' <summary>
  ''' retrieves the changes made on the screen to the result object.
  ''' </summary>
  ''' <param name="m_result">Result object to load</param>
  ''' <remarks></remarks>
  Public Sub Get_Call_Results(ByRef m_result As cls_Call_Result)
    With m_result
      .NameOfResult = TextBox_Name.Text
      .Description = TextBox_Notes.Text
      '
      ' Get the rating
      '
      .RatingIsUsed = chk_Use_Rating.Checked
      .Rating = RatingStar1.Rating
      '
      ' Get the progress
      '
      .ProgressIsUsed = chk_Use_Progress.Checked
      .Progress = Slider_Progress.Value
      '
      ' Deal with the field updates
      '
      .FieldIsUsed = chk_Use_Field.Checked
      ' Field and FieldValue start empty, so an unchecked box or a blank dropdown stores no field
      ' even if the value box holds text.
      .Field = 0
      .FieldValue = ""
      If chk_Use_Field.Checked And cbo_TemplateFieldNames.Text.Length > 0 Then
        .Field = common.g.Contact_Template.IndexFromLabel(cbo_TemplateFieldNames.Text)
        .FieldValue = TextBox_FieldValue.Text
      End If
      '
      ' get radio button
      '
      If rdo_Save.Checked Then
        .UpdateDeleteNothing = cls_Call_Result.SaveAction.Update
      ElseIf rdo_SaveDelete.Checked Then
        .UpdateDeleteNothing = cls_Call_Result.SaveAction.Delete
      ElseIf rdo_SaveNot.Checked Then
        .UpdateDeleteNothing = cls_Call_Result.SaveAction.DoNothing
      End If

      .CreateLogEntry = chk_Log_Activity.Checked
      .AdvanceAfterCall = chk_Advance.Checked
    End With
  End Sub
  ''' <summary>
  ''' Load the list box with the data from the dataset
  ''' </summary>
  ''' <param name="TheCampaign"></param>
  ''' <remarks></remarks>
  Public Sub LoadResults(ByVal TheCampaign As cls_Campaign)
    If IsNothing(TheCampaign) Then
      Exit Sub
    End If
    If IsNothing(TheCampaign.Dataset.Results) Then
      Exit Sub
    End If
    '
    ' copy the call results templates from the dataset to the list box
    '
    Dim aResult As dataset_Campaign.ResultsRow
    Dim theResult As cls_Call_Result
    ' Each row is copied into a new cls_Call_Result. Edits in the list only reach the dataset when
    ' ResultsUpdate runs. Rows are appended, so callers clear the list first, as Display does
    ' through Display_Clear.
    For Each aResult In TheCampaign.Dataset.Results.Rows
      theResult = New cls_Call_Result
      theResult.RowLoad(aResult)
      ListBox_Results.Items.Add(theResult)
    Next
  End Sub
  ''' <summary>
  ''' Sets the foreground and background color of a texbox
  ''' </summary>
  ''' <param name="TextControl">Textbox control to change</param>
  ''' <param name="Forecolor">Foreground color</param>
  ''' <param name="BackColor">Background color</param>
  ''' <remarks></remarks>
  Private Sub _Set_ScriptColors(ByVal TextControl As DevComponents.DotNetBar.Controls.TextBoxX, ByVal Forecolor As System.Drawing.Color, ByVal BackColor As System.Drawing.Color)
    TextControl.ForeColor = Forecolor
    TextControl.BackColor = BackColor
  End Sub
  '
  ' This method redisplays the screen
  '
  Public Sub Display()
    ' A Nothing campaign leaves the screen blank.
    Display_Clear()
    If IsNothing(common.g.Campaign) Then Exit Sub

    LoadResults(common.g.Campaign)
    ' Lets queued window messages, such as repaints, run before the script editors are filled.
    Application.DoEvents()
    '
    ' scripts
    '
    Control_ScriptEditor1.Display_Campaign(common.g.Campaign)
    Control_ScriptEditor2.Display_Campaign(common.g.Campaign)
    Control_ScriptEditor3.Display_Campaign(common.g.Campaign)
    '
    ' Display campaign name and version
    '
    txt_CampaignName.Text = common.g.Campaign.Name
    txt_CampaignVersion.Text = common.g.Campaign.Version
    Application.DoEvents()
  End Sub
  '
  ' This routine clears the display screen
  '
  Public Sub Display_Clear()
    ' Keeps the list and slider handlers quiet while the fields are emptied.
    ByPass = True
    Application.DoEvents()
    '
    ' Clear scripts
    '
    Control_ScriptEditor1.ScriptReset()
    Control_ScriptEditor2.ScriptReset()
    Control_ScriptEditor3.ScriptReset()
    '
    ' Campaign name and version
    '
    txt_CampaignName.Text = ""
    txt_CampaignVersion.Text = ""

    Application.DoEvents()
    Results_Clear(True)

    ' The reset is not a user edit, and any checkbox changes made while clearing have already set
    ' IsDirty, so the flag is cleared last.
    IsDirty = False
    ByPass = False
  End Sub
  '
  ' This routine clears the call results information
  '
  Public Sub Results_Clear(Optional ByVal ClearList As Boolean = False)
    ' ByPass only silences the list selection and slider handlers. The three "use" checkboxes
    ' still set IsDirty when they are cleared here, so callers that need a clean state reset
    ' IsDirty afterwards.
    ByPass = True
    TextBox_Name.Text = ""
    If ClearList Then ListBox_Results.Items.Clear()
    TextBox_Notes.Text = ""
    TextBox_FieldValue.Text = ""
    cbo_TemplateFieldNames.SelectedItem = Nothing
    chk_Use_Field.Checked = False
    chk_Use_Progress.Checked = False
    Slider_Progress.Value = 0
    ' The slider text is written here directly because ByPass stops the ValueChanged handler from
    ' updating it.
    Slider_Progress.Text = "0%"
    chk_Use_Rating.Checked = False
    RatingStar1.Rating = 0
    chk_Advance.Checked = False
    chk_Log_Activity.Checked = False
    rdo_Save.Checked = False
    rdo_SaveDelete.Checked = False
    rdo_SaveNot.Checked = False
    ByPass = False
  End Sub
  '
  ' This routine handles opening the contact file
  '
  Public Sub Open()
    '
    ' is the campaign dirty?
    '
    If IsDirty Then
      ' Yes saves and then continues, No discards the changes, and Cancel leaves everything as it
      ' was.
      Dim dr As DialogResult = DevComponents.DotNetBar.MessageBoxEx.Show("You have unsaved changes in this campaign. Would you like to save them?", "S a v e  C a m p a i g n...", MessageBoxButtons.YesNoCancel)
      If dr = Windows.Forms.DialogResult.Cancel Then Exit Sub
      If dr = Windows.Forms.DialogResult.Yes Then Save()
    End If
    '
    ' select the file
    '
    Dim ofd As New System.Windows.Forms.OpenFileDialog
    ofd.Title = "O p e n  C a m p a i g n..."
    ofd.Filter = "Campaign files (*.campaign)|*.campaign|All files (*.*)|*.*"
    ofd.ValidateNames = True
    ofd.AddExtension = True
    ' The start folder is used only if a Campaigns folder exists under the application directory.
    If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Campaigns") Then
      ofd.InitialDirectory = My.Application.Info.DirectoryPath & "\Campaigns"
    End If
    If ofd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
    '
    ' remove whatever is there... erase dataset
    '
    If Not common.g.Campaign.LoadFromFile(ofd.FileName) Then
      ' On a failed load, the screen is left as it was and no Loaded event is raised.
      DevComponents.DotNetBar.MessageBoxEx.Show(common.g.Campaign.ErrorMessage, "L o a d   C a m p a i g n...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      ofd.Dispose()
      Exit Sub
    End If
    txt_CampaignName.Text = System.IO.Path.GetFileName(ofd.FileName)
    Display()
    ' Cleared after Display, because the handlers fired while the screen was refilled can set it.
    IsDirty = False
    '
    ofd.Dispose()
    '
    ' the campaign has been loaded
    '
    RaiseEvent Loaded()
  End Sub
  ''' <summary>
  ''' Loads a campaign file given the file name
  ''' </summary>
  ''' <param name="TheCampaignPath">path to the campaign file to load</param>
  ''' <remarks></remarks>
  Public Sub LoadCampaign(ByVal TheCampaignPath As String)
    If TheCampaignPath.Length = 0 Then
      Exit Sub
    End If
    ' When the file is missing, the path is cleared so the next Save asks for a new location.
    If Not System.IO.File.Exists(TheCampaignPath) Then
      common.g.Campaign.PathName = ""
      Exit Sub
    End If
    If Not common.g.Campaign.LoadFromFile(TheCampaignPath) Then
      DevComponents.DotNetBar.MessageBoxEx.Show(common.g.Campaign.ErrorMessage, "L o a d   C a m p a i g n...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Exit Sub
    End If
    Display()
    IsDirty = False
    '
    ' the campaign has been loaded
    '
    RaiseEvent Loaded()
  End Sub
  '
  ' This method installs the campaign on this computer.
  '
  Public Sub Install()
    If IsNothing(common.g.Campaign) Then
      DevComponents.DotNetBar.MessageBoxEx.Show("No campaign to save.", "I n s t a l l  C a m p a i g n ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End If
    ' Requires the control to be hosted on a form, since the wait cursor is set on ParentForm.
    Me.ParentForm.Cursor = Cursors.WaitCursor
    If common.g.Campaign.Install() Then
      Me.ParentForm.Cursor = Cursors.Default
      DevComponents.DotNetBar.MessageBoxEx.Show("The campaign has been installed on this computer.", "I n s t a l l  Ca m p a i g n ...")
    Else
      Me.ParentForm.Cursor = Cursors.Default
      DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & common.g.Campaign.ErrorMessage, "I n s t a l l  C a m p a i g n ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End If
  End Sub
  ''' <summary>
  ''' Loads the campaign from the installed directory on this computer.
  ''' </summary>
  ''' <remarks></remarks>
  Public Sub InstallOpen()
    ' The screen is cleared before loading, so a failed load leaves it blank.
    Display_Clear()
    Me.ParentForm.Cursor = Cursors.WaitCursor
    If common.g.Campaign.Load_Installed() Then
      Me.ParentForm.Cursor = Cursors.Default
      Display()
      DevComponents.DotNetBar.MessageBoxEx.Show("The campaign installed on this computer has been opened.", "O p e n  I n s t a l l e d  Ca m p a i g n ...")
    Else
      Me.ParentForm.Cursor = Cursors.Default
      DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & common.g.Campaign.ErrorMessage, "O p e n  I n s t a l l e d  Ca m p a i g n ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End If
  End Sub
  '
  ' This method saves the campaign.
  '
  Public Sub Save()
    If IsNothing(common.g.Campaign) Then
      DevComponents.DotNetBar.MessageBoxEx.Show("No campaign to save.", "S a v e  C a m p a i g n ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End If
    '
    ' get the changes to the scripts
    '
    ScriptUpdate()
    ResultsUpdate()
    '
    ' Update the campaign name and then save the campaign
    '
    common.g.Campaign.Name = txt_CampaignName.Text
    common.g.Campaign.Version = txt_CampaignVersion.Text

    Me.ParentForm.Cursor = Cursors.WaitCursor
    ' With no path yet, saving goes through SaveAs and its file dialog.
    If common.g.Campaign.PathName.Length > 0 Then
      '
      ' save the campaign
      '
      If Not common.g.Campaign.SaveToFile(common.g.Campaign.PathName) Then
        DevComponents.DotNetBar.MessageBoxEx.Show(common.g.Campaign.ErrorMessage, "S a v e  Ca m p a i g n ...")
      Else
        DevComponents.DotNetBar.MessageBoxEx.Show("The campaign has been saved as " & common.g.Campaign.PathName, "S a v e  Ca m p a i g n ...")
        IsDirty = False
      End If
    Else
      SaveAs()
    End If
    Me.ParentForm.Cursor = Cursors.Default
  End Sub
  ''' <summary>
  ''' Save the campaign with a new path name
  ''' </summary>
  ''' <remarks></remarks>
  Public Sub SaveAs(Optional ByVal PathName As String = "")
    ' The results SaveAs writes are those already pushed by the result-edit handlers.
    If IsNothing(common.g.Campaign) Then
      DevComponents.DotNetBar.MessageBoxEx.Show("No campaign to save.", "S a v e  C a m p a i g n ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End If
    ScriptUpdate()
    '
    ' Update the campaign name and version
    '
    common.g.Campaign.Name = txt_CampaignName.Text
    common.g.Campaign.Version = txt_CampaignVersion.Text

    If PathName.Length = 0 Then
      Dim sfd As New System.Windows.Forms.SaveFileDialog
      sfd.Title = "S a v e  C a m p a i g n..."
      sfd.Filter = "Campaign files (*.campaign)|*.campaign|All files (*.*)|*.*"
      sfd.ValidateNames = True
      sfd.AddExtension = True
      ' The campaign name is offered as the file name. AddExtension appends ".campaign" when the
      ' first filter is chosen and no extension is typed.
      sfd.FileName = txt_CampaignName.Text
      If sfd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        sfd.Dispose()
        Exit Sub
      End If
      PathName = sfd.FileName
      If txt_CampaignName.Text.Length = 0 Then
        txt_CampaignName.Text = System.IO.Path.GetFileName(sfd.FileName)
      End If
    End If
    '
    ' save the campaign
    '
    If Not common.g.Campaign.SaveToFile(PathName) Then
      DevComponents.DotNetBar.MessageBoxEx.Show(common.g.Campaign.ErrorMessage, "S a v e  C a m p a i g n...")
    Else
      DevComponents.DotNetBar.MessageBoxEx.Show("The campaign has been saved.", "S a v e  Ca m p a i g n ...")
      ' The path is kept only on success, so a later Save writes to the same file.
      common.g.Campaign.PathName = PathName
      IsDirty = False
    End If
  End Sub
  '
  ' This routine resets the campaign to a new one
  '
  Public Sub CampaignNew()
    '
    ' is the campaign dirty?
    '
    If IsDirty Then
      Dim dr As DialogResult = DevComponents.DotNetBar.MessageBoxEx.Show("You have unsaved changes in this campaign. Would you like to save them?", "S a v e  C a m p a i g n...", MessageBoxButtons.YesNoCancel)
      If dr = Windows.Forms.DialogResult.Cancel Then Exit Sub
      If dr = Windows.Forms.DialogResult.Yes Then Save()
    End If
    '
    ' remove whatever is there... erase dataset
    '
    common.g.Campaign = New cls_Campaign()
    Display_Clear()

    Display()

    RaiseEvent NewCampaign()
  End Sub
  '
  ' This method handles button clicks in the menu. 
  '
  Private Sub rbtn_Save_Install_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Campaign_Install.Click
    Install()
  End Sub
  '
  ' This routine is called when the user wants to save the campaign
  '
  Private Sub rbtn_Home_Campaign_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Campaign_Save.Click
    Save()
  End Sub
  '
  ' This routine handles the New campaign selection
  '
  Private Sub rbtn_Home_Campaign_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Campaign_New1.Click
    CampaignNew()
  End Sub

  ''' <summary>
  ''' ByPass stays True until the Load handler finishes, so value changes made while the control is
  ''' built do not run the selection or slider handlers.
  ''' </summary>
  Public Sub New()
    InitializeComponent()
    '
    ' Setup globals
    '
    ByPass = True
    IsDirty = False
  End Sub
  ''' <summary>
  ''' Prepares the control when it is loaded.
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub control_CampaignManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    ByPass = True
    ' The slider label uses the panel's text color so it matches the current style.
    Slider_Progress.TextColor = PanelEx_Home.Style.ForeColor.Color
    GroupPanel3.Refresh()
    RatingStar1.Refresh()
    '
    ' Load the call results information
    '
    _LoadContactFields()
    ByPass = False
  End Sub
  ''' <summary>
  ''' Open a campaign
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub rbtn_Campaign_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Campaign_Open.Click
    Open()
  End Sub
  '
  ' Selects whether a particular update field is used in a call result
  '
  Private Sub chk_Use_Field_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Use_Field.CheckedChanged
    cbo_TemplateFieldNames.Enabled = chk_Use_Field.Checked
    TextBox_FieldValue.Enabled = chk_Use_Field.Checked
    IsDirty = True
  End Sub
  '
  ' checkbox handler for call results
  '
  Private Sub chk_Use_Rating_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Use_Rating.CheckedChanged
    RatingStar1.Enabled = chk_Use_Rating.Checked
    IsDirty = True
  End Sub
  '
  ' checkbox handler for call results
  '
  Private Sub chk_Use_Progress_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Use_Progress.CheckedChanged
    Slider_Progress.Enabled = chk_Use_Progress.Checked
    IsDirty = True
  End Sub
  '
  ' creates a new call result
  '
  Private Sub rbtn_Results_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Results_New.Click
    ' Clearing the selection makes the next Save Result append a new item instead of overwriting
    ' the one that was selected.
    ListBox_Results.SelectedItem = Nothing
    Display_Call_Results(New cls_Call_Result())
    IsDirty = True
  End Sub
  '
  ' this event handles updating a call result after changes to it have been made by the user
  '
  Private Sub rbtn_Results_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Results_Save.Click
    Dim TheResult As cls_Call_Result
    Me.ParentForm.Cursor = Cursors.WaitCursor
    '
    ' IF there is not selection, add one to the end of list.
    '
    If IsNothing(ListBox_Results.SelectedItem) Then
      ' A new result with no name is not added.
      If TextBox_Name.TextLength > 0 Then
        TheResult = New cls_Call_Result
        Get_Call_Results(TheResult)
        ListBox_Results.Items.Add(TheResult)
      End If
    Else
      '
      ' There is a selection, we want to update this selection
      '
      ByPass = True

      Dim aIndex As Integer = ListBox_Results.SelectedIndex
      TheResult = ListBox_Results.SelectedItem
      Get_Call_Results(TheResult)
      ListBox_Results.Items.RemoveAt(aIndex)                   ' remove old item
      ListBox_Results.Items.Insert(aIndex, TheResult)          ' insert new item

      ByPass = False
    End If
    '
    ' Clear fields on screen and write out dataset.
    '
    Results_Clear()
    ' The campaign table is rewritten after each edit, so Save and Upload see the current list.
    ResultsUpdate()
    RaiseEvent Changed()
    IsDirty = True
    Me.ParentForm.Cursor = Cursors.Default
  End Sub
  '
  ' This routine displays a call result
  '
  Private Sub ListBox_Results_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox_Results.SelectedValueChanged
    ' Ignores selection changes made by code while ByPass is set.
    If Not ByPass Then Display_Call_Results(ListBox_Results.SelectedItem)
  End Sub
  ''' <summary>
  ''' Handles the deletion of a call result
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub rbtn_Results_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Results_Delete.Click
    If IsNothing(ListBox_Results.SelectedItem) Then Exit Sub
    ListBox_Results.Items.Remove(ListBox_Results.SelectedItem)
    ' A blank result is shown so the form no longer holds the deleted entry.
    ListBox_Results.SelectedItem = Nothing
    Display_Call_Results(New cls_Call_Result)
    ResultsUpdate()
    RaiseEvent Changed()
    IsDirty = True
  End Sub
  ''' <summary>
  ''' Moves a call result up in the list
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub rbtn_Result_MoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Result_MoveUp.Click
    If IsNothing(ListBox_Results.SelectedItem) Then Exit Sub
    If ListBox_Results.SelectedIndex = 0 Then Exit Sub
    Me.ParentForm.Cursor = Cursors.WaitCursor
    ' Moving up inserts the selected item a second time one slot higher, selects that copy, then
    ' removes the old copy. Example: selected at 3 gives n = 2. Item 3 is inserted at 2, which
    ' pushes the old item 2 to 3 and the original to 4. Index 2 is selected and index 4 is
    ' removed.
    Dim n As Integer = ListBox_Results.SelectedIndex - 1
    ListBox_Results.Items.Insert(n, ListBox_Results.Items(n + 1))
    ListBox_Results.SelectedItem = ListBox_Results.Items(n)
    ListBox_Results.Items.RemoveAt(n + 2)
    ResultsUpdate()
    RaiseEvent Changed()
    IsDirty = True
    Me.ParentForm.Cursor = Cursors.Default
  End Sub
  ''' <summary>
  ''' Move a result down in the list
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub rbtn_Result_MoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Result_MoveDown.Click
    If IsNothing(ListBox_Results.SelectedItem) Then Exit Sub
    If ListBox_Results.SelectedIndex = ListBox_Results.Items.Count - 1 Then Exit Sub
    ' Moving down inserts the selected item again two slots lower, removes the original, then
    ' reselects. Example: [a, B, c, d] with B at 1 becomes [a, B, c, B, d], then [a, c, B, d], and
    ' index 2 is selected.
    Dim n As Integer = ListBox_Results.SelectedIndex
    ListBox_Results.Items.Insert(n + 2, ListBox_Results.Items(ListBox_Results.SelectedIndex))
    ListBox_Results.Items.RemoveAt(n)
    ListBox_Results.SelectedItem = ListBox_Results.Items(n + 1)
    ResultsUpdate()
    RaiseEvent Changed()
    IsDirty = True
  End Sub
  ''' <summary>
  ''' Change the value of the progress bar and display it.
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub Slider_Progress_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Slider_Progress.ValueChanged
    ' Changes made by code while ByPass is set leave the text and the dirty flag alone.
    If ByPass Then Exit Sub
    Slider_Progress.Text = Slider_Progress.Value.ToString & "%"
    RaiseEvent Changed()
    IsDirty = True
  End Sub
  ''' <summary>
  ''' Save the campaign to file.
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub rbtn_Campaign_SaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Campaign_SaveAs.Click
    SaveAs()
  End Sub
  ''' <summary>
  ''' Adjusts the contents of the screen
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub control_CampaignManager_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
    ResetLayout()
  End Sub
  ''' <summary>
  ''' Tell the parent form that we changed a script
  ''' </summary>
  ''' <param name="ScriptNumber"></param>
  ''' <param name="Name"></param>
  ''' <param name="Text"></param>
  ''' <remarks></remarks>
  Private Sub Control_ScriptEditor1_ScriptChanged(ByVal ScriptNumber As Integer, ByVal Name As String, ByVal Text As String, ByVal Forecolor As System.Drawing.Color, ByVal BackColor As System.Drawing.Color) Handles Control_ScriptEditor3.ScriptChanged, Control_ScriptEditor2.ScriptChanged, Control_ScriptEditor1.ScriptChanged
    ' An edit in any of the three editors copies all three scripts into the campaign.
    ScriptUpdate()
    RaiseEvent Changed()
    IsDirty = True
  End Sub
  ''' <summary>
  ''' Open the campaign installed by pressing this button.
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub rbtn_Campaign_InstalledOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Campaign_InstalledOpen.Click
    InstallOpen()
  End Sub
  ''' <summary>
  ''' Upload this campaign to the @cloud.
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub rbtn_Cloud_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Cloud_Save.Click
    ' Upload needs a campaign name, because the name identifies the definition sent to the
    ' service.
    If txt_CampaignName.Text.Length = 0 Then
      DevComponents.DotNetBar.MessageBoxEx.Show("Please enter a campaign name.", "U p l o a d  @C l o u d...", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Exit Sub
    End If
    Dim FrmDescription As New form_SaveDefinition()
    Dim Results As String = ""
    If FrmDescription.ShowDialog = Windows.Forms.DialogResult.Cancel Then
      FrmDescription.Dispose()
      Exit Sub
    End If
    '
    ' update the scripts
    '
    ScriptUpdate()
    ResultsUpdate()
    '
    ' Update the campaign name and then save the campaign
    '
    common.g.Campaign.Name = txt_CampaignName.Text
    common.g.Campaign.Version = txt_CampaignVersion.Text
    '
    ' attempt to upload file
    '
    Try
      Me.Cursor = Cursors.WaitCursor
      Dim wheelhouse_Portal As New SalesOfficeAdministrator.Cloud_WebServices.wheelhouse_servicesSoapClient
      ' The campaign is sent as the text from its ToString under the type "campaign". Only the
      ' exact reply "OK" counts as success, and any other reply is shown as the error.
      Results = wheelhouse_Portal.Definition_Create(FrmDescription.Public_Definition, _
                                                    "campaign", _
                                                    common.g.Campaign.Name, _
                                                    common.g.Campaign.Version, _
                                                    FrmDescription.Description, _
                                                    common.g.Campaign.ToString, _
                                                    common.g.Settings.WheelhouseName, _
                                                    FrmDescription.Keywords)
      Me.Cursor = Cursors.Default
      If Results <> "OK" Then
        DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & Results, "U p l o a d   @C l o u d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' On a failed upload, CampaignUploaded is not raised, but the description dialog is still
        ' disposed.
        GoTo Finished
      End If
      DevComponents.DotNetBar.MessageBoxEx.Show(txt_CampaignName.Text & " has been uploaded to @Cloud.", "U p l o a d  @C l o u d...", MessageBoxButtons.OK, MessageBoxIcon.Information)
      RaiseEvent CampaignUploaded()
    Catch ex As Exception
      Me.Cursor = Cursors.Default
      DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "U p l o a d  @C l o u d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
    '
    ' clean up
    '
Finished:
    FrmDescription.Dispose()
    GC.Collect()
  End Sub
  ''' <summary>
  ''' Prompts the user for a campaign and downloads it from @cloud to this computer.
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub rbtn_Cloud_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Cloud_Open.Click
    '
    ' is the campaign dirty?
    '
    If IsDirty Then
      Dim dr As DialogResult = DevComponents.DotNetBar.MessageBoxEx.Show("You have unsaved changes in this campaign. Would you like to save them?", "S a v e  C a m p a i g n...", MessageBoxButtons.YesNoCancel)
      If dr = Windows.Forms.DialogResult.Cancel Then Exit Sub
      If dr = Windows.Forms.DialogResult.Yes Then Save()
    End If
    '
    ' select the file
    '
    Dim frm As New form_DefinitionSelector
    frm.Style(False, True, "D o w n l o a d   @C l o u d...")
    If frm.ShowDialog = Windows.Forms.DialogResult.Cancel Then
      frm.Dispose()
      Exit Sub
    End If
    '
    ' change layout
    '
    txt_CampaignName.Text = frm.Definition_Name
    txt_CampaignVersion.Text = frm.Definition_Version
    frm.Dispose()
    Display()
  End Sub

  ''' <summary>
  ''' Raised only after the service replies "OK".
  ''' </summary>
  Public Event CampaignUploaded()
End Class
