''' <summary>
''' Edits one template field's properties in a user control. Edit loads a field property object into
''' the name box, the type and validation combo boxes, the list summary, the default value, the
''' column checkbox, the weight slider and the deal/contact radio buttons. Type and validation
''' appear as display strings: private helpers fill each combo with the strings allowed for a field
''' type, then select the entry whose text matches an enum value. Picking a type rebuilds the
''' validation choices and sets which inputs are enabled. The change button maps the screen back
''' into a new field property and raises Changed, while the reset button reloads the field from a
''' default deal or contact template.
''' </summary>
Public Class control_TemplateFieldEditor

    ''' <summary>
    ''' Index of the field being edited, set by Edit and copied onto the object raised by Changed;
    ''' the reset button uses its string form as the key into the default template's field
    ''' collection.
    ''' </summary>
    Private m_TemplateFieldIndex As Integer
    ''' <summary>
    ''' Full caret-delimited list of choices, kept here because txt_List only shows a count; set by
    ''' Edit, replaced when the list editor dialog is not cancelled, and written back by the change
    ''' button.
    ''' </summary>
    Private m_DelimitedList As String
    Private m_Weight As Integer
    ''' <summary>
    ''' Backs both IsDeal and IsContact, which are negations of each other, so setting one flips the
    ''' other; Edit and the change button use the radio buttons instead of this value.
    ''' </summary>
    Private m_IsDeal As Boolean = False
    ''' <summary>
    ''' Raised with a newly built field property by the change button and with the default
    ''' template's field by the reset button, so handlers receive a different object from the one
    ''' passed to Edit.
    ''' </summary>
    Public Event Changed(ByVal NewFieldProperty As MinoNix.cls_FieldProperty)
    Public Property IsDeal() As Boolean
        Get
            Return m_IsDeal
        End Get
        Set(ByVal Value As Boolean)
            m_IsDeal = Value
        End Set
    End Property
    ''' <summary>
    ''' Same flag seen inverted: assigning True here stores False in m_IsDeal.
    ''' </summary>
    Public Property IsContact()
        Get
            Return Not m_IsDeal
        End Get
        Set(ByVal Value)
            m_IsDeal = Not Value
        End Set
    End Property

    ''' <summary>
    ''' Maps a field type to its validation choices by passing fourteen flags to
    ''' _set_cbo_ValidationList in its parameter order: Currency, Date, Email, Formula, PhoneInt,
    ''' Phone, LinkFile, LinkWeb, Logical, YesNo, Numeric, Percentage, PhoneNumber, Text. Types with
    ''' no case here, such as Blank, Checklist, TextArea, Ratings and Percents, leave the list
    ''' empty.
    ''' </summary>
    Private Sub _set_cbo_ValidationListByType(ByVal FieldType As MinoNix.cls_FieldProperty.TypeOfField)
        ' Clearing here matters for types without a case, which never call _set_cbo_ValidationList
        ' and would otherwise keep the previous type's entries.
        Me.cbo_Validation.Items.Clear()
        Me.cbo_Validation.Text = ""

        Select Case FieldType
            Case MinoNix.cls_FieldProperty.TypeOfField.Checkbox
                ' Checkbox fields offer Logical and Yes/No.
                _set_cbo_ValidationList(False, False, False, False, False, False, False, False, True, True, False, False, False, False)
            Case MinoNix.cls_FieldProperty.TypeOfField.Favorites
                ' Favorites and List get the same set: Currency, Email, Phone- International,
                ' Numeric, Percentage, Phone and Text.
                _set_cbo_ValidationList(True, False, True, False, True, True, False, False, False, False, True, True, True, True)
            Case MinoNix.cls_FieldProperty.TypeOfField.Name
                _set_cbo_ValidationList(False, False, False, False, False, False, False, False, False, False, False, False, False, True)
            Case MinoNix.cls_FieldProperty.TypeOfField.Calendar
                ' Calendar fields offer Date alone.
                _set_cbo_ValidationList(False, True, False, False, False, False, False, False, False, False, False, False, False, False)
            Case MinoNix.cls_FieldProperty.TypeOfField.List
                _set_cbo_ValidationList(True, False, True, False, True, True, False, False, False, False, True, True, True, True)
            Case MinoNix.cls_FieldProperty.TypeOfField.Spacer
                ' Spacer, shown to the user as "Text", gets the Favorites/List set plus Date.
                _set_cbo_ValidationList(True, True, True, False, True, True, False, False, False, False, True, True, True, True)
            Case MinoNix.cls_FieldProperty.TypeOfField.Integer
                ' Integer and Decimal both offer Numeric alone.
                _set_cbo_ValidationList(False, False, False, False, False, False, False, False, False, False, True, False, False, False)

            Case MinoNix.cls_FieldProperty.TypeOfField.Decimal
                _set_cbo_ValidationList(False, False, False, False, False, False, False, False, False, False, True, False, False, False)
        End Select

    End Sub
    ''' <summary>
    ''' Rebuilds the validation combo from flags, appending entries in the fixed order of the If
    ''' blocks. These strings must match the ones in _set_cbo_Validation and rbtn_Change_Click
    ''' exactly, because both locate entries by text.
    ''' </summary>
    Private Sub _set_cbo_ValidationList(ByVal CurrencyOK As Boolean, _
                                        ByVal DateOK As Boolean, _
                                        ByVal EmailOK As Boolean, _
                                        ByVal FormulaOK As Boolean, _
                                        ByVal PhoneIntOK As Boolean, _
                                        ByVal PhoneOK As Boolean, _
                                        ByVal LinkFileOK As Boolean, _
                                        ByVal LinkWebOK As Boolean, _
                                        ByVal LogicalOK As Boolean, _
                                        ByVal YesNoOk As Boolean, _
                                        ByVal NumericOK As Boolean, _
                                        ByVal PercentageOK As Boolean, _
                                        ByVal PhoneNumberOK As Boolean, _
                                        ByVal TextOK As Boolean _
                                        )

        ' Text is blanked as well as the items, so typed or previously shown text does not outlive
        ' the list it came from.
        Me.cbo_Validation.Items.Clear()
        Me.cbo_Validation.Text = ""
        If CurrencyOK = True Then
            Me.cbo_Validation.Items.Add("Currency")
        End If
        If DateOK = True Then
            Me.cbo_Validation.Items.Add("Date")
        End If
        If EmailOK = True Then
            Me.cbo_Validation.Items.Add("Email")
        End If
        If FormulaOK = True Then
            Me.cbo_Validation.Items.Add("Calculation")
        End If

        If PhoneIntOK = True Then
            Me.cbo_Validation.Items.Add("Phone- International")
        End If

        If LinkFileOK = True Then
            Me.cbo_Validation.Items.Add("Link - File")
        End If

        If LinkWebOK = True Then
            Me.cbo_Validation.Items.Add("Link - URL/Website")
        End If

        If LogicalOK = True Then
            Me.cbo_Validation.Items.Add("Logical")
        End If

        If YesNoOk = True Then
            Me.cbo_Validation.Items.Add("Yes/No")
        End If

        If NumericOK = True Then
            Me.cbo_Validation.Items.Add("Numeric")
        End If

        If PercentageOK = True Then
            Me.cbo_Validation.Items.Add("Percentage")
        End If
        If PhoneNumberOK = True Then
            Me.cbo_Validation.Items.Add("Phone")
        End If

        If TextOK = True Then
            Me.cbo_Validation.Items.Add("Text")
        End If

    End Sub
    ''' <summary>
    ''' Selects the entry for a validation method by matching display text against the current
    ''' items, so the list must already be filled for the field's type. Example: Email maps to
    ''' "Email"; if the type is Checkbox the list holds only Logical and Yes/No, nothing matches,
    ''' and the selection stays at -1.
    ''' </summary>
    Private Sub _set_cbo_Validation(ByVal FieldValidation As MinoNix.cls_FieldProperty.ValidationMethod)
        Me.cbo_Validation.Text = ""
        ' Cleared before the search so a failed match leaves nothing selected rather than the
        ' previous choice.
        Me.cbo_Validation.SelectedIndex = -1
        Dim SelectedItemValue As String = ""

        Select Case FieldValidation
            Case MinoNix.cls_FieldProperty.ValidationMethod.Currency
                SelectedItemValue = "Currency"
            Case MinoNix.cls_FieldProperty.ValidationMethod.DateField
                SelectedItemValue = "Date"
            Case MinoNix.cls_FieldProperty.ValidationMethod.Email
                SelectedItemValue = "Email"
            Case MinoNix.cls_FieldProperty.ValidationMethod.Formula
                SelectedItemValue = "Calculation"
            Case MinoNix.cls_FieldProperty.ValidationMethod.LinkFile
                SelectedItemValue = "Link - File"
            Case MinoNix.cls_FieldProperty.ValidationMethod.LinkWebsite
                SelectedItemValue = "Link - URL/Website"
            Case MinoNix.cls_FieldProperty.ValidationMethod.Logical
                SelectedItemValue = "Logical"
            Case MinoNix.cls_FieldProperty.ValidationMethod.Logical_Y_N
                SelectedItemValue = "Yes/No"
            Case MinoNix.cls_FieldProperty.ValidationMethod.Numeric
                SelectedItemValue = "Numeric"
            Case MinoNix.cls_FieldProperty.ValidationMethod.Percentage
                SelectedItemValue = "Percentage"
            Case MinoNix.cls_FieldProperty.ValidationMethod.PhoneNumber
                SelectedItemValue = "Phone"
            Case MinoNix.cls_FieldProperty.ValidationMethod.Text
                SelectedItemValue = "Text"
        End Select

        ' Methods without a case, such as None passed by Reset, give an empty string and leave
        ' with nothing selected.
        If SelectedItemValue.Length = 0 Then
            Exit Sub
        End If

        If Me.cbo_Validation.Items.Count = 0 Then
            Exit Sub
        End If

        For x As Integer = 0 To Me.cbo_Validation.Items.Count - 1
            ' Items are added as strings, so this compares the entry's text with the display
            ' string.
            If Me.cbo_Validation.Items(x) = SelectedItemValue Then
                Me.cbo_Validation.SelectedIndex = x
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the type combo from flags. Entries follow the order of the If blocks, not the
    ''' parameter order: CheckListOK is the eleventh parameter, but Checklist is added fourth, after
    ''' Checkbox.
    ''' </summary>
    Private Sub _set_cboTypeList(ByVal BlankOK As Boolean, ByVal TextOK As Boolean, ByVal CheckOK As Boolean, ByVal ChoicesOK As Boolean, ByVal FavoritesOK As Boolean, ByVal DateOK As Boolean, ByVal NameOK As Boolean, ByVal RatingOK As Boolean, ByVal PercentOK As Boolean, ByVal TextAreaOK As Boolean, ByVal CheckListOK As Boolean, ByVal IntegerOK As Boolean, ByVal DecimalOk As Boolean)

        Me.cbo_Type.Items.Clear()
        Me.cbo_Type.Text = ""
        ' Disabled first and re-enabled at the end only if at least one entry was added; Reset
        ' passes all False and so leaves the combo empty and disabled.
        Me.cbo_Type.Enabled = False

        If BlankOK = True Then
            Me.cbo_Type.Items.Add("Blank")
        End If

        If TextOK = True Then
            Me.cbo_Type.Items.Add("Text")
        End If

        If CheckOK = True Then
            Me.cbo_Type.Items.Add("Checkbox")
        End If

        If CheckListOK = True Then
            Me.cbo_Type.Items.Add("Checklist")
        End If

        If ChoicesOK = True Then
            Me.cbo_Type.Items.Add("List Of Choices")
        End If

        If FavoritesOK = True Then
            Me.cbo_Type.Items.Add("Favorites List")
        End If

        If DateOK = True Then
            Me.cbo_Type.Items.Add("Date")
        End If

        If NameOK = True Then
            Me.cbo_Type.Items.Add("Name")
        End If

        If RatingOK = True Then
            Me.cbo_Type.Items.Add("Rating")
        End If

        If PercentOK = True Then
            Me.cbo_Type.Items.Add("Percent")
        End If

        If TextAreaOK = True Then
            Me.cbo_Type.Items.Add("Text Area")
        End If

        If IntegerOK = True Then
            Me.cbo_Type.Items.Add("Integer")
        End If

        If TextAreaOK = True Then
            Me.cbo_Type.Items.Add("Decimal")
        End If

        If Me.cbo_Type.Items.Count > 0 Then
            Me.cbo_Type.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same text lookup as _set_cbo_Validation, for the type combo. Spacer is displayed as "Text"
    ''' and Calendar as "Date", and the change button maps those strings back to the same enum
    ''' values. Ratings and Percents find a match only when Edit added those entries.
    ''' </summary>
    Private Sub _set_cboType(ByVal FieldType As MinoNix.cls_FieldProperty.TypeOfField)
        Me.cbo_Type.Text = ""
        Me.cbo_Type.SelectedIndex = -1
        Dim SelectedItemValue As String = ""

        Select Case FieldType
            Case MinoNix.cls_FieldProperty.TypeOfField.Blank
                SelectedItemValue = "Blank"
            Case MinoNix.cls_FieldProperty.TypeOfField.Checkbox
                SelectedItemValue = "Checkbox"
            Case MinoNix.cls_FieldProperty.TypeOfField.Checklist
                SelectedItemValue = "Checklist"
            Case MinoNix.cls_FieldProperty.TypeOfField.Favorites
                SelectedItemValue = "Favorites List"
            Case MinoNix.cls_FieldProperty.TypeOfField.Name
                SelectedItemValue = "Name"
            Case MinoNix.cls_FieldProperty.TypeOfField.Calendar
                SelectedItemValue = "Date"
            Case MinoNix.cls_FieldProperty.TypeOfField.List
                SelectedItemValue = "List Of Choices"
            Case MinoNix.cls_FieldProperty.TypeOfField.Spacer
                SelectedItemValue = "Text"
            Case MinoNix.cls_FieldProperty.TypeOfField.Percents
                SelectedItemValue = "Percent"
            Case MinoNix.cls_FieldProperty.TypeOfField.Ratings
                SelectedItemValue = "Rating"
            Case MinoNix.cls_FieldProperty.TypeOfField.TextArea
                SelectedItemValue = "Text Area"
            Case MinoNix.cls_FieldProperty.TypeOfField.Integer
                SelectedItemValue = "Integer"
            Case MinoNix.cls_FieldProperty.TypeOfField.Decimal
                SelectedItemValue = "Decimal"

        End Select

        If SelectedItemValue.Length = 0 Then
            Exit Sub
        End If

        If Me.cbo_Type.Items.Count = 0 Then
            Exit Sub
        End If

        For x As Integer = 0 To Me.cbo_Type.Items.Count - 1
            If Me.cbo_Type.Items(x) = SelectedItemValue Then
                Me.cbo_Type.SelectedIndex = x
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Leaves both combos empty and the name, type, validation, list and default value inputs
    ''' disabled. The text in those boxes, the column checkbox, the slider, the radio buttons and
    ''' the stored index and list keep their previous values.
    ''' </summary>
    Public Sub Reset()
        Me._set_cboType(MinoNix.cls_FieldProperty.TypeOfField.Blank)

        Me._set_cboTypeList(False, False, False, False, False, False, False, False, False, False, False, False, False)
        Me._set_cbo_Validation(MinoNix.cls_FieldProperty.ValidationMethod.None)

        Me._set_cbo_ValidationList(False, False, False, False, False, False, False, False, False, False, False, False, False, False)

        Me.txt_Name.Enabled = False
        Me.cbo_Type.Enabled = False
        Me.cbo_Validation.Enabled = False
        Me.txt_List.Enabled = False
        Me.txt_DefaultValue.Enabled = False

    End Sub

    ''' <summary>
    ''' Loads a field into the controls. Each Edit* permission becomes the Enabled state of its
    ''' control, and the change button later reads those Enabled states back into the Edit* flags.
    ''' The argument's properties are only read here.
    ''' </summary>
    Public Sub Edit(ByRef TheFieldProperty As MinoNix.cls_FieldProperty)

        Me.m_TemplateFieldIndex = TheFieldProperty.Index
        Me.txt_Name.Text = TheFieldProperty.Label
        Me.txt_Name.Enabled = TheFieldProperty.EditName

        Dim RatingOK As Boolean = False
        Dim PercentOK As Boolean = False

        ' Rating and Percent entries are offered only when the field already has one of those
        ' types. Such a field can switch between the two, but other fields never see these
        ' entries.
        If TheFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.Percents Or _
            TheFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.Ratings Then

            RatingOK = True
            PercentOK = True

        End If

        ' Order matters: the type list must be filled before _set_cboType can find its entry.
        ' Selecting it raises cbo_Type_SelectedIndexChanged, which clears the validation list and
        ' the default value and disables the list box. The validation, list and default value
        ' steps therefore come after it.
        Me._set_cboTypeList(True, True, True, True, True, True, True, RatingOK, PercentOK, True, True, True, True)

        Me._set_cboType(TheFieldProperty.Type)
        ' Set after _set_cboTypeList, which enables the combo whenever it has entries, so the
        ' field's EditType permission wins.
        Me.cbo_Type.Enabled = TheFieldProperty.EditType

        Me._set_cbo_ValidationListByType(TheFieldProperty.Type)
        Me._set_cbo_Validation(TheFieldProperty.Validation)
        Me.cbo_Validation.Enabled = TheFieldProperty.EditValidation

        If TheFieldProperty.DelimitedList.Length > 0 Then
            Me.m_DelimitedList = TheFieldProperty.DelimitedList
            ' Count example: "A^B^C" splits into three parts and shows "(3 items)". A trailing
            ' caret, as in "A^B^", also yields three parts, the last one empty.
            Dim SplitString() As String = Split(TheFieldProperty.DelimitedList, "^")
            Me.txt_List.Text = "(" & SplitString.Count.ToString() & " items)"

        Else
            ' Cleared so the previous field's list is not carried into the next change.
            Me.m_DelimitedList = ""
            Me.txt_List.Text = "(No items)"
        End If

        Me.txt_List.Enabled = TheFieldProperty.EditList

        ' Assigned only after the type selection, because the type change handler blanks this box.
        Me.txt_DefaultValue.Text = TheFieldProperty.DefaultValue
        Me.txt_DefaultValue.Enabled = TheFieldProperty.EditDefault

        Me.CheckBoxX1.Checked = TheFieldProperty.VisibleAsColumn

        Me.Slider1.Value = TheFieldProperty.Weight

        ' rdo_Deal later decides IsDeal on change and which default template the reset button
        ' builds.
        Me.rdo_Deal.Checked = TheFieldProperty.IsDeal
        Me.rdo_Contact.Checked = TheFieldProperty.IsContact

    End Sub

    ''' <summary>
    ''' Runs when the user picks a type and when _set_cboType selects one. It rebuilds the
    ''' validation choices and blanks the default value each time. Text and Favorites List enable
    ''' the default value, and List Of Choices and Favorites List enable the list. Checklist,
    ''' Rating, Percent and Text Area have no case and keep an empty validation list with both boxes
    ''' disabled.
    ''' </summary>
    Private Sub cbo_Type_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_Type.SelectedIndexChanged
        Me.cbo_Validation.Items.Clear()
        Me.cbo_Validation.Text = ""

        Me.txt_DefaultValue.Enabled = False
        Me.txt_DefaultValue.Text = ""

        Me.txt_List.Enabled = False

        ' When the combo has been emptied, SelectedItem is Nothing and no case matches.
        Select Case Me.cbo_Type.SelectedItem
            Case "Blank"
                Me._set_cbo_ValidationListByType(MinoNix.cls_FieldProperty.TypeOfField.Blank)
            Case "Text"
                Me._set_cbo_ValidationListByType(MinoNix.cls_FieldProperty.TypeOfField.Spacer)
                Me.txt_DefaultValue.Enabled = True
            Case "Checkbox"
                Me._set_cbo_ValidationListByType(MinoNix.cls_FieldProperty.TypeOfField.Checkbox)
            Case "List Of Choices"
                Me._set_cbo_ValidationListByType(MinoNix.cls_FieldProperty.TypeOfField.List)
                Me.txt_List.Enabled = True
            Case "Favorites List"
                Me._set_cbo_ValidationListByType(MinoNix.cls_FieldProperty.TypeOfField.Favorites)
                Me.txt_DefaultValue.Enabled = True
                Me.txt_List.Enabled = True
            Case "Date"
                Me._set_cbo_ValidationListByType(MinoNix.cls_FieldProperty.TypeOfField.Calendar)
            Case "Name"
                Me._set_cbo_ValidationListByType(MinoNix.cls_FieldProperty.TypeOfField.Name)
            Case "Integer"
                Me._set_cbo_ValidationListByType(MinoNix.cls_FieldProperty.TypeOfField.Integer)
            Case "Decimal"
                Me._set_cbo_ValidationListByType(MinoNix.cls_FieldProperty.TypeOfField.Decimal)
        End Select

    End Sub

    ''' <summary>
    ''' Opens the list editor modally with the current list. A non-Cancel result copies the edited
    ''' list back and recounts it with the same caret split as Edit. The field object itself changes
    ''' only when the change button is pressed.
    ''' </summary>
    Private Sub txt_List_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_List.ButtonCustomClick
        Dim NewForm As New MinoNix.form_ListEditor
        NewForm.DelimitedList = Me.m_DelimitedList

        Dim NewForm_Result As System.Windows.Forms.DialogResult = NewForm.ShowDialog

        ' Only Cancel discards; any other dialog result keeps the editor's list.
        If NewForm_Result = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Me.m_DelimitedList = NewForm.DelimitedList
        If Me.m_DelimitedList.Length > 0 Then
            Dim SplitString() As String = Split(Me.m_DelimitedList, "^")
            Me.txt_List.Text = "(" & SplitString.Count.ToString() & " items)"

        Else
            Me.txt_List.Text = "(No items)"
        End If

    End Sub
    ''' <summary>
    ''' Builds a fresh field property from the current controls instead of altering the object given
    ''' to Edit, then raises Changed. If a combo has no selection, its Select Case matches nothing,
    ''' and that property keeps the value a new cls_FieldProperty starts with.
    ''' </summary>
    Private Sub rbtn_Change_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Change.Click
        Dim TempFieldProperty As New MinoNix.cls_FieldProperty

        TempFieldProperty.Index = Me.m_TemplateFieldIndex
        TempFieldProperty.Label = Me.txt_Name.Text
        TempFieldProperty.DelimitedList = Me.m_DelimitedList

        TempFieldProperty.VisibleAsColumn = Me.CheckBoxX1.Checked

        ' Enabled states stand for the Edit* permissions. Because the type change handler toggles
        ' the list and default value boxes, EditList and EditDefault follow the currently chosen
        ' type, not only the values Edit loaded.
        TempFieldProperty.EditName = Me.txt_Name.Enabled
        TempFieldProperty.EditType = Me.cbo_Type.Enabled
        TempFieldProperty.EditList = Me.txt_List.Enabled
        TempFieldProperty.EditValidation = Me.cbo_Validation.Enabled
        TempFieldProperty.EditDefault = Me.txt_DefaultValue.Enabled

        Select Case Me.cbo_Type.SelectedItem
            Case "Blank"
                TempFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.Blank
            Case "Text"
                TempFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.Spacer
            Case "Checkbox"
                TempFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.Checkbox
            Case "Checklist"
                TempFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.Checklist
            Case "List Of Choices"
                TempFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.List
            Case "Favorites List"
                TempFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.Favorites
            Case "Date"
                TempFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.Calendar
            Case "Name"
                TempFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.Name
            Case "Rating"
                TempFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.Ratings
            Case "Percent"
                TempFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.Percents
            Case "Text Area"
                TempFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.TextArea
            Case "Integer"
                TempFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.Integer
            Case "Decimal"
                TempFieldProperty.Type = MinoNix.cls_FieldProperty.TypeOfField.Decimal
        End Select

        Select Case Me.cbo_Validation.SelectedItem
            Case "Currency"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Currency
            Case "Date"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.DateField
            Case "Email"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Email
            Case "Calculation"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Formula
            Case "Phone- International"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.PhoneNumber
            Case "Link - File"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.LinkFile
            Case "Link - URL/Website"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.LinkWebsite
            Case "Logical"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Logical
            Case "Yes/No"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Logical_Y_N
            Case "Numeric"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Numeric
            Case "Integer"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Integer
            Case "Decimal"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Numeric
            Case "Percentage"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Percentage
            Case "Phone"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.PhoneNumber
            Case "Text"
                TempFieldProperty.Validation = MinoNix.cls_FieldProperty.ValidationMethod.Text
        End Select

        TempFieldProperty.DefaultValue = Me.txt_DefaultValue.Text

        TempFieldProperty.VisibleAsColumn = Me.CheckBoxX1.Checked
        TempFieldProperty.Weight = Me.Slider1.Value
        ' IsDeal comes from rdo_Deal; the control's own IsDeal property is not read here.
        TempFieldProperty.IsDeal = Me.rdo_Deal.Checked

        RaiseEvent Changed(TempFieldProperty)

    End Sub

    Private Sub Slider1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider1.ValueChanged
        ' Mirrors the numeric value into the slider's text label.
        Me.Slider1.Text = CStr(Me.Slider1.Value)
    End Sub

    ''' <summary>
    ''' The designer-created controls must exist before Edit or Reset touch them.
    ''' </summary>
    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds the default field set for deal or contact, depending on the radio button, and looks
    ''' up this field by index. If the field is found, Edit reloads the controls, discarding unsaved
    ''' edits, and Changed is raised so the default takes effect at once. If it is not found, an
    ''' error box appears and no event is raised.
    ''' </summary>
    Private Sub rbtn_Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Reset.Click
        Dim NewTemplate As New MinoNix.cls_Template

        If Me.rdo_Deal.Checked = True Then
            NewTemplate.SetDealFieldProperties()
        Else
            NewTemplate.SetContactFieldProperties()
        End If

        ' The collection is keyed by the index as a string; for example, index 7 is looked up as
        ' "7".
        If NewTemplate.FieldProperties.Contains(Me.m_TemplateFieldIndex.ToString) Then
            Me.Edit(NewTemplate.FieldProperties(Me.m_TemplateFieldIndex.ToString))
        Else
            DevComponents.DotNetBar.MessageBoxEx.Show("Error - could not reset this field.", "Reset...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Raised with the same default object that Edit just loaded, not one rebuilt from the
        ' controls.
        RaiseEvent Changed(NewTemplate.FieldProperties(Me.m_TemplateFieldIndex.ToString))

    End Sub
End Class
