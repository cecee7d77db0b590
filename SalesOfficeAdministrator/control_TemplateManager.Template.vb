' Keeps the template editor's contact and deal templates in step with template files, XML strings
' and the controls on screen. The loading paths (the TemplateDefinition setter, LoadTemplate and
' _Get_InstalledTemplate) read XML into a dataset_Template_10, clear both templates and fill them
' with FromDataSet. LoadTemplate and the TemplateDefinition setter then call Display to push the
' values into the field controls and tab captions. The saving paths (the TemplateDefinition getter
' and Save) first call UpdateTemplateProperties to copy the name, version and tab labels back from
' the controls, then add both templates to a fresh dataset and serialize it. m_CurrentTemplatePath
' is the shared state between them: when it is empty, Save asks the user for a file.
Imports System.IO
Imports DevComponents.DotNetBar
Imports MinoNix
Imports MinoNix.common
Partial Public Class control_TemplateManager
    Inherits System.Windows.Forms.UserControl

    '***********************************************
    '           P a r t ' s    P u b l i c   V a r i a b l e s 
    '***********************************************
    Public Property TemplateName() As String
        Get
            ' Reads the text box directly, so it always matches what UpdateTemplateProperties
            ' copies into both templates as the template name.
            Return Me.txt_TemplateName.Text
        End Get
        Set(ByVal value As String)
            Me.txt_TemplateName.Text = value
        End Set
    End Property
    '###################################################################################
    Public Property TemplateVersion() As String
        Get
            Return Me.txt_TemplateVersion.Text
        End Get
        Set(ByVal value As String)
            Me.txt_TemplateVersion.Text = value
        End Set
    End Property
    '###################################################################################
    Public Property TemplateDefinition() As String
        Get
            ' Reading this property changes shared state: UpdateTemplateProperties clears and
            ' rewrites the template properties of both templates from the controls before anything
            ' is serialized.
            Dim ReturnString As String = ""
            UpdateTemplateProperties(True, True, True)
            Dim TheData As New dataset_Template_10()
            ' Deal first, then contact, in the same order and with the same flag as Save, so this
            ' string holds what Save would write to disk.
            g.Deal_Template.Add2TemplateDataSet(TheData, True)
            g.Contact_Template.Add2TemplateDataSet(TheData, True)
            Try
                Dim xmlWriter As New System.IO.StringWriter()
                TheData.WriteXml(xmlWriter)
                ReturnString = xmlWriter.ToString()
            Catch ex As Exception
                MessageBoxEx.Show("Error creating the template definition " + ex.Message, "T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' On a write error the user sees the message and the caller gets an empty string
                ' instead of partial XML.
                Return ""
            End Try
            Return ReturnString
        End Get
        Set(ByVal value As String)
            ' Parsing happens before anything is cleared, so invalid XML only shows the message
            ' and Exit Property leaves both templates, the path and the display untouched.
            Dim TheData As New dataset_Template_10()
            Try
                Dim xmlReader As New System.IO.StringReader(value)
                TheData.ReadXml(xmlReader)
            Catch ex As Exception
                MessageBoxEx.Show("Template error: " + ex.Message, "T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Property
            End Try
            ' The content came from a string rather than a file, so the path is emptied and a
            ' later Save will prompt for a file name.
            m_CurrentTemplatePath = ""
            ' Each template is cleared right before FromDataSet so nothing from the previous
            ' template survives; contact and deal take mirrored flag pairs from the same dataset.
            g.Contact_Template.ClearProperties()
            g.Contact_Template.FromDataSet(TheData, False, True)
            g.Deal_Template.ClearProperties()
            g.Deal_Template.FromDataSet(TheData, True, False)
            ' Display refills the controls, then the first contact tab and the contact-name field
            ' are selected so the panel and field ribbons describe the new template; IsDirty is
            ' set last so any change flagged while the controls refill is discarded.
            Me.Display()
            Me.SuperTabControl1.SelectedTab = tab_Contact_1
            ' MultiField_Selected also raises Selected with that field's properties, so listeners
            ' learn about the new template's first field.
            MultiField_Selected(MultiField_ContactName)
            _display_SelectedPanel_Information()
            Me.IsDirty = False
        End Set
    End Property
    '###################################################################################
    Public Sub LoadTemplate(ByVal TheTemplatePath As String)
        ' Both templates are cleared before the path is checked, so an empty or missing path
        ' leaves them empty without redisplaying the controls.
        g.Contact_Template.ClearProperties()
        g.Deal_Template.ClearProperties()
        m_CurrentTemplatePath = TheTemplatePath
        ' An empty path stays stored as empty, so the next Save opens the file dialog.
        If TheTemplatePath.Length = 0 Then Exit Sub
        ' A path to a file that does not exist is not kept, so Save prompts instead of writing to
        ' it silently.
        If File.Exists(TheTemplatePath) = False Then
            m_CurrentTemplatePath = ""
            Exit Sub
        End If
        Dim TheData As New dataset_Template_10
        Try
            TheData.ReadXml(TheTemplatePath)
        Catch ex As Exception
            ' A read error is shown and the path is cleared, as for a missing file, so Save will ask
            ' again. Both templates stay cleared and are not redisplayed.
            MessageBoxEx.Show("Error opening template: " & ex.Message, "O p e n  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            m_CurrentTemplatePath = ""
            Exit Sub
        End Try
        ' From here the steps mirror the TemplateDefinition setter: refill both templates,
        ' redisplay, select the first contact field and clear IsDirty.
        g.Contact_Template.ClearProperties()
        g.Contact_Template.FromDataSet(TheData, False, True)
        g.Deal_Template.ClearProperties()
        g.Deal_Template.FromDataSet(TheData, True, False)
        Me.Display()
        Me.SuperTabControl1.SelectedTab = tab_Contact_1
        MultiField_Selected(MultiField_ContactName)
        _display_SelectedPanel_Information()
        Me.IsDirty = False
    End Sub
    '###################################################################################
    Public Sub Save()
        'Save current template on disk
        If m_CurrentTemplatePath.Length = 0 Then
            ' The dialog appears only when there is no current path; its suggested name comes from
            ' the template name box.
            Dim saveDlg As New SaveFileDialog()
            saveDlg.Filter = "Sales Office Template (*.template)|*.template"
            saveDlg.FileName = Me.txt_TemplateName.TextBox.Text
            ' Cancel leaves the path empty and writes nothing.
            If saveDlg.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            ' The chosen path is kept, so later saves go to the same file without asking.
            m_CurrentTemplatePath = saveDlg.FileName
        End If
        ' The name, version and tab labels typed in the editor are copied into both templates
        ' before they are serialized.
        UpdateTemplateProperties(True, True, True)
        Dim TheData As New dataset_Template_10()
        g.Deal_Template.Add2TemplateDataSet(TheData, True)
        g.Contact_Template.Add2TemplateDataSet(TheData, True)
        Try
            ' WriteXml replaces the file's contents, and IsDirty is cleared only after it
            ' succeeds; on an error the path stays set, so the next Save retries the same file
            ' without prompting.
            TheData.WriteXml(m_CurrentTemplatePath)
            Me.IsDirty = False
            MessageBoxEx.Show("Saved as " + m_CurrentTemplatePath, "S a v e  A s...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBoxEx.Show("Error saving " + ex.Message, "S a v e  A s...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    '###################################################################################
    Public Sub UpdateTemplateProperties(ByVal ClearAllfirst As Boolean, ByVal UpdateContactProperties As Boolean, ByVal UpdatedDealProperties As Boolean)
        'before saving back to the template.template file or a selected file we need to set the Template property Name and Version in the contact and deal template
        '--- first clear both
        If ClearAllfirst Then
            ' This clears every template property of both templates, not just the ones rewritten
            ' below; called with ClearAllfirst True and one update flag False, that template is
            ' left with no template properties. Both calls in this file pass True for all three.
            g.Contact_Template.TemplateProperties.Clear()
            g.Deal_Template.TemplateProperties.Clear()
        End If

        'Set the new property value
        If UpdateContactProperties Then
            ' Both templates get the same name and version, but Display reads them back only from
            ' the contact template.
            g.Contact_Template.TemplateProperty(cls_Template.TemplateIndexes.TemplateName) = Me.txt_TemplateName.Text
            g.Contact_Template.TemplateProperty(cls_Template.TemplateIndexes.TemplateVersion) = Me.txt_TemplateVersion.Text
            g.Contact_Template.TemplateProperty(cls_Template.TemplateIndexes.TabContactLabel1) = Me.tab_Contact_1.Text
            g.Contact_Template.TemplateProperty(cls_Template.TemplateIndexes.TabContactLabel2) = Me.tab_Contact_2.Text
            g.Contact_Template.TemplateProperty(cls_Template.TemplateIndexes.TabContactLabel3) = Me.tab_Contact_3.Text
            ' The fourth label is fixed here rather than read from a tab, and Display likewise
            ' sets the keyword tab caption to fixed text.
            g.Contact_Template.TemplateProperty(cls_Template.TemplateIndexes.TabContactLabel4) = "Keywords"
        End If
        If UpdatedDealProperties Then
            g.Deal_Template.TemplateProperty(cls_Template.TemplateIndexes.TemplateName) = Me.txt_TemplateName.Text
            g.Deal_Template.TemplateProperty(cls_Template.TemplateIndexes.TemplateVersion) = Me.txt_TemplateVersion.Text
            g.Deal_Template.TemplateProperty(cls_Template.TemplateIndexes.TabDealLabel1) = Me.tab_Deal_1.Text
            g.Deal_Template.TemplateProperty(cls_Template.TemplateIndexes.TabDealLabel2) = Me.tab_Deal_2.Text
            g.Deal_Template.TemplateProperty(cls_Template.TemplateIndexes.TabDealLabel3) = Me.tab_Deal_3.Text
            g.Deal_Template.TemplateProperty(cls_Template.TemplateIndexes.TabDealLabel4) = "Keywords"
        End If
    End Sub

    '###################################################################################
    Public Function _Get_InstalledTemplate(ByVal LoadEmbeddedOnErrorOrNotFound As Boolean) As Boolean
        'read the template from the computer installed so that it can be manipulated
        Dim Returnbool As Boolean = True
        ' ErrorMessage is cleared so that it stays empty when the function returns True and holds
        ' the file name and reason when it returns False.
        Me.ErrorMessage = ""
        ' The installed file name comes from the contact template only and serves for both
        ' templates.
        Dim TemplateFile As String = g.Contact_Template.InstalledTemplateFilename()
        If File.Exists(TemplateFile) Then
            Dim TheTemplate As New dataset_Template_10
            Try
                TheTemplate.ReadXml(TemplateFile)
                ' A file that reads without error but has no rows in F counts as a failure, and
                ' both templates keep their previous contents unless the fallback below runs.
                If TheTemplate.F.Rows.Count = 0 Then
                    Me.ErrorMessage = "Error reading " + TemplateFile + vbCrLf + "Error message: " + "No data was read"
                    Returnbool = False
                Else
                    '------- Now we have 2 template classes one for deals and one for contacts. each all it's own properties and field properties.
                    '-------- Load the template properties and the contact field properties into the contact class
                    g.Contact_Template.ClearProperties()
                    ' As in LoadTemplate, both templates are filled from the one dataset with
                    ' mirrored flag pairs.
                    g.Contact_Template.FromDataSet(TheTemplate, False, True)
                    '-------- Load the template properties and deal field properties into the deal class
                    g.Deal_Template.ClearProperties()
                    g.Deal_Template.FromDataSet(TheTemplate, True, False)
                End If
            Catch ex As Exception
                Me.ErrorMessage = "Error reading " + TemplateFile + vbCrLf + "Error message: " + ex.Message
                Returnbool = False
            End Try
            ' With the fallback flag set, any failure rebuilds both templates from the built-in
            ' contact and deal field sets and empties the path so Save prompts. Without it, the
            ' templates keep whatever state they had when the error occurred.
            If Returnbool = False And LoadEmbeddedOnErrorOrNotFound Then
                g.Contact_Template.ClearProperties()
                g.Contact_Template.SetContactFieldProperties()
                g.Deal_Template.ClearProperties()
                g.Deal_Template.SetDealFieldProperties()
                m_CurrentTemplatePath = ""
            End If
        Else
            ' A missing file gets the same fallback, but Returnbool stays True and ErrorMessage
            ' stays empty, so the return value alone does not show that the built-in sets were
            ' used.
            If LoadEmbeddedOnErrorOrNotFound Then
                g.Contact_Template.ClearProperties()
                g.Contact_Template.SetContactFieldProperties()
                g.Deal_Template.ClearProperties()
                g.Deal_Template.SetDealFieldProperties()
                m_CurrentTemplatePath = ""
            
            End If
        End If
        ' IsDirty is cleared on every path, failure included. This method does not call Display,
        ' so the controls show the new values only after Display runs.
        IsDirty = False
        Return Returnbool
    End Function
    '###################################################################################
    Private Sub _update_DialKnob(ByVal NewDialProperties As cls_FieldProperty)
        ' GetNextControl(…, True) walks the descendants of this control in tab order, nested
        ' containers included. The search stops at the first dial whose Index and IsDeal both
        ' match, because a contact field and a deal field can share an index.
        Dim ctlControl As Control = Me.GetNextControl(Me, True)
        Do While ctlControl IsNot Nothing
            If TypeOf ctlControl Is control_Dial Then
                Dim TheDial As control_Dial = DirectCast(ctlControl, control_Dial)
                If TheDial.Index = NewDialProperties.Index And TheDial.IsDeal = NewDialProperties.IsDeal Then
                    TheDial.FieldProperties = NewDialProperties
                    Exit Sub
                End If
            End If
            ctlControl = Me.GetNextControl(ctlControl, True)
        Loop
    End Sub
    '###################################################################################
    Private Sub _update_Multifield(ByVal TheNewProperties As cls_FieldProperty)
        ' Same walk as _update_DialKnob, matching multiField controls by both Index and IsDeal and
        ' stopping at the first match.
        Dim ctlControl As Control = Me.GetNextControl(Me, True)
        Do While ctlControl IsNot Nothing
            If TypeOf ctlControl Is multiField Then
                Dim TheMultifield As multiField = DirectCast(ctlControl, multiField)
                If TheMultifield.Index = TheNewProperties.Index And TheMultifield.IsDeal = TheNewProperties.IsDeal Then
                    TheMultifield.FieldProperties = TheNewProperties
                    Exit Sub
                End If
            End If
            ctlControl = Me.GetNextControl(ctlControl, True)
        Loop
    End Sub
    ''' <summary>
    ''' Joins every item, checked or not, with "^", then drops the trailing caret: items A and B
    ''' build "A^B^" and return "A^B". An empty list returns "".
    ''' </summary>
    Private Function _get_CheckedListBoxAsDelimitedString(ByVal TheListBox As System.Windows.Forms.CheckedListBox) As String
        Dim ItemList As String = ""
        For ndx As Integer = 0 To TheListBox.Items.Count - 1
            ItemList = ItemList & TheListBox.Items.Item(ndx) & "^"
        Next
        If ItemList.Length > 0 Then ItemList = ItemList.Substring(0, ItemList.Length - 1) 'get rid of the last caret symbol
        Return ItemList
    End Function
    '###############################################################################################
    Private Sub _set_CheckedListBox_Items(ByVal TheTemplate As cls_Template, ByVal KewordIndex As Integer, ByRef TheListbox As System.Windows.Forms.CheckedListBox)
        ' Looks up the keyword list for KewordIndex in the given template. An empty list hides and
        ' disables the box; otherwise the items are split on "^", trimmed and added unchecked,
        ' with blanks skipped, so " red ^^blue" gives "red" and "blue". Any exception is
        ' swallowed, leaving the box in whatever state it reached.
        Try
            Dim DelimitedKeyWords As String = TheTemplate.DelimitedList(KewordIndex)
            Dim KeywordArray() As String
            'Now update the panel keywords listbox with this items keywoers
            Select Case DelimitedKeyWords
                Case ""
                    TheListbox.Items.Clear()
                    TheListbox.Enabled = False
                    TheListbox.Visible = False
                Case Else
                    TheListbox.Visible = True
                    TheListbox.Enabled = True
                    TheListbox.Items.Clear()
                    KeywordArray = Split(DelimitedKeyWords, "^")
                    If KeywordArray.GetLength(0) > 0 Then
                        For nKeyword As Integer = 0 To KeywordArray.GetLength(0) - 1
                            DelimitedKeyWords = Trim(KeywordArray(nKeyword))
                            If DelimitedKeyWords.Length > 0 Then
                                'NOW     ADD THE ITEM
                                TheListbox.Items.Add(DelimitedKeyWords, False)
                            End If
                        Next
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub
    '###############################################################################################
    Private Sub _set_CheckedListBox_Items(ByVal DelimitedList As String, ByRef TheListbox As System.Windows.Forms.CheckedListBox)
        ' Same rules as the template overload, but the delimited string is passed in directly. The
        ' parameter is reused for each trimmed item; it is ByVal, so the caller's string is
        ' unchanged.
        Try
            Dim KeywordArray() As String
            'Now update the panel keywords listbox with this items keywoers
            Select Case DelimitedList
                Case ""
                    TheListbox.Items.Clear()
                    TheListbox.Enabled = False
                    TheListbox.Visible = False
                Case Else
                    TheListbox.Visible = True
                    TheListbox.Enabled = True
                    TheListbox.Items.Clear()
                    KeywordArray = Split(DelimitedList, "^")
                    If KeywordArray.GetLength(0) > 0 Then
                        For nKeyword As Integer = 0 To KeywordArray.GetLength(0) - 1
                            DelimitedList = Trim(KeywordArray(nKeyword))
                            If DelimitedList.Length > 0 Then
                                'NOW     ADD THE ITEM
                                TheListbox.Items.Add(DelimitedList, False)
                            End If
                        Next
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub
    '#####################################################################################################
    Private Sub _display_SelectedPanel_Information()
        ' The panel name box is shown by default and hidden below for the rating and keyword tabs,
        ' and lbl_TabLabel follows its visibility at the end.
        Me.txt_PanelName.Visible = True
        ' Tab captions write a literal ampersand as "&&", so "Sales && Leads" is edited here as
        ' "Sales & Leads".
        Me.txt_PanelName.TextBox.Text = Replace(Me.SuperTabControl1.SelectedTab.Text, "&&", "&")
        Try
            ' Tabs are matched by Name. Contact tabs use status image 6 and deal tabs image 5. A
            ' tab that matches no case keeps the previous button text, and any exception is
            ' swallowed so the layout refresh below still runs.
            Select Case Me.SuperTabControl1.SelectedTab.Name
                Case Me.tab_Contact_1.Name
                    rbtn_TabInformation.Text = "Contact Tab 1"
                    rbtn_TabInformation.DisabledImage = ImageListStatus.Images(6)
                Case Me.tab_Contact_2.Name
                    rbtn_TabInformation.Text = "Contact Tab 2"
                    rbtn_TabInformation.DisabledImage = ImageListStatus.Images(6)
                Case Me.tab_Contact_3.Name
                    rbtn_TabInformation.Text = "Contact Tab 3"
                    rbtn_TabInformation.DisabledImage = ImageListStatus.Images(6)
                Case Me.tab_Contact_Rating_Progress.Name
                    rbtn_TabInformation.Text = "Rating && Progress"
                    rbtn_TabInformation.DisabledImage = ImageListStatus.Images(6)
                    Me.txt_PanelName.Visible = False
                Case Me.tab_Contact_KeyWords_Journal.Name
                    rbtn_TabInformation.Text = "Keyword  && Journals"
                    Me.rbtn_TabInformation.DisabledImage = Me.ImageListStatus.Images(6)
                    Me.txt_PanelName.Visible = False


                Case Me.tab_Deal_1.Name
                    rbtn_TabInformation.Text = "Deal Tab 1"
                    rbtn_TabInformation.DisabledImage = ImageListStatus.Images(5)
                Case Me.tab_Deal_2.Name
                    rbtn_TabInformation.Text = "Deal Tab 2"
                    rbtn_TabInformation.DisabledImage = ImageListStatus.Images(5)
                Case Me.tab_Deal_3.Name
                    rbtn_TabInformation.Text = "Deal Tab 3"
                    rbtn_TabInformation.DisabledImage = ImageListStatus.Images(5)
                Case Me.tab_Deal_Rating_Progress.Name
                    rbtn_TabInformation.Text = "Rating, Progress && Probability"
                    rbtn_TabInformation.DisabledImage = ImageListStatus.Images(5)
                    Me.txt_PanelName.Visible = False
                Case Me.tab_Deal_Keywords.Name
                    rbtn_TabInformation.Text = "Keywords && Journals"
                    Me.rbtn_TabInformation.DisabledImage = Me.ImageListStatus.Images(5)
                    Me.txt_PanelName.Visible = False

            End Select
        Catch ex As Exception

        End Try

        ' The caption label is shown only when the panel name box is.
        Me.lbl_TabLabel.Visible = Me.txt_PanelName.Visible
        Me.rbtn_TabInformation.Refresh()
        Me.RibbonBarTabProperties.RecalcLayout()
    End Sub

    '#####################################################################################################
    Private Sub _display_SelectedField_Information(ByVal TheField As Object)
        ' TheField is typed Object, so Index and IsDeal are resolved late-bound at run time, and
        ' an argument without them fails there. The properties are looked up by the index as a
        ' string in the deal or contact collection chosen by IsDeal; with no entry, a new
        ' cls_FieldProperty's defaults set the check boxes.
        Me.lbl_FieldIndex.Text = "Field: " + (TheField.Index).ToString
        Dim TheClsProperty As New cls_FieldProperty
        If TheField.isdeal Then
            If g.Deal_Template.FieldProperties.Contains(TheField.index.ToString) Then
                TheClsProperty = g.Deal_Template.FieldProperties.Item(TheField.index.ToString)
            End If
        Else
            If g.Contact_Template.FieldProperties.Contains(TheField.Index.ToString) Then
                TheClsProperty = g.Contact_Template.FieldProperties.Item(TheField.Index.ToString)
            End If
        End If

        ' The five check boxes show which attributes of the selected field are marked editable.
        Me.chk_Field_Name.Checked = TheClsProperty.EditName
        Me.chk_Field_Type.Checked = TheClsProperty.EditType
        Me.chk_Field_Validation.Checked = TheClsProperty.EditValidation
        Me.chk_Field_List.Checked = TheClsProperty.EditList
        Me.chk_Field_DefaultValue.Checked = TheClsProperty.EditDefault
        Me.RibbonBarMergeContainer_TemplateEditor.Refresh()
    End Sub
    '#####################################################################################################
    Private Sub _display_SelectedField_Information()

        ' The overload with no argument resets the field ribbon to "NoneSelected" and unchecks all
        ' five boxes.
        Me.lbl_FieldIndex.Text = "NoneSelected"

        Me.chk_Field_Name.Checked = False
        Me.chk_Field_Type.Checked = False
        Me.chk_Field_Validation.Checked = False
        Me.chk_Field_List.Checked = False
        Me.chk_Field_DefaultValue.Checked = False

    End Sub

    '#####################################################################################################
    Private Sub _set_Event_Handlers()
        ' Hooks Selected on every multiField with an Index above 0 and on every control_Dial. Each
        ' call adds the handlers again, so calling this twice would fire each handler twice per
        ' selection.
        Dim ctlControl As Control = Me.GetNextControl(Me, True)
        Do While ctlControl IsNot Nothing
            If TypeOf ctlControl Is multiField Then
                Dim controlMultifield As New multiField
                controlMultifield = DirectCast(ctlControl, multiField)
                If controlMultifield.Index > 0 Then
                    AddHandler controlMultifield.Selected, AddressOf MultiField_Selected
                End If
            ElseIf TypeOf ctlControl Is control_Dial Then
                Dim controlKnob As New control_Dial
                controlKnob = DirectCast(ctlControl, control_Dial)
                AddHandler controlKnob.Selected, AddressOf KnobFieldSelected

            End If
            ctlControl = Me.GetNextControl(ctlControl, True)
        Loop
    End Sub
    '#####################################################################################################
    Private Sub MultiField_Selected(ByVal Sender As multiField)
        ' The check boxes are updated before Selected is raised, so listeners and the ribbon show
        ' the same field.
        _display_SelectedField_Information(Sender)
        RaiseEvent Selected(Sender.FieldProperties)

    End Sub
    '#####################################################################################################
    Public Sub Display()


        ' Name and version are shown from the contact template only, although
        ' UpdateTemplateProperties writes them to both templates.
        Me.txt_TemplateName.Text = g.Contact_Template.TemplateProperty(cls_Template.TemplateIndexes.TemplateName)
        Me.txt_TemplateVersion.Text = g.Contact_Template.TemplateProperty(cls_Template.TemplateIndexes.TemplateVersion)
        'N  O  W      D I S P L A Y     E A C H    F I E L D 
        Dim ctlControl As Control = Me.GetNextControl(Me, True)
        ' Each multiField takes the properties stored under its Index, from the deal or contact
        ' collection according to IsDeal. A control with no stored entry keeps its current
        ' properties.
        Do While ctlControl IsNot Nothing
            'Up date it's properties from the g.contact_template or deal_template object
            If TypeOf ctlControl Is multiField Then
                Dim controlMultifield As multiField = DirectCast(ctlControl, multiField)
                Dim x = controlMultifield.Index
                If controlMultifield.IsDeal Then
                    If g.Deal_Template.FieldProperties.Contains(controlMultifield.Index.ToString) Then
                        controlMultifield.FieldProperties = g.Deal_Template.FieldProperties.Item(controlMultifield.Index.ToString)
                    End If
                Else
                    If g.Contact_Template.FieldProperties.Contains(controlMultifield.Index.ToString) Then
                        controlMultifield.FieldProperties = g.Contact_Template.FieldProperties.Item(controlMultifield.Index.ToString)
                    End If
                End If
            End If
            ctlControl = Me.GetNextControl(ctlControl, True)
        Loop
        ' The sliders use the rating and progress enum values, converted to string keys in the
        ' same form the loop uses, and they read the collection without a Contains check.
        Control_Slider_Contact_Rating.FieldProperties = g.Contact_Template.FieldProperties.Item(CInt(cls_ItemList.cls_Field.Properties_Contact.Rating).ToString)
        Control_Slider_Contact_Progress.FieldProperties = g.Contact_Template.FieldProperties.Item(CInt(cls_ItemList.cls_Field.Properties_Contact.Progress).ToString)


        'Now     update    the    tabs    and    other    controls
        tab_Contact_1.Text = g.Contact_Template.TemplateProperty(cls_Template.TemplateIndexes.TabContactLabel1)
        ' Tab captions come from the contact template's label slots, while the keyword tab gets
        ' fixed text in which "&&" shows as a single ampersand.
        tab_Contact_2.Text = g.Contact_Template.TemplateProperty(cls_Template.TemplateIndexes.TabContactLabel2)
        tab_Contact_3.Text = g.Contact_Template.TemplateProperty(cls_Template.TemplateIndexes.TabContactLabel3)
        tab_Contact_KeyWords_Journal.Text = "Keywords && Journals"

        '=========================================    D E A L S
        Control_Slider_Deal_Rating.FieldProperties = g.Deal_Template.FieldProperties.Item(CInt(cls_ItemList.cls_Field.Properties_Deal.Rating).ToString)
        ' The deal sliders cover progress and probability as well as rating, all read from the
        ' deal template by enum key.
        Control_Slider_Deal_Progress.FieldProperties = g.Deal_Template.FieldProperties.Item(CInt(cls_ItemList.cls_Field.Properties_Deal.Progress).ToString)
        Control_Slider_Deal_Probability.FieldProperties = g.Deal_Template.FieldProperties.Item(CInt(cls_ItemList.cls_Field.Properties_Deal.Probability).ToString)

        ' The deal tab captions come from the deal template's label slots, and the keyword tab
        ' gets the same fixed caption as on the contact side.
        tab_Deal_1.Text = g.Deal_Template.TemplateProperty(cls_Template.TemplateIndexes.TabDealLabel1)
        tab_Deal_2.Text = g.Deal_Template.TemplateProperty(cls_Template.TemplateIndexes.TabDealLabel2)
        tab_Deal_3.Text = g.Deal_Template.TemplateProperty(cls_Template.TemplateIndexes.TabDealLabel3)
        tab_Deal_Keywords.Text = "Keywords && Journals"
    End Sub

End Class
