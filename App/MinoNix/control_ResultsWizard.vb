' Edits a campaign's list of call results inside a wizard. A list box holds result objects, and an
' editor panel of text boxes, check boxes, a slider, a rating and radio buttons shows one of them
' at a time. Saving copies the editor back into a new object or into the selected one. Every
' change to the list calls ResultsUpdate, which rebuilds the current campaign's Results table in
' list order, and then raises Changed. ByPass mutes the selection and slider handlers while the
' code changes controls itself, and IsDirty drives the save prompts in Open and CampaignNew and
' the install step on Finish.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.ComponentModel
Imports System.IO

Namespace MinoNix
Partial Public Class control_ResultsWizard

#Region "Private Members"
    ''' <summary>
    ''' While True, the list selection handler and the slider handler return early, so code-driven
    ''' control changes neither reload the editor nor mark the control dirty. The check box handlers
    ''' ignore it.
    ''' </summary>
    Private ByPass As Boolean
    ''' <summary>
    ''' Set True by edits and list changes, and reset to False after a successful load or save or a
    ''' full clear.
    ''' </summary>
    Public IsDirty As Boolean
#End Region

#Region "Private Event Handlers"

    ''' <summary>
    ''' With nothing selected, a new result is built only if Name is non-empty; otherwise it alerts
    ''' and leaves without raising Changed or setting IsDirty. With a selection, the selected object
    ''' is changed in place and then taken out and put back at the same index, so the list shows its
    ''' new text and keeps its order.
    ''' </summary>
    Private Sub _saveResultAndUpdate()
        Dim result As cls_Call_Result
        Dim index As Integer
        Dim changeresult As cls_Call_Result

        If IsNothing(ListBox_Results.SelectedItem) Then
            If TextBox_Name.TextLength > 0 Then
                result = New cls_Call_Result
                Get_Call_Results(result)
                ListBox_Results.Items.Add(result)
            Else
                common.Alert(Me, "Can't Save This Result", "The result must have a name")
                Exit Sub
            End If
        Else
            ' Removing and reinserting the selected item changes the selection; ByPass keeps that
            ' from reloading the editor midway.
            ByPass = True

            index = ListBox_Results.SelectedIndex
            changeresult = ListBox_Results.SelectedItem
            Get_Call_Results(changeresult)
            ListBox_Results.Items.RemoveAt(index)
            ListBox_Results.Items.Insert(index, changeresult)

            ByPass = False
        End If

        ' The editor is blanked and the campaign table rebuilt from the list, so the saved result
        ' reaches the dataset at once.
        Results_Clear()
        ResultsUpdate()
        RaiseEvent Changed()
        IsDirty = True
    End Sub

    ''' <summary>
    ''' Only the combo's label list is refreshed; the result currently in the editor is not
    ''' redisplayed.
    ''' </summary>
    Public Sub ContactTemplateHasChanged()
        _LoadContactFields()
    End Sub


    ''' <summary>
    ''' Scans template label indices 1 to 300 and adds only the non-empty ones, so a combo position
    ''' need not equal a field index. That is why Get_Call_Results maps the chosen text back with
    ''' IndexFromLabel. If common.g is Nothing, the combo stays empty.
    ''' </summary>
    Private Sub _LoadContactFields()
        Dim Fieldname As String
        Dim FieldIndex As Integer

        cbo_TemplateFieldNames.Items.Clear()
        If Not IsNothing(common.g) Then
            For FieldIndex = 1 To 300
                Fieldname = common.g.Contact_Template.Label(FieldIndex)
                If Fieldname.Length > 0 Then cbo_TemplateFieldNames.Items.Add(Fieldname)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clears the table and adds one row per list item, so row order always mirrors the list box.
    ''' AcceptChanges then marks the rebuilt rows as unchanged.
    ''' </summary>
    Public Sub ResultsUpdate()
        ' this updates the Results collection in the current campaign

        Dim CampaignResult As cls_Call_Result
        Dim ResultRow As dataset_Campaign.ResultsRow

        If common.Current_Campaign Is Nothing Then Exit Sub
        common.Current_Campaign.Dataset.Results.Rows.Clear()

        For Each CampaignResult In ListBox_Results.Items
            ResultRow = CampaignResult.RowOfResult(common.Current_Campaign)
            common.Current_Campaign.Dataset.Results.Rows.Add(ResultRow)
        Next

        common.Current_Campaign.Dataset.Results.AcceptChanges()
    End Sub

    Public Sub Display_Call_Results(ByVal TheResult As cls_Call_Result)
        ' Clearing first means a result whose save action matches no radio button shows none
        ' checked. Nothing leaves the editor blank. Showing a result leaves the dirty flag as it was.
        Dim WasDirty As Boolean = IsDirty
        Results_Clear()

        If TheResult Is Nothing Then
            IsDirty = WasDirty
            Exit Sub
        End If

        With TheResult
            TextBox_Name.Text = .NameOfResult
            TextBox_Notes.Text = .Description
            chk_Use_Rating.Checked = .RatingIsUsed
            RatingStar1.Rating = .Rating
            chk_Use_Progress.Checked = .ProgressIsUsed
            Slider_Progress.Value = .Progress
            chk_Use_Field.Checked = .FieldIsUsed
            ' A Field of 0 means no field; otherwise the label stored at that index is shown, e.g.
            ' Field 5 puts the label of index 5 in the combo text.
            If .Field > 0 Then
                cbo_TemplateFieldNames.Text = common.g.Contact_Template.Label(.Field)
            Else
                cbo_TemplateFieldNames.SelectedItem = Nothing
            End If
            TextBox_FieldValue.Text = .FieldValue
            Select Case .UpdateDeleteNothing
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
        ' Setting the check boxes above fires their handlers, which set IsDirty True without
        ' checking ByPass, so the saved value is put back here.
        IsDirty = WasDirty
    End Sub

    ''' <summary>
    ''' Writes the editor into the given object's properties. Field and FieldValue are reset first,
    ''' so an unchecked box or an empty combo leaves no stale field.
    ''' </summary>
    Public Sub Get_Call_Results(ByRef m_result As cls_Call_Result)
        With m_result
            .NameOfResult = TextBox_Name.Text
            .Description = TextBox_Notes.Text
            .RatingIsUsed = chk_Use_Rating.Checked
            .Rating = RatingStar1.Rating
            .ProgressIsUsed = chk_Use_Progress.Checked
            .Progress = Slider_Progress.Value
            .FieldIsUsed = chk_Use_Field.Checked
            .Field = 0
            .FieldValue = ""
            If chk_Use_Field.Checked And cbo_TemplateFieldNames.Text.Length > 0 Then
                .Field = common.g.Contact_Template.IndexFromLabel(cbo_TemplateFieldNames.Text)
                .FieldValue = TextBox_FieldValue.Text
            End If
            ' If no radio button is checked, as after Results_Clear, UpdateDeleteNothing keeps
            ' whatever value the object already had.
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
    ''' Appends to the list without clearing it; Display clears first, but the Load handler calls
    ''' this directly. Returns quietly if the campaign or its Results table is Nothing.
    ''' </summary>
    Public Sub LoadResults(ByVal TheCampaign As cls_Campaign)
        Dim aRow As dataset_Campaign.ResultsRow
        Dim aResult As cls_Call_Result

        If IsNothing(TheCampaign) Then Exit Sub
        If IsNothing(TheCampaign.Dataset.Results) Then Exit Sub

        For Each aRow In TheCampaign.Dataset.Results.Rows
            aResult = New cls_Call_Result
            aResult.RowLoad(aRow)
            ListBox_Results.Items.Add(aResult)

        Next
    End Sub

    Private Sub _Set_ScriptColors(ByVal TextControl As TextBoxX, ByVal Forecolor As Color, ByVal BackColor As Color)
        TextControl.ForeColor = Forecolor
        TextControl.BackColor = BackColor
    End Sub

    ''' <summary>
    ''' Display_Clear empties the list and editor first, so reloading never duplicates results;
    ''' DoEvents lets pending UI messages run.
    ''' </summary>
    Public Sub Display()
        ' Shows all data for this campaign

        Display_Clear()
        If IsNothing(common.Current_Campaign) Then Exit Sub
        LoadResults(common.Current_Campaign)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' IsDirty is reset last because clearing the check boxes fires handlers that set it True.
    ''' </summary>
    Public Sub Display_Clear()

        ByPass = True
        Application.DoEvents()
        Results_Clear(True)
        IsDirty = False
        ByPass = False
    End Sub


    ''' <summary>
    ''' Resets the editor to a blank state, and with ClearList True also empties the result list.
    ''' </summary>
    Public Sub Results_Clear(Optional ByVal ClearList As Boolean = False)
        ByPass = True
        TextBox_Name.Text = ""
        If ClearList Then ListBox_Results.Items.Clear()
        TextBox_Notes.Text = ""
        TextBox_FieldValue.Text = ""
        cbo_TemplateFieldNames.SelectedItem = Nothing
        chk_Use_Field.Checked = False
        chk_Use_Progress.Checked = False
        Slider_Progress.Value = 0
        ' The slider's text is set by hand because ByPass stops the ValueChanged handler from
        ' updating it.
        Slider_Progress.Text = "0%"
        chk_Use_Rating.Checked = False
        RatingStar1.Rating = 0
        chk_Advance.Checked = False
        chk_Log_Activity.Checked = False
        rdo_Save.Checked = False
        rdo_SaveDelete.Checked = False
        rdo_SaveNot.Checked = False
        ' Leaves ByPass False whatever it was on entry, so a caller's earlier ByPass = True does
        ' not survive this call.
        ByPass = False
    End Sub

    ''' <summary>
    ''' If there are unsaved changes, Cancel aborts, Yes saves first and No discards them. The open
    ''' goes ahead after Save returns whether or not the save happened.
    ''' </summary>
    Public Sub Open()
        Dim OFD As New OpenFileDialog
        Dim dr As DialogResult

        If IsDirty Then
            dr = MessageBoxEx.Show("You have unsaved changes in this campaign. Would you like to save them?", "S a v e  C a m p a i g n...", MessageBoxButtons.YesNoCancel)
            If dr = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            ElseIf dr = Windows.Forms.DialogResult.Yes Then
                Save()
            End If
        End If

        OFD.Title = "O p e n  C a m p a i g n..."
        OFD.Filter = "Campaign files (*.campaign)|*.campaign|All files (*.*)|*.*"
        OFD.ValidateNames = True
        OFD.AddExtension = True
        ' Starts the dialog in a Campaigns folder beside the application only when that folder
        ' exists.
        If Directory.Exists(My.Application.Info.DirectoryPath & "\Campaigns") Then
            OFD.InitialDirectory = My.Application.Info.DirectoryPath & "\Campaigns"
        End If

        If OFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            OFD.Dispose()
            Exit Sub
        End If

        ' On a failed load, the campaign's ErrorMessage is shown and the list and editor are left
        ' as they were.
        If Not common.Current_Campaign.LoadFromFile(OFD.FileName) Then
            MessageBoxEx.Show(common.Current_Campaign.ErrorMessage, "L o a d   C a m p a i g n...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            OFD.Dispose()
            Exit Sub
        End If

        Display()
        IsDirty = False

        OFD.Dispose()

        ' Loaded is raised only after a successful load and redisplay.
        RaiseEvent Loaded()
    End Sub

    ''' <summary>
    ''' Loads a given path without prompting about unsaved changes. An empty path does nothing, and
    ''' a missing file clears PathName so a later Save asks for a location through SaveAs.
    ''' </summary>
    Public Sub LoadCampaign(ByVal TheCampaignPath As String)
        If TheCampaignPath.Length = 0 Then Exit Sub

        If Not File.Exists(TheCampaignPath) Then
            common.Current_Campaign.PathName = ""
            Exit Sub
        End If

        If Not common.Current_Campaign.LoadFromFile(TheCampaignPath) Then
            MessageBoxEx.Show(common.Current_Campaign.ErrorMessage, "L o a d   C a m p a i g n...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Display()
        IsDirty = False
        RaiseEvent Loaded()
    End Sub

    ''' <summary>
    ''' The cursor is restored in both branches before the alert, so the message never appears under
    ''' a wait cursor.
    ''' </summary>
    Public Sub Install()
        If common.Current_Campaign Is Nothing Then
            common.Alert(Me,
                               "Outcomes Not Installed",
                               "Outcomes have NOT been installed on this computer.")
            Exit Sub
        End If

        Me.ParentForm.Cursor = Cursors.WaitCursor
        If common.Current_Campaign.Install Then
            Me.ParentForm.Cursor = Cursors.Default
            common.Alert(Me, "Install Outcomes ...", "Outcomes have been installed on this computer.")
        Else
            Me.ParentForm.Cursor = Cursors.Default
            common.Alert(Me, "Outcomes NOT Installed", "Error: " & common.Current_Campaign.ErrorMessage)
        End If
    End Sub

    ''' <summary>
    ''' The display is cleared before loading, so after a failure the list stays empty and IsDirty
    ''' is False.
    ''' </summary>
    Public Sub InstallOpen()
        Display_Clear()
        Me.ParentForm.Cursor = Cursors.WaitCursor

        If common.Current_Campaign.Load_Installed Then
            Me.ParentForm.Cursor = Cursors.Default

            Display()
            MessageBoxEx.Show("The campaign installed on this computer has been opened.", "O p e n  I n s t a l l e d  Ca m p a i g n ...")
        Else
            Me.ParentForm.Cursor = Cursors.Default
            MessageBoxEx.Show("Error: " & common.Current_Campaign.ErrorMessage, "O p e n  I n s t a l l e d  Ca m p a i g n ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' ResultsUpdate runs first so the written file matches the current list order. With no known
    ''' path it hands off to SaveAs, and IsDirty is cleared only after a successful write.
    ''' </summary>
    Public Sub Save()

        If common.Current_Campaign Is Nothing Then
            MessageBoxEx.Show("No campaign to save.", "S a v e  C a m p a i g n ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ResultsUpdate()

        Me.ParentForm.Cursor = Cursors.WaitCursor
        If common.Current_Campaign.PathName.Length > 0 Then
            If Not common.Current_Campaign.SaveToFile(common.Current_Campaign.PathName) Then
                MessageBoxEx.Show(common.Current_Campaign.ErrorMessage, "S a v e  Ca m p a i g n ...")
            Else
                MessageBoxEx.Show("The campaign has been saved as " & common.Current_Campaign.PathName, "S a v e  Ca m p a i g n ...")
                IsDirty = False
            End If
        Else
            SaveAs()
        End If
        Me.ParentForm.Cursor = Cursors.Default


    End Sub
    ''' <summary>
    ''' An empty PathName opens a save dialog. The campaign's PathName is updated only after a
    ''' successful save, so a failed save keeps the old path.
    ''' </summary>
    Public Sub SaveAs(Optional ByVal PathName As String = "")

        If common.Current_Campaign Is Nothing Then
            MessageBoxEx.Show("No campaign to save.", "S a v e  C a m p a i g n ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If PathName.Length = 0 Then
            Dim SFD As New SaveFileDialog
            SFD.Title = "S a v e  C a m p a i g n..."
            SFD.Filter = "Campaign files (*.campaign)|*.campaign|All files (*.*)|*.*"
            SFD.ValidateNames = True
            SFD.AddExtension = True

            If SFD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                SFD.Dispose()
                Exit Sub
            End If
            PathName = SFD.FileName
            SFD.Dispose()
        End If

        If Not common.Current_Campaign.SaveToFile(PathName) Then
            MessageBoxEx.Show(common.Current_Campaign.ErrorMessage, "S a v e  C a m p a i g n...")
        Else
            MessageBoxEx.Show("The campaign has been saved.", "S a v e  Ca m p a i g n ...")
            common.Current_Campaign.PathName = PathName
            IsDirty = False
        End If

    End Sub

    ''' <summary>
    ''' Deselecting fires the selection handler when ByPass is False. Display_Call_Results keeps the
    ''' dirty flag unchanged, so it is set True explicitly afterwards.
    ''' </summary>
    Public Sub ResultNew()
        ListBox_Results.SelectedItem = Nothing
        Display_Call_Results(New cls_Call_Result)
        IsDirty = True

    End Sub
    ''' <summary>
    ''' Prompts about unsaved changes like Open does, then replaces the current campaign with a new
    ''' one before clearing and redisplaying.
    ''' </summary>
    Public Sub CampaignNew()
        Dim dr As DialogResult

        If IsDirty Then
            dr = MessageBoxEx.Show("You have unsaved changes in this campaign. Would you like to save them?", "S a v e  C a m p a i g n...", MessageBoxButtons.YesNoCancel)
            If dr = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            ElseIf dr = Windows.Forms.DialogResult.Yes Then
                Save()
            End If
        End If

        common.Current_Campaign = New cls_Campaign

        Display_Clear()
        Display()
        RaiseEvent NewCampaign()
    End Sub
#End Region

#Region "Public Methods"

#End Region

#Region "Constructors"
    ''' <summary>
    ''' ByPass starts True so handlers fired during setup are ignored until the Load handler
    ''' finishes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ByPass = True
        IsDirty = False
    End Sub
#End Region

#Region "Events"
    Public Event ScriptColorsChanged(ByVal ScriptNumber As Integer, ByVal Forecolor As Color, ByVal BackColor As Color)
    Public Event Changed()
    Public Event Closed()
    Public Event Loaded()
    Public Event NewCampaign()
#End Region

    ''' <summary>
    ''' Fills the field combo before any result is shown so stored field indices have labels.
    ''' ResultNew sets IsDirty True, so the earlier value is restored afterwards.
    ''' </summary>
    Private Sub control_CampaignManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ByPass = True
        _LoadContactFields()
        LoadResults(common.Current_Campaign)
        Dim WasDirty As Boolean = IsDirty
        ResultNew()
        IsDirty = WasDirty
        ByPass = False
    End Sub

    Private Sub rbtn_Campaign_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Open()
    End Sub

    ''' <summary>
    ''' Enables the field controls only while the box is checked; it marks the control dirty even
    ''' for code-driven changes.
    ''' </summary>
    Private Sub chk_Use_Field_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_Use_Field.CheckedChanged
        cbo_TemplateFieldNames.Enabled = chk_Use_Field.Checked
        TextBox_FieldValue.Enabled = chk_Use_Field.Checked
        IsDirty = True
    End Sub

    Private Sub chk_Use_Rating_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_Use_Rating.CheckedChanged
        RatingStar1.Enabled = chk_Use_Rating.Checked
        IsDirty = True
    End Sub
    Private Sub chk_Use_Progress_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chk_Use_Progress.CheckedChanged
        Slider_Progress.Enabled = chk_Use_Progress.Checked
        IsDirty = True
    End Sub

    Private Sub rbtn_Results_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Results_New.Click
        ResultNew()
    End Sub

    ''' <summary>
    ''' Saves the editor and returns the wizard to the outcome-choice page so the next result can be
    ''' entered.
    ''' </summary>
    Private Sub rbtn_SaveAndRepeat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_SaveAndRepeat.Click
        Me.ParentForm.Cursor = Cursors.WaitCursor
        _saveResultAndUpdate()
        Me.ParentForm.Cursor = Cursors.Default
        Wizard1.SelectedPage = WizardPageChooseOutcome
    End Sub

    ''' <summary>
    ''' Shows the newly selected result, or a blank editor when the selection becomes Nothing.
    ''' </summary>
    Private Sub ListBox_Results_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListBox_Results.SelectedValueChanged
        If ByPass Then Exit Sub
        Display_Call_Results(ListBox_Results.SelectedItem)
    End Sub

    ''' <summary>
    ''' After removing the item, the editor is reset to a blank result and the campaign table is
    ''' rebuilt without it.
    ''' </summary>
    Private Sub rbtn_Results_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Results_Delete.Click
        If IsNothing(ListBox_Results.SelectedItem) Then Exit Sub
        ListBox_Results.Items.Remove(ListBox_Results.SelectedItem)
        ListBox_Results.SelectedItem = Nothing
        Display_Call_Results(New cls_Call_Result)
        ResultsUpdate()
        RaiseEvent Changed()
        IsDirty = True
    End Sub

    ''' <summary>
    ''' Example: in A B C D with D selected at 3, sindex is 2. Inserting D at 2 gives A B D C D,
    ''' selecting D picks index 2, and removing index 4 leaves A B D C.
    ''' </summary>
    Private Sub rbtn_Result_MoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Result_MoveUp.Click
        If IsNothing(ListBox_Results.SelectedItem) Then Exit Sub
        If ListBox_Results.SelectedIndex = 0 Then Exit Sub

        Dim sindex As Integer
        Me.ParentForm.Cursor = Cursors.WaitCursor
        sindex = ListBox_Results.SelectedIndex - 1
        ListBox_Results.Items.Insert(sindex, ListBox_Results.Items(sindex + 1))
        ListBox_Results.SelectedItem = ListBox_Results.Items(sindex)
        ListBox_Results.Items.RemoveAt(sindex + 2)
        ResultsUpdate()
        RaiseEvent Changed()
        IsDirty = True
        Me.ParentForm.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Example: in A B C D with B selected at 1, inserting B at 3 gives A B C B D, removing index 1
    ''' leaves A C B D, and selecting index 2 selects B again.
    ''' </summary>
    Private Sub rbtn_Result_MoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Result_MoveDown.Click
        If IsNothing(ListBox_Results.SelectedItem) Then Exit Sub
        If ListBox_Results.SelectedIndex = ListBox_Results.Items.Count - 1 Then Exit Sub

        Dim sindex As Integer

        sindex = ListBox_Results.SelectedIndex
        ListBox_Results.Items.Insert(sindex + 2, ListBox_Results.Items(ListBox_Results.SelectedIndex))
        ListBox_Results.Items.RemoveAt(sindex)
        ListBox_Results.SelectedItem = ListBox_Results.Items(sindex + 1)
        ResultsUpdate()
        RaiseEvent Changed()
        IsDirty = True
    End Sub

    ''' <summary>
    ''' Keeps the percentage label in step with the slider and marks the campaign changed, but only
    ''' for user moves.
    ''' </summary>
    Private Sub Slider_Progress_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Slider_Progress.ValueChanged
        If ByPass Then Exit Sub
        Slider_Progress.Text = Slider_Progress.Value.ToString & "%"
        RaiseEvent Changed()
        IsDirty = True
    End Sub

    ''' <summary>
    ''' Closes the host form with Cancel without saving the editor or installing.
    ''' </summary>
    Private Sub Wizard1_CancelButtonClick(sender As Object, e As CancelEventArgs) Handles Wizard1.CancelButtonClick
        Me.ParentForm.DialogResult = DialogResult.Cancel
        Me.ParentForm.Close()
    End Sub

    ''' <summary>
    ''' Saves the editor first; a successful save sets IsDirty, which triggers Install. An
    ''' empty-name alert does not stop the form from closing with OK.
    ''' </summary>
    Private Sub Wizard1_FinishButtonClick(sender As Object, e As CancelEventArgs) Handles Wizard1.FinishButtonClick
        _saveResultAndUpdate()
        If IsDirty Then Install()
        Me.ParentForm.DialogResult = DialogResult.OK
        Me.ParentForm.Close()

    End Sub
End Class
End Namespace
