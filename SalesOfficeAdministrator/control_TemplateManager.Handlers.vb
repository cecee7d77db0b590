' Handles the template editor's events: switching tabs, editing field properties, and opening,
' saving, installing and uploading templates, all working on the shared g.Contact_Template and
' g.Deal_Template. Opening from file, starting new and opening the installed template follow one
' order: offer to save unsaved changes, replace both shared templates, call Display, select the
' first contact tab and its name field, then clear IsDirty. Field edits arrive through
' FieldPropertyChanged, which replaces the stored property entry, raises TemplateChanged and
' refreshes the dial or multi-field that shows it. Tab changes route the focused field through
' MultiField_Selected or KnobFieldSelected, the latter raising Selected with the dial's
' properties.
Imports DevComponents.DotNetBar
Imports MinoNix.common

Partial Public Class control_TemplateManager
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Its Changed event carries a cls_FieldProperty, matching the single argument of
    ''' FieldPropertyChanged below.
    ''' </summary>
    Dim m_PropertyEditorToolbar As New form_PropertiesDialog

    Public Delegate Sub SelectedEventHandler(ByVal FieldProperty As MinoNix.cls_FieldProperty)
    ''' <summary>
    ''' The Boolean is the IsDeal flag: True when the deal template changed and False for the
    ''' contact template, as FieldPropertyChanged and the installed-template open raise it.
    ''' </summary>
    Public Delegate Sub TemplateChangedEventHandler(ByVal IsDeal As Boolean)
    Public Delegate Sub TemplateUploadedEventHandler()

#Region "     P r o p e r t i e s     (field)"
    ''' <summary>
    ''' Panel information is shown first. Then one field on the newly selected tab is focused and
    ''' passed to the matching selection routine, so the properties display follows the tab. The
    ''' rating and progress tabs hold dial controls and go through KnobFieldSelected, while every
    ''' other listed tab goes through MultiField_Selected.
    ''' </summary>
    Private Sub SuperTabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles SuperTabControl1.SelectedTabChanged
        _display_SelectedPanel_Information()

        ' Any exception thrown while focusing or selecting the field is caught and ignored, so the
        ' tab change itself still stands.
        Try
            Select Case SuperTabControl1.SelectedTab.Name
                Case tab_Contact_1.Name
                    ActiveControl = MultiField_ContactName
                    MultiField_Selected(MultiField_ContactName)

                Case tab_Contact_2.Name
                    ActiveControl = MultiField28
                    MultiField_Selected(MultiField28)

                Case tab_Contact_3.Name
                    ActiveControl = MultiField22
                    MultiField_Selected(MultiField22)

                Case tab_Contact_Rating_Progress.Name
                    ActiveControl = Control_Slider_Contact_Progress
                    KnobFieldSelected(Control_Slider_Contact_Progress)

                Case tab_Contact_KeyWords_Journal.Name
                    ActiveControl = MultiField_Keywords_Contact
                    MultiField_Selected(MultiField_Keywords_Contact)


                Case tab_Deal_1.Name
                    ActiveControl = MultiField5
                    MultiField_Selected(MultiField5)

                Case tab_Deal_2.Name
                    ActiveControl = MultiField13
                    MultiField_Selected(MultiField13)

                Case tab_Deal_3.Name
                    ActiveControl = MultiField45
                    MultiField_Selected(MultiField45)

                Case tab_Deal_Rating_Progress.Name
                    ActiveControl = Control_Slider_Deal_Progress
                    KnobFieldSelected(Control_Slider_Deal_Progress)

                Case tab_Deal_Keywords.Name
                    ActiveControl = MultiField_Keywords_Deals
                    MultiField_Selected(MultiField_Keywords_Deals)
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txt_PanelName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_PanelName.KeyUp
        ' Doubling each ampersand keeps a typed & from being read as a mnemonic prefix in the tab
        ' caption, so a panel named "R&D" shows as "R&D" instead of underlining the D.
        SuperTabControl1.SelectedTab.Text = Replace(txt_PanelName.TextBox.Text, "&", "&&")
        IsDirty = True
    End Sub

    ''' <summary>
    ''' Applies an edited field's properties to the shared template chosen by IsDeal, then refreshes
    ''' the control that shows that field; IsDirty is set even when no stored entry matches.
    ''' </summary>
    Public Sub FieldPropertyChanged(ByVal TheNewProperties As MinoNix.cls_FieldProperty)
        IsDirty = True

        If TheNewProperties.IsDeal Then
            Dim MyOldProperty As New MinoNix.cls_FieldProperty
            ' FieldProperties is keyed by the Index as a string. Remove then Add replaces the
            ' entry, because a Collection key cannot be overwritten in place, and the replaced
            ' entry moves to the end of the collection. If no entry has that key, the template is
            ' left unchanged and no TemplateChanged is raised, but the display below is still
            ' updated.
            If g.Deal_Template.FieldProperties.Contains(TheNewProperties.Index.ToString) Then
                g.Deal_Template.FieldProperties.Remove(TheNewProperties.Index.ToString)
                g.Deal_Template.FieldProperties.Add(TheNewProperties, TheNewProperties.Index.ToString)
                RaiseEvent TemplateChanged(True)
            End If
        Else
            If g.Contact_Template.FieldProperties.Contains(TheNewProperties.Index.ToString) Then
                g.Contact_Template.FieldProperties.Remove(TheNewProperties.Index.ToString)
                g.Contact_Template.FieldProperties.Add(TheNewProperties, TheNewProperties.Index.ToString)
                RaiseEvent TemplateChanged(False)
            End If
        End If

        ' Indexes 5 and 6 are always dials, while 102 is a dial on the deal template but a
        ' multi-field on the contact template. For example, Index 102 with IsDeal False goes to
        ' _update_Multifield.
        Select Case TheNewProperties.Index
            Case 5, 6
                _update_DialKnob(TheNewProperties)

            Case 102
                If TheNewProperties.IsDeal Then
                    _update_DialKnob(TheNewProperties)
                Else
                    _update_Multifield(TheNewProperties)
                End If

            Case Else
                _update_Multifield(TheNewProperties)
        End Select
    End Sub

    Private Sub KnobFieldSelected(ByVal Sender As Object)
        ' The assignment converts Sender to control_Dial implicitly, so any other control type
        ' raises InvalidCastException before Selected is raised.
        Dim FieldEmulator As MinoNix.control_Dial = Sender
        _display_SelectedField_Information(Sender)
        RaiseEvent Selected(FieldEmulator.FieldProperties)
    End Sub

    Private Sub rbtn_SaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_SaveAs.Click
        ' Clearing the stored path before Save puts it in the same no-file state that New and the
        ' cloud open leave behind.
        m_CurrentTemplatePath = ""
        Save()
    End Sub

    Private Sub PanelEx1_Resize1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelEx1.Resize
        ' Dividing the integer width with / yields a Double that is rounded to even on assignment,
        ' so a width of 301 gives 150 and 303 gives 152.
        Control_Slider_Contact_Progress.Width = PanelEx1.Width / 2
    End Sub

    Private Sub PanelEx3_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        Control_Slider_Deal_Rating.Width = PanelEx3.Width / 2
    End Sub

    Private Sub PanelEx2_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        Control_Slider_Deal_Rating.Width = PanelEx2.Width / 2
    End Sub

#End Region

#Region "      B U T T O N S     (ribbon bar)"
    ''' <summary>
    ''' Yes saves through the Save button handler and carries on, No discards the changes, and
    ''' Cancel returns before the file dialog opens.
    ''' </summary>
    Private Sub rbtn_File_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_File_Open.Click
        Dim Reply As DialogResult
        If IsDirty Then
            Reply = MessageBoxEx.Show("You have unsaved changes in this template. Would you like to save them?", "S a v e  T e m p l a t e...", MessageBoxButtons.YesNoCancel)
            Select Case Reply
                Case Windows.Forms.DialogResult.Cancel
                    Return
                Case Windows.Forms.DialogResult.Yes
                    rbtn_File_Save_Click(sender, e)
            End Select
        End If

        Dim FileBrowser As New OpenFileDialog
        FileBrowser.Filter = "Sales Office Template (*.template)|*.template"
        If FileBrowser.ShowDialog = DialogResult.Cancel Then
            FileBrowser.Dispose()
            Exit Sub
        End If

        ' The file is read into a fresh dataset first, so a read failure reports the error and
        ' returns with the current template and path untouched.
        Dim TheTemplate As New MinoNix.dataset_Template_10
        Try
            TheTemplate.ReadXml(FileBrowser.FileName)
        Catch ex As Exception
            MessageBoxEx.Show("Error opening template: " & ex.Message, "O p e n  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FileBrowser.Dispose()
            Exit Sub
        End Try

        m_CurrentTemplatePath = FileBrowser.FileName
        ' Each shared template is cleared and then filled from the one dataset read above, contact
        ' first and deal second.
        g.Contact_Template.ClearProperties()
        g.Contact_Template.FromDataSet(TheTemplate, False, True)
        g.Deal_Template.ClearProperties()
        g.Deal_Template.FromDataSet(TheTemplate, True, False)
        Display()

        ' The first contact tab and its name field are selected and panel information refreshed
        ' before IsDirty is reset, so the flag is cleared after all of these steps.
        SuperTabControl1.SelectedTab = tab_Contact_1
        MultiField_Selected(MultiField_ContactName)
        _display_SelectedPanel_Information()
        IsDirty = False

        MessageBoxEx.Show(FileBrowser.FileName & " has been opened.", "O p e n  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        FileBrowser.Dispose()
    End Sub

    Private Sub rbtn_File_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Template_New1.Click
        Dim Reply As DialogResult
        If IsDirty Then
            Reply = MessageBoxEx.Show("You have unsaved changes in this template. Would you like to save them?", "S a v e  T e m p l a t e...", MessageBoxButtons.YesNoCancel)
            Select Case Reply
                Case Windows.Forms.DialogResult.Cancel
                    Exit Sub
                Case Windows.Forms.DialogResult.Yes
                    rbtn_File_Save_Click(sender, e)
            End Select
        End If

        m_CurrentTemplatePath = ""
        ' Instead of reading a file, both shared templates are rebuilt through their
        ' Set...FieldProperties calls and the path is emptied.
        g.Deal_Template.SetDealFieldProperties()
        g.Contact_Template.SetContactFieldProperties()
        Display()

        SuperTabControl1.SelectedTab = tab_Contact_1
        MultiField_Selected(MultiField_ContactName)
        _display_SelectedPanel_Information()
        IsDirty = False

        MessageBoxEx.Show("A new template has been opened.", "N e w   T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub rbtn_File_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_File_Save.Click
        Save()
    End Sub

    ''' <summary>
    ''' Handles KeyUp for both the template name and the version boxes, and any key marks the
    ''' template dirty.
    ''' </summary>
    Private Sub txt_TemplateName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_TemplateName.KeyUp, txt_TemplateVersion.KeyUp
        IsDirty = True
        e.Handled = True
    End Sub

   
#End Region

#Region "       B U T T O N S     (templates)"


    Private Sub rbtn_File_Save_Install_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_File_Save_Install.Click
        ' INSTALL the template on THIS computer for use with the application
        Dim Reply As DialogResult = MessageBoxEx.Show("Install the template on this computer?", "I n s t a l l  T e m p l a t e...", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Reply = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        UpdateTemplateProperties(True, True, True)

        ' Deal and contact fields go into one dataset, which is then installed through
        ' g.Contact_Template. On failure its ErrorMessage is shown and IsDirty keeps its value.
        Dim MyTemplateFile As New MinoNix.dataset_Template_10
        g.Deal_Template.Add2TemplateDataSet(MyTemplateFile, True)
        g.Contact_Template.Add2TemplateDataSet(MyTemplateFile, True)

        If g.Contact_Template.Install(MyTemplateFile) Then
            MessageBoxEx.Show("The template has been installed on this computer.", "I n s t a l l  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = False
        Else
            MessageBoxEx.Show(g.Contact_Template.ErrorMessage, "I n s t a l l  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Event wiring comes first, then the installed template is loaded into the shared templates
    ''' and drawn. The contact name field is focused and selected, and IsDirty is cleared after all
    ''' of this.
    ''' </summary>
    Private Sub control_TemplateEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _set_Event_Handlers()
        _Get_InstalledTemplate(True)
        Display()

        tab_Contact_1.RaiseClick()
        _display_SelectedPanel_Information()

        ActiveControl = MultiField_ContactName
        MultiField_ContactName.SelectMe()
        MultiField_Selected(MultiField_ContactName)
        IsDirty = False
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        IsDirty = False
        m_CurrentTemplatePath = ""
    End Sub


#End Region

#Region "        C L O U D     W E B     S E R V I C E S"

    ''' <summary>
    ''' Uploads the current TemplateDefinition to the web service with the name, version, and the
    ''' description, visibility and keywords entered in form_SaveDefinition; only the template name
    ''' is checked for being empty.
    ''' </summary>
    Private Sub rbtn_Cloud_Save_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles rbtn_Cloud_Save.Click
        If txt_TemplateName.Text.Length = 0 Then
            MessageBoxEx.Show("Please enter a template name.", "U p l o a d  @C l o u d...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

       
        Dim SaveDialog As New form_SaveDefinition

        ' This local ErrorMessage shadows the class-level ErrorMessage that is read when opening
        ' the installed template.
        Dim ErrorMessage As String = ""
        If SaveDialog.ShowDialog = DialogResult.Cancel Then
            SaveDialog.Dispose()
            Return
        End If

        Try
            Cursor = Cursors.WaitCursor
            ' Connect to Web Service and upload template
            Dim service As New Cloud_WebServices.wheelhouse_servicesSoapClient
            ' Definition_Create returns the text "OK" on success and otherwise a message that is
            ' shown to the user; TemplateUploaded is raised only on success.
            ErrorMessage = service.Definition_Create(SaveDialog.Public_Definition, _
                                                     "template", _
                                                     txt_TemplateName.Text, _
                                                     txt_TemplateVersion.Text, _
                                                     SaveDialog.Description, _
                                                     TemplateDefinition, _
                                                     g.Settings.WheelhouseName, _
                                                     SaveDialog.Keywords)
            ' The wait cursor is restored on both the normal path and the exception path, before
            ' any message box appears.
            Cursor = Cursors.Default

            If ErrorMessage = "OK" Then
                MessageBoxEx.Show(String.Concat(txt_TemplateName.Text, " has been uploaded to @Cloud."), "U p l o a d   @C l o u d...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                RaiseEvent TemplateUploaded()
            Else
                MessageBoxEx.Show("Error: " & ErrorMessage, "S a v e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBoxEx.Show("Error: " & ex.Message, "S a v e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        SaveDialog.Dispose()
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Yes calls Save directly and then continues, while Cancel returns before the selector opens.
    ''' </summary>
    Private Sub rbtn_Cloud_Open_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_Cloud_Open.Click
        If IsDirty Then
            Select Case MessageBoxEx.Show("You have unsaved changes in this template. Would you like to save them?", "S a v e  T e m p l a t e...", MessageBoxButtons.YesNoCancel)
                Case Windows.Forms.DialogResult.Cancel
                    Exit Sub

                Case Windows.Forms.DialogResult.Yes
                    Save()
            End Select
        End If

        Dim SelectDefinition As New form_DefinitionSelector
        SelectDefinition.Style(True, False, "@C l o u d  D o w n l o a d  T e m p l a t e...")
        If SelectDefinition.ShowDialog = DialogResult.Cancel Then
            SelectDefinition.Dispose()
            Exit Sub
        End If

        ' The path is emptied, and the name and version boxes then take the selector's
        ' Definition_Name and Definition_Version.
        m_CurrentTemplatePath = ""
        Display()

        SuperTabControl1.SelectedTab = tab_Contact_1
        MultiField_Selected(MultiField_ContactName)
        _display_SelectedPanel_Information()
        txt_TemplateName.Text = SelectDefinition.Definition_Name
        txt_TemplateVersion.Text = SelectDefinition.Definition_Version
        IsDirty = False

        SelectDefinition.Dispose()
    End Sub
#End Region

    ''' <summary>
    ''' Reloads the installed template into the shared templates. If _Get_InstalledTemplate returns
    ''' False, the class-level ErrorMessage is shown and nothing else changes.
    ''' </summary>
    Private Sub rbtn_Computer_OpenInstalled_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_Computer_OpenInstalled.Click

        If IsDirty Then
            Dim Reply As DialogResult = MessageBoxEx.Show("You have unsaved changes in this template. Would you like to save them?", "S a v e  T e m p l a t e...", MessageBoxButtons.YesNoCancel)
            Select Case Reply
                Case Windows.Forms.DialogResult.Cancel
                    Exit Sub
                Case Windows.Forms.DialogResult.Yes
                    rbtn_File_Save_Click(sender, e)
            End Select
        End If

        Dim MyTemplateFile As New MinoNix.dataset_Template_10

        If Not _Get_InstalledTemplate(True) Then
            MessageBoxEx.Show(ErrorMessage, "O p e n  I n s t a l l e d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Display()

        SuperTabControl1.SelectedTab = tab_Contact_1
        MultiField_Selected(MultiField_ContactName)
        _display_SelectedPanel_Information()
        ' TemplateChanged is raised once for each template, deal (True) and then contact (False),
        ' because both were replaced.
        RaiseEvent TemplateChanged(True)
        RaiseEvent TemplateChanged(False)
        IsDirty = False

        MessageBoxEx.Show("The installed template has been opened.", "O p e n  I n s t a l l e d...", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
