' Hosts a word-processor editor, a list of pipeline records and a web browser, and switches a tab
' control to match the selected ribbon tab. Most ribbon buttons pass their Tag text to the
' editor's wpaProcess command dispatcher. The Mailing buttons move through the pipeline records
' and re-run MergeText, which calls editor_OnFieldGetText to fill each field from m_Current_Opp or
' from the template labels. The pipeline is shared through Current_Pipeline: it is loaded in Load,
' replaced when a file is opened, and saved on closing when dirty. Colour scheme changes go
' through _Set_OfficeStyle, and _Set_EditorToolBar_Color then copies the new colours onto the
' editor toolbar.
Imports System.IO
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering


Namespace MinoNix
Partial Public Class form_WordManager
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents Control_Browser1 As MinoNix.control_Browser
    Friend WithEvents TabItem_Browser As DevComponents.DotNetBar.TabItem
    Friend WithEvents ribbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents buttonStyleCustom As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents lbl_Bottom_Page As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lbl_Bottom_Line As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lbl_Bottom_INS As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lbl_Bottom_Hint As DevComponents.DotNetBar.LabelItem
    Friend WithEvents RibbonTabItem_Mailing As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItem_Community As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents lbl_Mailing_DataRecords_Count As DevComponents.DotNetBar.LabelItem
    Friend WithEvents RibbonBar_Mailing_Records As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar_Mailing_Options As DevComponents.DotNetBar.RibbonBar
    ''' <summary>
    ''' When checked, numeric merge fields show the current record's data. When unchecked, they show
    ''' the template's field labels (see editor_OnFieldGetText).
    ''' </summary>
    Friend WithEvents chk_Mailing_Options_Records As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabItem_Editor As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem_DataSource As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' Record list control whose ribbon bars are merged into the Records tab at load. Its
    ''' RecordIndex is 1-based, since the row selected for it is Items(RecordIndex - 1).
    ''' </summary>
    Friend WithEvents pipeline_All As control_Pipeline_Display
    Friend WithEvents RibbonTabItem_Records As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents ribbonTab_Home As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents chk_Mailing_Options_PageBreak As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents txt_KeywordSearch As DevComponents.DotNetBar.TextBoxItem
    ''' <summary>
    ''' The word-processor control. Its OnFieldGetText, OnShowHint and OnUpdateGUI events feed the
    ''' merge fields and the status bar.
    ''' </summary>
    Friend WithEvents editor As WPDynamic.WPDLLInt
    Friend WithEvents lbl_Bottom_Units As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lbl_Bottom_Filter As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ProgressBarItem1 As DevComponents.DotNetBar.ProgressBarItem

    ''' <summary>
    ''' Record whose Data supplies numeric merge fields. It is set by the navigation buttons, by a
    ''' list click and by the merged-document loop. When it is Nothing, _Visible_Record_Field_Update
    ''' does nothing.
    ''' </summary>
    Private m_Current_Opp As cls_Opportunity
    ''' <summary>
    ''' Shown in square brackets in the window caption. It is set only to "Document" or "Merged" by
    ''' the two Mailing merge buttons, so it is empty until one of them is clicked.
    ''' </summary>
    Private m_Current_View As String

    ''' <summary>
    ''' Appended directly to g.HelpFilePath, so the leading backslash supplies the separator between
    ''' folder and file name.
    ''' </summary>
    Private Const HelpManual As String = "\DesktopWordManager2007.chm"

#Region " OfficeColor "

    ''' <summary>
    ''' Records whether a colour was committed while the picker was open. If it is still False when
    ''' the picker closes, the ribbon reverts to m_BaseColorScheme.
    ''' </summary>
    Private m_ColorSelected As Boolean
    ''' <summary>
    ''' Scheme captured when the colour picker opens. It serves as the base for live previews and as
    ''' the target when a preview is abandoned.
    ''' </summary>
    Private m_BaseColorScheme As eOffice2007ColorScheme


#End Region


#Region " Form Load / Close "
    ''' <summary>
    ''' Window settings are written first. The pipeline is then saved only when Dirty, and the
    ''' Boolean result of Save is not examined, so closing goes ahead either way.
    ''' </summary>
    Private Sub form_WordManager_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '****************************************************************************************************************
        ' Inputs: Form closing event arguements
        ' Returns: None
        ' Assumptions: None
        ' Effects: Save the pipeline if it's dirty and save the window settings.
        ' Notes:
        '****************************************************************************************************************
        _SaveSettings()
        If Current_Pipeline.Dirty = True Then Current_Pipeline.Save()
    End Sub

    Private Sub form_WordManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '****************************************************************************************************************
        ' Inputs: Form load event arguements
        ' Returns: None
        ' Assumptions: None
        ' Effects: Setup the application and 
        '****************************************************************************************************************
        editor.EditorStart("Jordan Sample", "YOUR-LICENSE-KEY")

        ' The GUI value comes from _SetupEditorGUIValue, the same helper the Options dialog
        ' handler calls again so that changed options are applied.
        editor.SetEditorMode(CType(0, WPDynamic.EditorMode), CType(9, WPDynamic.EditorXMode), _
            _SetupEditorGUIValue(), CType(1, WPDynamic.EditorGUI))
        editor.SetLayout("wordmanager.PCC", "default", "", "main", "main")
        editor.ShowHints = True
        ' Commands are sent to wpaProcess by name with an empty parameter, the same path the
        ' ribbon buttons use with their Tag text.
        editor.wpaProcess("ShowTableGrid", "") 'if wpa
        editor.wpaProcess("showcr", "") 'if wpa
        editor.Dock = DockStyle.Fill
        editor.Memo.Activate()

        ' The form stays hidden while the editor, styles, ribbon merges and pipeline are set up,
        ' and is shown again after it is maximized below.
        Visible = False
        ' The status bar progress item is assigned before the pipeline is loaded and displayed, so
        ' the list control can report progress there.
        pipeline_All.ProgressBar = ProgressBarItem1

        _Setup_Template_Info()

        ' Set the Office Style.
        Dim Style As String = "Vista", Custom As Integer = 0
        ' If either setting cannot be read, the defaults "Vista" and 0 declared above are used.
        Try
            Style = My.Settings.OfficeBaseStyle
            Custom = My.Settings.OfficeCustomColor
        Catch ex As Exception
        End Try
        _Set_OfficeStyle(Style, Custom)

        'Merge into the Sales Pipeline item tab
        pipeline_All.Merge_Container_Items.MergeIntoRibbonTabItemName = RibbonTabItem_Records.Name
        ' Moves the list control's ribbon bars onto the form's Records tab, so its commands appear
        ' in this ribbon rather than inside the control.
        pipeline_All.Merge_Container_Items.MergeRibbonBars(Me.ribbonControl1)
        'Merge the Community tab into the browser ribbon item tab.
        Control_Browser1.RibbonBarMergeContainer_Buttons.MergeIntoRibbonTabItemName = RibbonTabItem_Community.Name
        ' Same merge for the browser's buttons, placed on the Community tab.
        Control_Browser1.RibbonBarMergeContainer_Buttons.MergeRibbonBars(Me.ribbonControl1)

        ' The path saved at the last successful Open is reloaded. If Load returns False, nothing
        ' is displayed, and CheckedChanging will refuse to turn on record view while no
        ' opportunities exist.
        If Current_Pipeline.Load(g.Settings.PipelinePath) = True Then
            Call Pipeline_Setup(Current_Pipeline)
            pipeline_All.Display_Items()
            pipeline_All.Refresh()
        End If

        ' Starts on the editor page with the Home ribbon tab selected and the editor focused.
        TabControl1.SelectedTab = TabItem_Editor
        ribbonControl1.SelectedRibbonTabItem = ribbonTab_Home
        ActiveControl = editor

        WindowState = FormWindowState.Maximized
        Visible = True

        _Set_RibbonControl_Height()

        ' Runs after _Set_OfficeStyle so the toolbar takes the gradient of the scheme just
        ' applied.
        _Set_EditorToolBar_Color()
    End Sub
#End Region

#Region " Ribbon Control Events "

    ''' <summary>
    ''' Keeps the page of TabControl1 in step with the ribbon. Records shows the data list, Mailing
    ''' shows the editor after refreshing the record count, Community shows the browser, and every
    ''' other tab shows the editor.
    ''' </summary>
    Private Sub ribbonControl1_SelectedRibbonTabChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ribbonControl1.SelectedRibbonTabChanged
        '******************************************************************************************************************
        ' Inputs: A Tab item is clicked 
        ' Returns: None
        ' Assumptions: None
        ' Effects: Changes the tab view.
        ' Notes:
        '******************************************************************************************************************
        'Make sure the pipeline tab is selected when the ribbon tab is selected.
        If ribbonControl1.SelectedRibbonTabItem Is RibbonTabItem_Records Then
            TabControl1.SelectedTab = TabItem_DataSource
            Try
                ' RecordIndex 0 means no current record. Otherwise the 1-based index is turned
                ' into a row, so RecordIndex 3 selects Items(2). The empty Catch absorbs an index
                ' that lies outside the list.
                If pipeline_All.RecordIndex > 0 Then
                    pipeline_All.ActiveControl = pipeline_All.ListViewEx1
                    pipeline_All.ListViewEx1.SelectedItems.Clear()
                    pipeline_All.ListViewEx1.Items(pipeline_All.RecordIndex - 1).Selected = True
                End If
            Catch
            End Try
        ElseIf ribbonControl1.SelectedRibbonTabItem Is RibbonTabItem_Mailing Then
            _Update_Mailing_Records_Info()
            TabControl1.SelectedTab = TabItem_Editor
        ElseIf ribbonControl1.SelectedRibbonTabItem Is RibbonTabItem_Community Then
            TabControl1.SelectedTab = TabItem_Browser
        Else
            TabControl1.SelectedTab = TabItem_Editor
        End If
    End Sub
#End Region

#Region " Pipeline Events "

    ' ---------------------------------------------------------------------------------------------------------------------------
#Region " Pipeline Input Control Events "
    ''' <summary>
    ''' Moves the list back to its first record after a delete. The returned record is not stored in
    ''' m_Current_Opp here.
    ''' </summary>
    Private Sub pipeline_All_Item_Deleted(ByVal ItemKeys As System.Collections.ArrayList) Handles pipeline_All.Item_Deleted
        pipeline_All.Record_By_Index(0)
        _Update_Mailing_Records_Info()
    End Sub

    Private Sub pipeline_All_ListRefreshed() Handles pipeline_All.ListRefreshed
        '****************************************************************************************************************
        ' Inputs: List of opportunites have been refreshed.
        ' Returns: None
        ' Assumptions: None
        ' Effects: The number one record is selected.
        ' Notes:
        '****************************************************************************************************************
        pipeline_All.Record_By_Index(0)
        _Update_Mailing_Records_Info()
    End Sub

    ''' <summary>
    ''' Converts the control's 1-based RecordIndex into the 0-based index that Record_By_Index
    ''' takes. For example, a RecordIndex of 5 fetches record 4.
    ''' </summary>
    Private Sub pipeline_All_ItemClicked(ByVal ItemKeys As System.Collections.ArrayList) Handles pipeline_All.ItemClicked
        '****************************************************************************************************************
        ' Inputs: One item in the list is clicked.
        ' Returns: None
        ' Assumptions: None
        ' Effects: The current opportunity is set
        ' Notes:
        '****************************************************************************************************************
        m_Current_Opp = pipeline_All.Record_By_Index(pipeline_All.RecordIndex - 1)
        _Update_Mailing_Records_Info()
    End Sub

    ''' <summary>
    ''' Focus is moved to the list so that reselecting the changed row is visible. The row is
    ''' reselected only when a record is current (RecordIndex above 0).
    ''' </summary>
    Private Sub pipeline_All_Opportunity_Changed(ByVal ChangedOpportunity As cls_Opportunity) Handles pipeline_All.Item_Changed
        '****************************************************************************************************************
        ' Inputs: the opportunity has been changed.
        ' Returns: None
        ' Assumptions: None
        ' Effects: The current opportunity is selected in the list view.
        ' Notes:
        '****************************************************************************************************************
        pipeline_All.ListViewEx1.SelectedItems.Clear()
        ActiveControl = pipeline_All.ListViewEx1
        If pipeline_All.RecordIndex > 0 Then pipeline_All.ListViewEx1.Items(pipeline_All.RecordIndex - 1).Selected = True
    End Sub
#End Region

#End Region

#Region " Tool Strip Input Commands "

#Region " Ribbon Home tab - Edit Area "
    ''' <summary>
    ''' Shared by the Home tab, the File menu and the quick access toolbar. Each button's Tag holds
    ''' a wpaProcess command name. Any exception, such as a sender that is not a ButtonItem, is
    ''' swallowed, so the click then does nothing.
    ''' </summary>
    Private Sub Home_Start_Event_Handler(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Home_Clipboard_Paste.Click, rbtn_Home_Clipboard_Cut.Click, rbtn_Home_Clipboard_Copy.Click, rbtn_Home_File_Open.Click, rbtn_Home_File_Open1.Click, rbtn_Home_File_Save.Click, rbtn_Home_File_SaveAs.Click, rbtn_Home_File_Close.Click, rbtn_Home_File_Print.Click, rbtn_Home_File_Preview.Click, rbtn_File_New.Click, rbtn_File_Open.Click, rbtn_File_Save.Click, rbtn_File_SaveAs.Click, rbtn_File_Print.Click, rbtn_File_Close.Click, rbtn_QAT_Save.Click, rbtn_QAT_New.Click, rbtn_Home_Format_Bullet.Click, rbtn_Home_Format_Paragraph.Click, rbtn_Home_Search_Find.Click, rbtn_Home_Search_Replace.Click, rbtn_Home_Page_PrintSetup.Click, rbtn_Home_Page_Size.Click
        '******************************************************************************************************************
        ' Inputs: A ToolStripButton in the Home ribbon tab.
        ' Returns: Nothing
        ' Assumptions: Each button has set the name of the routine to call as the button tag.
        ' Effects: The button is set
        ' Notes:
        '******************************************************************************************************************
        If sender Is Nothing Then Exit Sub
        Try
            Dim Control As ButtonItem = DirectCast(sender, ButtonItem)
            editor.wpaProcess(Control.Tag, "")
        Catch
        End Try
    End Sub
#End Region

#Region " Ribbon Home tab - Window Area "
    ''' <summary>
    ''' Close raises FormClosing, which saves the settings and a dirty pipeline.
    ''' </summary>
    Private Sub rbtn_File_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_File_Exit.Click

        Me.Close()

    End Sub
#End Region

#Region " Ribbon Insert tab - Tables, Illustuations, Links, Header & Footer Areas "
    ''' <summary>
    ''' Same Tag-to-wpaProcess dispatch as the Home handler, used for the Insert tab buttons.
    ''' </summary>
    Private Sub Insert_Event_Handler(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Insert_Text_Date.Click, rbtn_Insert_Text_Time.Click, rbtn_Insert_Text_Hyperlink.Click, rbtn_Insert_Items_Table.Click, rbtn_Insert_Items_Picture.Click, rbtn_Insert_Items_Header.Click
        '******************************************************************************************************************
        ' Inputs: A ToolStripButton in the Home ribbon tab.
        ' Returns: Nothing
        ' Assumptions: Each button has set the name of the routine to call as the button tag.
        ' Effects: The button is set
        ' Notes:
        '******************************************************************************************************************
        If sender Is Nothing Then Exit Sub
        Try
            Dim Control As ButtonItem = DirectCast(sender, ButtonItem)
            editor.wpaProcess(Control.Tag, "")
        Catch
        End Try
    End Sub

    Private Sub rbtn_Insert_Break_Page_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Insert_Break_Page.Click
        ' Reformat follows the input so the new page appears in the layout at once. The section
        ' break below follows the same pattern.
        editor.Memo.TextCursor.InputPagebreak()
        editor.Reformat()
    End Sub

    Private Sub rbtn_Insert_Break_Section_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Insert_Break_Section.Click
        '******************************************************************************************************************
        ' Inputs: A section break
        ' Returns: Nothing
        ' Assumptions: None
        ' Effects: Tip: "Insert a section break for documents that require different formatting for page layout and page
        ' numbering, for example when headers must be different in one part of your document than in another.
        '******************************************************************************************************************
        editor.Memo.TextCursor.InputSection(2)
        editor.Reformat()
    End Sub

#End Region

#Region " Ribbon Sales/Records "

    ''' <summary>
    ''' On failure, the error text goes both to the list control's message area and to a modal
    ''' dialog. On success, only the message area reports the saved Location.
    ''' </summary>
    Private Sub rbtn_Records_Pipeline_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '******************************************************************************************************************
        ' Inputs: A click event.
        ' Returns: Nothing
        ' Assumptions: None
        ' Effects: The current pipeline is saved.
        ' Notes:
        '******************************************************************************************************************
        If Current_Pipeline.Save() = False Then
            pipeline_All.ShowMessage("Save Pipeline...", "There was an error: " + Current_Pipeline.ErrorMessage)
            MessageBoxEx.Show(Current_Pipeline.ErrorMessage, "Save Pipeline...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            pipeline_All.ShowMessage("Save Pipeline...", "Saved the pipeline: " + Current_Pipeline.Location)
        End If
    End Sub

    ''' <summary>
    ''' The file is loaded into a new pipeline object, so Current_Pipeline is replaced only after
    ''' that load succeeds.
    ''' </summary>
    Private Sub rbtn_Records_Pipeline_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '******************************************************************************************************************
        ' Inputs: A click event.
        ' Returns: Nothing
        ' Assumptions: None
        ' Effects: The selected pipeline is opened.
        ' Notes:
        '******************************************************************************************************************
        Dim Title As String = "O p e n  S a l e s  P i p e l i n e  O p e n..."
        Dim OD As OpenFileDialog = New OpenFileDialog

        OD.Filter = "Desktop Sales Manager Sales Pipelines (*.XML)|*.xml|All files (*.*)|*.*"
        OD.Title = Title
        OD.CheckFileExists = True
        OD.CheckPathExists = True
        OD.ValidateNames = True
        OD.AddExtension = True
        OD.Multiselect = False

        ' Any result other than Cancel goes on to load the chosen file.
        If OD.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' Unsaved changes are saved first, as at closing. If that save fails, or the chosen file
        ' does not load, the previous pipeline stays open.
        If Current_Pipeline.Dirty = True AndAlso Current_Pipeline.Save() = False Then
            MessageBoxEx.Show(Current_Pipeline.ErrorMessage, Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim NewPipeline As New cls_Pipeline
        Try
            If NewPipeline.Load(OD.FileName) = False Then
                MessageBoxEx.Show(NewPipeline.ErrorMessage, Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' After the swap, the first record is shown and the path is stored in
            ' g.Settings.PipelinePath, which form_WordManager_Load reads at the next start.
            Current_Pipeline = NewPipeline
            rbtn_Mailing_DataRecords_First_Click(sender, e)
            g.Settings.PipelinePath = Current_Pipeline.Location
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        ' Runs after the Try block, also when showing the first record threw.
        Call Pipeline_Setup(Current_Pipeline)

    End Sub
#End Region

#Region " Ribbon Mailing Records and Options "
    ''' <summary>
    ''' Each navigation button turns record view on, asks the list control for a record, keeps it in
    ''' m_Current_Opp and redraws the merge fields with the new RecordIndex.
    ''' </summary>
    Private Sub rbtn_Mailing_DataRecords_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Mailing_DataRecords_Next.Click
        chk_Mailing_Options_Records.Checked = True
        m_Current_Opp = pipeline_All.Record_By_Increment(1)
        _Visible_Record_Field_Update(pipeline_All.RecordIndex)
    End Sub

    Private Sub rbtn_Mailing_DataRecords_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Mailing_DataRecords_Back.Click
        chk_Mailing_Options_Records.Checked = True
        m_Current_Opp = pipeline_All.Record_By_Increment(-1)
        _Visible_Record_Field_Update(pipeline_All.RecordIndex)
    End Sub

    Private Sub rbtn_Mailing_DataRecords_First_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Mailing_DataRecords_First.Click
        chk_Mailing_Options_Records.Checked = True
        m_Current_Opp = pipeline_All.Record_By_Index(0)
        _Visible_Record_Field_Update(pipeline_All.RecordIndex)
    End Sub

    Private Sub rbtn_Mailing_DataRecords_Last_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Mailing_DataRecords_Last.Click
        chk_Mailing_Options_Records.Checked = True
        ' The last record is the list's item count minus one, because Record_By_Index is 0-based.
        m_Current_Opp = pipeline_All.Record_By_Index(pipeline_All.ListViewEx1.Items.Count - 1)
        _Visible_Record_Field_Update(pipeline_All.RecordIndex)
    End Sub

    ''' <summary>
    ''' Re-merges every field from m_Current_Opp, hides or shows the special text that
    ''' SpecialTextAttr(2) selects, reformats the document and writes "index/total". For example,
    ''' record 4 of 12 rows shows "4/12". It exits before changing anything when no record is
    ''' current.
    ''' </summary>
    Private Sub _Visible_Record_Field_Update(ByVal RecordIndex As Integer)
        '******************************************************************************************************************
        ' Inputs: Record index 
        ' Returns: None
        ' Assumptions: None
        ' Effects:
        ' Notes:
        '******************************************************************************************************************
        If m_Current_Opp Is Nothing Then Exit Sub
        ' Every field is merged; OnFieldGetText fills each from m_Current_Opp.
        editor.Memo.MergeText("")

        ' The Hidden flag follows the checkbox, so that text is hidden while record view is on.
        editor.CurrMemo.SpecialTextAttr(CType(2, WPDynamic.SpecialTextSel)).Hidden = chk_Mailing_Options_Records.Checked
        editor.CurrMemo.ReformatAll(True, True)

        ' Update the display count
        Try
            lbl_Mailing_DataRecords_Count.Text = RecordIndex.ToString() & "/" & pipeline_All.ListViewEx1.Items.Count
        Catch ex As Exception
            ' Fallback text used if building the count throws.
            lbl_Mailing_DataRecords_Count.Text = "No records"
        End Try

        ' Redrawn so the count label shows its new text.
        RibbonBar_Mailing_Records.Refresh()

    End Sub

    ''' <summary>
    ''' Branches on the Checked value seen at click time. Each branch applies a different
    ''' SpecialTextAttr selection and the matching Hidden flag, and then the fields are merged again
    ''' so they switch between record data and labels.
    ''' </summary>
    Private Sub chk_Mailing_Options_Records_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Mailing_Options_Records.Click
        If chk_Mailing_Options_Records.Checked = True Then
            editor.CurrMemo.SpecialTextAttr(CType(8, WPDynamic.SpecialTextSel))
            editor.CurrMemo.SpecialTextAttr(CType(2, WPDynamic.SpecialTextSel)).Hidden = True
        Else
            editor.CurrMemo.SpecialTextAttr(CType(11, WPDynamic.SpecialTextSel))
            editor.CurrMemo.SpecialTextAttr(CType(2, WPDynamic.SpecialTextSel)).Hidden = False
        End If
        _Visible_Record_Field_Update(pipeline_All.RecordIndex)
    End Sub

    ''' <summary>
    ''' Vetoes every change of the checkbox, whether checking or unchecking, when the pipeline has
    ''' no opportunity collection or an empty one. The reason is shown in the status bar.
    ''' </summary>
    Private Sub chk_Mailing_Options_Records_CheckedChanging(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chk_Mailing_Options_Records.CheckedChanging
        If Current_Pipeline.Opportunities Is Nothing Then
            e.Cancel = True
            lbl_Bottom_Hint.Text = "No records"
        ElseIf Current_Pipeline.Opportunities.Count = 0 Then
            e.Cancel = True
            lbl_Bottom_Hint.Text = "No records"
        End If
    End Sub

    ''' <summary>
    ''' Zoom and page-view buttons in the status bar. Their Tag goes to Memo.wpaProcess rather than
    ''' editor.wpaProcess. There is no Nothing check, but the Try absorbs any failure.
    ''' </summary>
    Private Sub Bottom_Button_Commands(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Bottom_Zoom100.Click, rbtn_Bottom_FullPage.Click, rbtn_Bottom_PageWidth.Click, rbtn_Bottom_DoublePage.Click, rbtn_Bottom_Thumbnails.Click
        '******************************************************************************************************************
        ' Inputs: A ToolStripButton in the Home ribbon tab.
        ' Returns: Nothing
        ' Assumptions: Each button has set the name of the routine to call as the button tag.
        ' Effects: The button is set
        ' Notes:
        '******************************************************************************************************************
        Try
            Dim Control As ButtonItem = DirectCast(sender, ButtonItem)
            editor.Memo.wpaProcess(Control.Tag, "")
        Catch
        End Try
    End Sub

#End Region


    ' ---------------------------------------------------------------------------------------------------------------------------

    Private Sub rbtn_Bottom_ZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Bottom_ZoomIn.Click
        ' Automatic zoom is switched off before Zooming is set directly.
        editor.CurrMemo.AutoZoom = WPDynamic.AutoZoom.AutoZoomNone

        ' Decrease the zoom factor (=increase) percentage by 10%, but then limit it to 10 % minimal view factor
        Dim v As Integer = editor.CurrMemo.Zooming
        ' Subtracts 10 only when the value is above 10. For example, 100 becomes 90 and 10 stays
        ' 10, while 15 becomes 5.
        If v > 10 Then
            editor.CurrMemo.Zooming = v - 10
        End If
        editor.Refresh()
    End Sub

    Private Sub rbtn_Bottom_ZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Bottom_ZoomOut.Click
        editor.CurrMemo.AutoZoom = WPDynamic.AutoZoom.AutoZoomNone

        ' Increase the zoom percentage by 10%
        editor.CurrMemo.Zooming += 10
        editor.Refresh()
    End Sub

#End Region

#Region " WPA Editor Events "

    ''' <summary>
    ''' Called for each field during MergeText. A numeric field name indexes either the record's
    ''' Data or the template's Label, depending on the checkbox. For example, field "3" with record
    ''' view on yields m_Current_Opp.Data(3). Errors such as a Nothing record leave the field text
    ''' unchanged. Non-numeric names go to _Linked_Contact_Field together with the field's current
    ''' text.
    ''' </summary>
    Private Sub editor_OnFieldGetText(ByVal Sender As Object, ByVal Editor As Integer, ByVal FieldName As String, ByVal Contents As WPDynamic.IWPFieldContents) Handles editor.OnFieldGetText
        Dim Num As Integer
        If IsNumeric(FieldName) Then
            ' IsNumeric also accepts decimal text, and CInt rounds it, so a field named "2.5"
            ' reads index 2.
            Num = CInt(FieldName)
            Try
                If chk_Mailing_Options_Records.Checked Then
                    Contents.StringValue = m_Current_Opp.Data(Num)
                Else
                    Contents.StringValue = g.Deal_Template.Label(Num)
                End If
            Catch
            End Try
        Else
            Contents.StringValue = _Linked_Contact_Field(FieldName, Contents.StringValue)
        End If
    End Sub

    Private Sub editor_OnShowHint(ByVal Sender As Object, ByVal X As Integer, ByVal Y As Integer, ByVal Hint As String, ByRef Ignore As Boolean) Handles editor.OnShowHint
        lbl_Bottom_Hint.Text = Hint
        ' Setting Ignore to True stops the editor's own hint display, so hints appear only in the
        ' status bar.
        Ignore = True
    End Sub

    Private Sub editor_OnUpdateGUI(ByVal Sender As System.Object, ByVal Editor As Integer, ByVal UpdateFlags As Integer, ByVal StateFlags As Integer, ByVal PageNr As Integer, ByVal PageCount As Integer, ByVal LineNr As Integer) Handles editor.OnUpdateGUI
        lbl_Bottom_Page.Text = Convert.ToString(PageNr) & "/" & Convert.ToString(PageCount)
        lbl_Bottom_Line.Text = "Line " & Convert.ToString(LineNr)
        ' Shows "INS" whenever bit value 2 of StateFlags is set, and an empty label otherwise.
        lbl_Bottom_INS.Text = IIf((StateFlags And 2) <> 0, "INS", "")

        ' The unit label follows g.Settings.Word_DisplayIsInches on every GUI update, so a change
        ' in Options shows at the next update.
        lbl_Bottom_Units.Text = IIf(g.Settings.Word_DisplayIsInches, "(in)", "(cm)")

        ' The caption is the file name, or "New" when there is none, followed by the current view.
        ' For example, "letter.rtf [Merged]", or "New []" before either merge button has been
        ' clicked.
        Dim Caption As String = Path.GetFileName(Me.editor.CurrMemo.LastFileName)
        If Caption.Length = 0 Then Caption = "New"
        Caption = Caption & " [" & m_Current_View & "]"
        Me.Text = Caption
    End Sub

#End Region

#Region " OfficeColorScheme "

#Region " ButtonStyleItem Events "

    ''' <summary>
    ''' Opening the picker clears the selection flag and saves the scheme in use. Closing it without
    ''' a selection restores that scheme, which undoes any hover previews.
    ''' </summary>
    Private Sub buttonStyleCustom_ExpandChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonStyleCustom.ExpandChange
        If buttonStyleCustom.Expanded Then
            m_ColorSelected = False
            m_BaseColorScheme = DirectCast(GlobalManager.Renderer, Office2007Renderer).ColorTable.InitialColorScheme
        Else
            If m_ColorSelected = False Then ribbonControl1.Office2007ColorTable = m_BaseColorScheme
        End If
        _Set_EditorToolBar_Color()
    End Sub

    Private Sub buttonStyleCustom_ColorPreview(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.ColorPreviewEventArgs) Handles buttonStyleCustom.ColorPreview
        ' Each preview recolours the whole form from the saved base scheme and the hovered colour.
        RibbonPredefinedColorSchemes.ChangeOffice2007ColorTable(Me, m_BaseColorScheme, e.Color)
        _Set_EditorToolBar_Color()
    End Sub

    Private Sub buttonStyleCustom_SelectedColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonStyleCustom.SelectedColorChanged
        ' Marks the choice as committed so that collapsing the picker keeps it. The style is then
        ' rebuilt from the values in My.Settings, with the same Vista and 0 fallback used at load.
        m_ColorSelected = True
        Dim Style As String = "Vista", Custom As Integer = 0
        Try
            Style = My.Settings.OfficeBaseStyle
            Custom = My.Settings.OfficeCustomColor
        Catch ex As Exception
        End Try
        _Set_OfficeStyle(Style, Custom)

        _Set_EditorToolBar_Color()
    End Sub

    Private Sub buttonStyleOffice2007Black_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_StyleOffice2007Black.Click
        ' The predefined scheme buttons each pass a fixed style name with custom colour 0, then
        ' refresh the toolbar colours.
        _Set_OfficeStyle("Black", 0)
        _Set_EditorToolBar_Color()
    End Sub

    Private Sub buttonStyleOffice2007Blue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_StyleOffice2007Blue.Click
        _Set_OfficeStyle("Blue", 0)
        _Set_EditorToolBar_Color()
    End Sub
    Private Sub buttonStyleOffice2007Silver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_StyleOffice2007Silver.Click
        _Set_OfficeStyle("Silver", 0)
        _Set_EditorToolBar_Color()
    End Sub

    Private Sub rbtn_StyleOffice2007Vista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_StyleOffice2007Vista.Click
        _Set_OfficeStyle("Vista", 0)
        _Set_EditorToolBar_Color()
    End Sub

#End Region

#End Region

#Region " Color Setup Functions and Methods "
    ''' <summary>
    ''' Copies the start and end colours of the ribbon's top panel gradient into the editor toolbar
    ''' through the editor's numeric Command interface, then redraws the form. It exits when no
    ''' global renderer is set.
    ''' </summary>
    Private Sub _Set_EditorToolBar_Color()

        Dim OfficeColor As DevComponents.DotNetBar.Rendering.Office2007Renderer
        OfficeColor = DirectCast(DevComponents.DotNetBar.Rendering.GlobalManager.Renderer, DevComponents.DotNetBar.Rendering.Office2007Renderer)
        If OfficeColor Is Nothing Then Exit Sub

        Dim TableColor As DevComponents.DotNetBar.Rendering.Office2007ColorTable = OfficeColor.ColorTable

        editor.Command(9502, 3, 0)  'Gradient
        ' RGB packs the bytes as R + G*256 + B*65536, so pure red (255, 0, 0) becomes 255.
        editor.Command(9503, RGB(TableColor.RibbonControl.PanelTopBackground.Start.R, TableColor.RibbonControl.PanelTopBackground.Start.G, TableColor.RibbonControl.PanelTopBackground.Start.B), 0)  'Color
        editor.Command(9504, RGB(TableColor.RibbonControl.PanelTopBackground.End.R, TableColor.RibbonControl.PanelTopBackground.End.G, TableColor.RibbonControl.PanelTopBackground.End.B), 0)  'Color
        Refresh()
    End Sub
#End Region

#Region " Filter Settings and Save/Open Pipeline "

    Private Sub pipeline_All_FilterChanged(ByVal FilterDescription As String) Handles pipeline_All.FilterChanged
        ' The list control supplies the filter text, which is shown unchanged in the status bar.
        lbl_Bottom_Filter.Text = FilterDescription
    End Sub

#End Region


    Private Sub rbtn_Insert_Text_PageNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Insert_Text_PageNumber.Click
        ' Inserts a page-number text field through the named command dispatcher.
        editor.wpaProcess("InsertTextFieldPAGE", "")
    End Sub

    Private Sub rbtn_Home_Format_Borders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Home_Format_Borders.Click
        editor.CurrMemo.ShowDialog(CType(16, WPDynamic.DialogID), "", "")
    End Sub

    Private Sub rbtn_File_Options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_File_Options.Click
        Dim frm_Options As New form_Options
        ' The Options dialog is modal. The editor mode is set again after it closes so that
        ' _SetupEditorGUIValue reflects the new options, and then the whole document is
        ' reformatted.
        frm_Options.ShowDialog()
        editor.SetEditorMode(CType(0, WPDynamic.EditorMode), CType(1, WPDynamic.EditorXMode), _
                      _SetupEditorGUIValue(), CType(1, WPDynamic.EditorGUI))
        editor.CurrMemo.ReformatAll(True, True)
    End Sub

    Private Sub txt_KeywordSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txt_KeywordSearch.MouseDown
        ' Any mouse press in the search box clears its text before typing.
        txt_KeywordSearch.TextBox.Text = ""
    End Sub

    Private Sub txt_KeywordSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_KeywordSearch.KeyPress
        If IsNothing(e) Then Exit Sub
        ' Any control character opens help at the keyword index with the box's text. This includes
        ' Enter and also Backspace.
        If Char.IsControl(e.KeyChar) Then
            g.ShowHelp(g.HelpFilePath & HelpManual, Me, HelpNavigator.KeywordIndex, txt_KeywordSearch.TextBox.Text)
        End If
    End Sub

    ''' <summary>
    ''' Document view enables record navigation and the options, shows the first document through
    ''' _Show_First_Document, and names the view in the caption.
    ''' </summary>
    Private Sub rbtn_Mailing_Merge_Document_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Mailing_Merge_Document.Click
        RibbonBar_Mailing_Records.Enabled = True
        RibbonBar_Mailing_Options.Enabled = True
        chk_Mailing_Options_Records.Enabled = True
        _Show_First_Document()
        m_Current_View = "Document"
    End Sub
    ''' <summary>
    ''' Builds a single document that holds one merged copy per list row. Record navigation is
    ''' disabled because there is only one combined document, and record view is forced on so the
    ''' fields show data.
    ''' </summary>
    Private Sub rbtn_Mailing_Merge_Merged_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Mailing_Merge_Merged.Click
        '******************************************************************************************************************
        ' Inputs: Merged document
        ' Returns: None
        ' Assumptions: None
        ' Effects: A merged document is displayed (used to send to a printer) Records are merged into one document for
        ' printing and faxing.
        '******************************************************************************************************************

        _Show_First_Document()
        RibbonBar_Mailing_Records.Enabled = False
        RibbonBar_Mailing_Options.Enabled = True
        chk_Mailing_Options_Records.Checked = True
        editor.SpecialTextAttr(CType(11, WPDynamic.SpecialTextSel))

        ' Any label definition is switched off before the records are appended.
        If editor.CurrMemo.LabelDef IsNot Nothing Then editor.CurrMemo.LabelDef.Active = False

        ' Deleting the "Merged" buffer before recreating it keeps earlier merges from
        ' accumulating.
        editor.CurrMemo.RTFDataDelete("Merged")
        editor.CurrMemo.RTFDataAdd("Merged", "Merged")

        Dim Record As Integer
        Dim Key As String
        ' Page break code is 1 when the page-break option is checked and 0 otherwise. It is passed
        ' to each append call.
        Dim PageBreakCode As Integer = IIf(chk_Mailing_Options_PageBreak.Checked, 1, 0)

        For Record = 0 To pipeline_All.ListViewEx1.Items.Count - 1
            ' Rows are taken in the list's current order, so only the rows shown are merged. Each
            ' row's Tag is the key into Current_Pipeline.Opportunities.
            Key = pipeline_All.ListViewEx1.Items(Record).Tag
            m_Current_Opp = Current_Pipeline.Opportunities.Item(Key)
            If Not m_Current_Opp Is Nothing Then
                ' MergeText fills the fields from this record through editor_OnFieldGetText, and
                ' the result is appended to the "Merged" buffer. Keys that yield Nothing are
                ' skipped.
                editor.Memo.MergeText("")
                editor.CurrMemo.RTFDataAppendTo("Merged", PageBreakCode)
            End If
        Next

        ' The assembled buffer becomes the displayed text. After the loop, m_Current_Opp still
        ' holds the record of the last row looked up.
        editor.CurrMemo.RTFDataSelect("Merged")
        editor.CurrMemo.SpecialTextAttr(CType(2, WPDynamic.SpecialTextSel)).Hidden = True
        editor.CurrMemo.ReformatAll(True, True)
        m_Current_View = "Merged"
    End Sub

End Class
End Namespace
