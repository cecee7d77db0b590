' Hosts the template editor, definition manager, campaign manager and browser controls in one
' window, and merges each control's ribbon bars into the form's single ribbon so its toolbars
' appear on a main ribbon tab. Clicking a ribbon tab switches the matching page of the tab
' control. Loading merges the bars, loads the installed campaign if needed, sets up the help
' pages, checks the license and opens any .template or .campaign files given on the command line.
' Events from the child controls are passed between them, and closing asks to save a dirty
' template and then a dirty campaign.
Imports System.IO
Imports DevComponents.DotNetBar
Imports MinoNix

Public Class form_SalesOfficeAdministrator

    Private g As New cls_Shared

#Region "FormLoad & Close"

    ''' <summary>
    ''' The template is checked before the campaign. Cancel on either prompt sets e.Cancel and
    ''' returns before the cleanup, so the form stays open with g still set. If the user answers Yes
    ''' for the template and then Cancel for the campaign, the template has already been saved. No
    ''' skips the save and lets the close go on.
    ''' </summary>
    Private Sub form_template_office_10_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Save the template if it is dirty
        If Control_TemplateEditor1.IsDirty = True Then
            Dim dr As DialogResult = DevComponents.DotNetBar.MessageBoxEx.Show("You have unsaved changes in the template. Would you like to save them?", "S a v e  T e m p l a t e...", MessageBoxButtons.YesNoCancel)
            If dr = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If

            If dr = Windows.Forms.DialogResult.Yes Then Control_TemplateEditor1.Save()
        End If

        'Save the campaign if it is dirty
        If Control_CampaignManager1.IsDirty = True Then
            Dim dr As DialogResult = DevComponents.DotNetBar.MessageBoxEx.Show("You have unsaved changes in the campaign. Would you like to save them?", "S a v e  C a m p a i g n...", MessageBoxButtons.YesNoCancel)
            If dr = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If

            If dr = Windows.Forms.DialogResult.Yes Then Control_CampaignManager1.Save()
        End If

        'Cleanup
        g = Nothing
        ' This cleanup runs only when neither prompt was cancelled.
        GC.Collect()
        Application.DoEvents()
    End Sub

    Private Sub Form_templatemanager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' Paired with the ResumeLayout below, so the ribbon merges and tab selection lay out once
        ' instead of after each step.
        Me.SuspendLayout()

        '*******************************************************************
        'Add a control container on the Template control's menu. That way
        'the toolbars should stay constant as the user clicks different tabs
        '*******************************************************************

        'Merge Template ControlContainerItem bars with the RibbonControl
        Control_TemplateEditor1.RibbonBarMergeContainer_TemplateEditor.MergeIntoRibbonTabItemName = RibbonTabItem_Template.Name
        ' MergeIntoRibbonTabItemName is set just before MergeRibbonBars each time, so the merged
        ' bars land on the named ribbon tab.
        Control_TemplateEditor1.RibbonBarMergeContainer_TemplateEditor.MergeRibbonBars(RibbonControl1)
        Application.DoEvents()

        'Merge Definition ControlContainerItem bars with the RibbonControl
        Control_DefinitionManager1.RibbonBarMergeContainer_Definition.MergeIntoRibbonTabItemName = RibbonTabItem_Cloud.Name
        Control_DefinitionManager1.RibbonBarMergeContainer_Definition.MergeRibbonBars(RibbonControl1)

        'Merge Campaign ControlContainerItem bars with the RibbonControl
        Control_CampaignManager1.RibbonBarMergeContainer1.MergeIntoRibbonTabItemName = RibbonTabItem_Campaign.Name
        Control_CampaignManager1.RibbonBarMergeContainer1.MergeRibbonBars(RibbonControl1)

        'Load any campaign
        If g.Campaign.IsLoaded = False Then g.Campaign.Load_Installed()
        ' Runs after the optional load, so the manager shows the installed campaign when one
        ' exists.
        Control_CampaignManager1.Display()
        Application.DoEvents()

        '*******************************************************************
        'Merge Buttons to Activate Help & Internet pane
        '*******************************************************************
        Control_Browser1.RibbonBarMergeContainer_Buttons.MergeIntoRibbonTabItemName = RibbonTabItem_Help_Internet.Name
        Control_Browser1.RibbonBarMergeContainer_Buttons.MergeRibbonBars(RibbonControl1)
        Control_Browser1.Help("www.minonix.com/userguides/index") = True

        'This is what gets displayed when the user clicks the Help button, it will display
        'the learning pages in the application directory.
        Dim LearningFile As String = Path.GetDirectoryName(Application.ExecutablePath) & "\HelpResources\index.htm"
        Control_Browser1.ShowLearningResources(LearningFile)
        Application.DoEvents()

        'Set default selected ribbon
        Me.RibbonControl1.SelectedRibbonTabItem = RibbonTabItem_Template
        Application.DoEvents()

        'Option to resume as one unit
        Me.ResumeLayout()
        Application.DoEvents()

        'Check for an unregistered license
        If g.Settings.License_SalesOfficeAdmin.State <> 0 Then
            Dim fltr As New form_SOA_License_Registration
            ' Any result but OK closes the form. The Exit Sub then skips the command-line loading,
            ' and FormClosing still runs its save prompts.
            If fltr.ShowDialog <> Windows.Forms.DialogResult.OK Then
                Me.Close()
                Exit Sub
            End If
        End If

        ' Each argument is matched by a case-insensitive substring, not by extension. For example,
        ' "C:\A.Template.bak" contains ".template" and goes to LoadTemplate. An argument
        ' containing both ".template" and ".campaign" is passed to both loaders.
        For Each CommandLineArg As String In My.Application.CommandLineArgs
            If CommandLineArg.Length > 0 Then
                If InStr(CommandLineArg.ToLower, ".template") > 0 Then Control_TemplateEditor1.LoadTemplate(CommandLineArg)
                If InStr(CommandLineArg.ToLower, ".campaign") > 0 Then Control_CampaignManager1.LoadCampaign(CommandLineArg)
            End If
        Next CommandLineArg
        Application.DoEvents()

        'Completely Loaded
        Me.Cursor = Cursors.Default
        ' Clears the dirty flag set while merging and loading, so closing right after start does
        ' not ask to save the template. Only the template's flag is reset here.
        Control_TemplateEditor1.IsDirty = False
    End Sub

    ''' <summary>
    ''' Shows the AppStarting cursor from construction until Load switches it to the wait cursor.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Cursor = Cursors.AppStarting
        Application.DoEvents()

    End Sub

#End Region

#Region "Ribbon Clicks"

    ''' <summary>
    ''' Each ribbon tab click selects its matching page, so the ribbon drives the visible page of
    ''' the tab control.
    ''' </summary>
    Private Sub RibbonTabItem_Template_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonTabItem_Template.Click
        Me.TabControl1.SelectedTab = TabItem_Template
    End Sub

    Private Sub RibbonTabItem_Campaign_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonTabItem_Campaign.Click
        Me.TabControl1.SelectedTab = TabItem_Campaign
    End Sub

    Private Sub RibbonTabItem_Help_Internet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonTabItem_Help_Internet.Click
        Me.TabControl1.SelectedTab = TabItem_HelpInternet
    End Sub

    Private Sub RibbonTabItem_Cloud_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonTabItem_Cloud.Click
        Me.TabControl1.SelectedTab = TabItem_Cloud
    End Sub

#End Region

#Region "Template Field Editing"

    ''' <summary>
    ''' Edits made in the field editor are pushed into the template editor.
    ''' </summary>
    Private Sub Control_TemplateFieldEditor1_Changed(ByVal NewFieldProperty As cls_FieldProperty) Handles Control_TemplateFieldEditor1.Changed
        Control_TemplateEditor1.FieldPropertyChanged(NewFieldProperty)
    End Sub

    ''' <summary>
    ''' Selecting a field in the template editor loads it into the field editor, so these two
    ''' handlers keep the two controls in step.
    ''' </summary>
    Private Sub Control_TemplateEditor1_Selected(ByVal FieldProperty As cls_FieldProperty) Handles Control_TemplateEditor1.Selected
        Me.Control_TemplateFieldEditor1.Edit(FieldProperty)
    End Sub

#End Region

#Region "Selection Clicks"

    Private Sub rbtn_File_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_File_Exit.Click
        Me.Close()
    End Sub

#End Region

#Region "Template Changed Events"

    ''' <summary>
    ''' Only a contact template change reaches the campaign manager. A deal template change returns
    ''' early.
    ''' </summary>
    Private Sub Control_TemplateEditor1_TemplateChanged(ByVal IsDeal As Boolean) Handles Control_TemplateEditor1.TemplateChanged

        'If the deal template changed, then no need to update the campaign
        If IsDeal = True Then Exit Sub

        'The other objects probably need to be changed...refresh
        Control_CampaignManager1.ContactTemplateHasChanged()
    End Sub

#End Region

#Region "Verify Clicks"

    ''' <summary>
    ''' Shows a contact form filled with random data so the current labels and layout can be
    ''' checked. The cursor is reset before ShowDialog because the modal call blocks until the
    ''' dialog closes.
    ''' </summary>
    Private Sub rbtn_VerifyContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_VerifyContact.Click

        Me.Cursor = Cursors.WaitCursor
        Dim x As New cls_Random_Data
        Dim ctct As New form_Contact
        ctct.Set_Labels()
        ctct.IsNew = False
        ctct.Display_Item(x.RandomContact)
        Me.Cursor = Cursors.Default
        ctct.ShowDialog()
        ctct.Dispose()
    End Sub

    ''' <summary>
    ''' Same check as for the contact, using a deal form and a random deal.
    ''' </summary>
    Private Sub rbtn_Verify_Deal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Verify_Deal.Click

        Me.Cursor = Cursors.WaitCursor
        Dim x As New cls_Random_Data
        Dim dl As New form_Deal
        dl.IsNew = False
        dl.Set_Labels()
        dl.Display_Item(x.RandomDeal)
        Me.Cursor = Cursors.Default
        dl.ShowDialog()
        dl.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the call form only under a preview title. Nothing is loaded into it here.
    ''' </summary>
    Private Sub rbtn_Campaign_Preview_Call_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Campaign_Preview_Call.Click
        Me.Cursor = Cursors.WaitCursor
        Dim cl As New form_Call
        cl.Text = "P r e v i e w   C a m p a i g n..."
        Me.Cursor = Cursors.Default
        cl.ShowDialog()
        cl.Dispose()
        GC.Collect()
    End Sub

#End Region

#Region "Start Button Clicks"

    ''' <summary>
    ''' Opens the options dialog with its template and campaign tab hidden, then disposes it once
    ''' the dialog closes.
    ''' </summary>
    Private Sub rbtn_Start_Preferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Start_Preferences.Click
        Dim dlg As New form_Options
        dlg.TemplateCampaignTabVisible(False)
        dlg.ShowDialog()
        dlg.Dispose()
        dlg = Nothing
        GC.Collect()
        Application.DoEvents()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Definition Manager Events"

    ''' <summary>
    ''' Selects the campaign ribbon tab, calls its click handler directly so the tab page follows,
    ''' and then redisplays the campaign manager.
    ''' </summary>
    Private Sub Control_DefinitionEditor_Template_CampaignLoaded() Handles Control_DefinitionManager1.CampaignLoaded
        Me.RibbonControl1.SelectedRibbonTabItem = RibbonTabItem_Campaign
        RibbonTabItem_Campaign_Click(Me, New EventArgs)
        Control_CampaignManager1.Display()
    End Sub

    ''' <summary>
    ''' Does the same for a loaded template: template ribbon tab, template page, then the editor's
    ''' Display.
    ''' </summary>
    Private Sub Control_DefinitionEditor_Template_TemplateLoaded() Handles Control_DefinitionManager1.TemplateLoaded
        Me.RibbonControl1.SelectedRibbonTabItem = RibbonTabItem_Template
        RibbonTabItem_Template_Click(Me, New EventArgs)
        Control_TemplateEditor1.Display()
    End Sub

#End Region

#Region "Campaign Manager Events"

    ''' <summary>
    ''' After an upload, the definition manager clears its campaign list through Clear_Campaigns.
    ''' </summary>
    Private Sub Control_CampaignManager1_CampaignUploaded() Handles Control_CampaignManager1.CampaignUploaded
        Control_DefinitionManager1.Clear_Campaigns(True, True)
    End Sub

    ''' <summary>
    ''' Template uploads clear the definition manager's template list in the same way.
    ''' </summary>
    Private Sub Control_TemplateEditor1_TemplateUploaded() Handles Control_TemplateEditor1.TemplateUploaded
        Control_DefinitionManager1.Clear_Templates(True, True)
    End Sub

#End Region

End Class
