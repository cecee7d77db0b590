' A composite input field that shows a label panel beside at most one editor, and the editor is
' chosen by the field's type: a text box, a combo box, a check box, a checklist, a date selector,
' a name field, an integer or decimal spinner, or nothing for Blank. The Type setter hides every
' editor and then enables the one that matches. Validation then applies masks, DotNetBar
' regular-expression validators or numeric ranges to that editor, so Type must be assigned before
' Validation, as the FieldProperties setter does. Text reads and writes the value as a string in a
' format that depends on the type, and list items and checked items are joined with "^". Edits,
' drops and clicks in the child editors come out as this control's own Changed, Selected,
' rightClick and TextButtonPressed events, and Changed carries Index and the current Text.
Option Explicit On

Imports DevComponents.DotNetBar

Namespace MinoNix
    Public Class multiField

        ''' <summary>
        ''' Used only when the field is Text-typed, to split the free text into name parts for the
        ''' FirstName, Surname, Salutation and Suffix getters.
        ''' </summary>
        Private m_Address As New cls_Address
        Private m_IsValid As Boolean

        ''' <summary>
        ''' Set to -1 in New until a caller assigns it. It is passed as the Index argument of every
        ''' Changed event.
        ''' </summary>
        Private m_prop_Index As Integer
        Private m_prop_Label As String
        Private m_prop_DefaultValue As String
        ''' <summary>
        ''' The current field type. Text, Values, GetList, SelectMe, the name-part properties and
        ''' Validation all branch on it.
        ''' </summary>
        Private m_prop_Type As New cls_FieldProperty.TypeOfField
        Private m_prop_Validation As New cls_FieldProperty.ValidationMethod
        Private m_prop_Items As New ArrayList
        ''' <summary>
        ''' Weight, IsDeal and VisibleAsColumn are not used by the control itself. They are kept so
        ''' that FieldProperties can hand them back unchanged.
        ''' </summary>
        Private m_prop_weight As Integer
        Private m_prop_IsDeal As Boolean

        ''' <summary>
        ''' Mirrors the last ErrorChecking assignment. SuperValidator1.Enabled can later be changed
        ''' by Type or Validation without updating this flag.
        ''' </summary>
        Private m_prop_ErrorChecking As Boolean
        ''' <summary>
        ''' The five Edit flags are only stored here and copied in and out through FieldProperties.
        ''' Nothing in this control reads them to restrict editing.
        ''' </summary>
        Private m_prop_EditName As Boolean
        Private m_prop_EditType As Boolean
        Private m_prop_EditValidation As Boolean
        Private m_prop_EditList As Boolean
        Private m_prop_EditDefaultValue As Boolean

        Private m_prop_VisibleAsColumn As Boolean

        ''' <summary>
        ''' Backing value for LabelVisible. New sets it to True.
        ''' </summary>
        Dim m_labelVisible As Boolean

        ''' <summary>
        ''' Snapshots of the decimal spinner's designer range and the text box's designer back
        ''' colour, captured in New before anything changes them. Validation restores them after
        ''' PercentageType has narrowed the range to -1..1 or FormulaType has tinted the box.
        ''' </summary>
        Private m_DecimalMinValue As Double
        Private m_DecimalMaxValue As Double
        Private m_TextBackColor As Color

        ''' <summary>
        ''' The patterns are assigned in New and read only when Validation builds a validator.
        ''' Replacing a pattern therefore takes effect at the next Validation assignment, not on a
        ''' validator that is already attached.
        ''' </summary>
        Public RegExp_Percent As String
        Public RegExp_Email As String
        Public RegExp_Numeric As String

        ' Define events
        Public Event Changed(ByVal Sender As Object, ByVal Index As Integer, ByVal NewData As String)
        ''' <summary>
        ''' The sender is the child control that received the right click, not this field. Handlers
        ''' that need the field should capture it separately.
        ''' </summary>
        Public Event rightClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ''' <summary>
        ''' Carries 1 for the text box's first custom button and 2 for the second.
        ''' </summary>
        Public Event TextButtonPressed(ByVal Index As Integer)
        ''' <summary>
        ''' Raised for left clicks, for focus on the checklist and for selection events forwarded
        ''' from the name and date editors, always with this control as the argument.
        ''' </summary>
        Public Event Selected(ByVal Sender As multiField)
        Public RegExp_Phone As String

        ''' <summary>
        ''' The setter enables or disables the validator and clears any failed-validation
        ''' highlights. Any exception from the validator is swallowed, so the stored flag still
        ''' changes.
        ''' </summary>
        Public Property ErrorChecking() As Boolean
            Get
                Return m_prop_ErrorChecking
            End Get
            Set(ByVal Value As Boolean)
                m_prop_ErrorChecking = Value
                Try
                    ' Resets validation to success
                    Me.SuperValidator1.Enabled = Value
                    Me.SuperValidator1.ClearFailedValidations()
                Catch ex As Exception

                End Try
            End Set
        End Property

        ''' <summary>
        ''' Hides or shows the whole label panel. Both panels are refreshed so the editor area
        ''' redraws into the space at once.
        ''' </summary>
        Public Property LabelVisible() As Boolean
            Get
                Return m_labelVisible
            End Get

            Set(ByVal Value As Boolean)
                m_labelVisible = Value
                Me.panLabelContainer.Visible = Value
                Me.panLabelContainer.Refresh()
                Me.pan_Container.Refresh()
            End Set
        End Property

        ''' <summary>
        ''' Each assignment starts from a clean state, with every editor hidden, disabled and out of
        ''' the tab order, and then enables only the editor for the new type. Blank also takes the
        ''' control itself out of the tab order.
        ''' </summary>
        Public Property Type() As cls_FieldProperty.TypeOfField
            Get
                Return m_prop_Type
            End Get

            Set(ByVal Value As cls_FieldProperty.TypeOfField)
                ' Layout is suspended while nine editors toggle visibility and docking.
                ' ResumeLayout at the end performs a single layout pass.
                Me.SuspendLayout()

                Me.TabStop = True

                Me.myTextBox.Visible = False
                Me.myTextBox.Enabled = False
                Me.myTextBox.TabStop = False
                Me.SuperValidator1.Enabled = False
                ' Detaches any phone or email validator, so a rule from an earlier Text
                ' configuration cannot fire while another editor is active.
                Me.SuperValidator1.SetValidator1(myTextBox, Nothing)

                Me.my_DateSelector.Visible = False
                Me.my_DateSelector.Enabled = False
                Me.my_DateSelector.TabStop = False

                Me.myComboBox.Visible = False
                Me.myComboBox.Enabled = False
                Me.myComboBox.TabStop = False

                Me.myCheckBox.Visible = False
                Me.myCheckBox.Enabled = False
                Me.myCheckBox.TabStop = False

                Me.my_Namefield.Visible = False
                Me.my_Namefield.Enabled = False
                Me.my_Namefield.TabStop = False

                Me.my_Checklist.Visible = False
                Me.my_Checklist.Enabled = False
                Me.my_Checklist.TabStop = False

                Me.myTextArea.Visible = False
                Me.myTextArea.Enabled = False
                Me.myTextArea.TabStop = False

                Me.myNumericDouble.Visible = False
                Me.myNumericDouble.Enabled = False
                Me.myNumericDouble.TabStop = False

                Me.myNumericInteger.Visible = False
                Me.myNumericInteger.Enabled = False
                Me.myNumericInteger.TabStop = False

                ' Stored before the Select so that Text and Validation, which also branch on this
                ' field, see the new type.
                Me.m_prop_Type = Value

                Select Case Value
                    Case cls_FieldProperty.TypeOfField.Blank
                        Me.TabStop = False
                    Case cls_FieldProperty.TypeOfField.Text
                        Me.myTextBox.Visible = True
                        Me.myTextBox.Enabled = True
                        Me.myTextBox.TabStop = True
                        ' Switching to Text, a list type, Checkbox or Name clears that editor's
                        ' value. The date, checklist and numeric editors keep whatever they held
                        ' before.
                        Me.myTextBox.Text = ""
                        Me.myTextBox.Dock = DockStyle.Top

                    Case cls_FieldProperty.TypeOfField.FavoritesList
                        Me.myComboBox.Visible = True
                        Me.myComboBox.Enabled = True
                        Me.myComboBox.TabStop = True

                        Me.myComboBox.Dock = DockStyle.Fill
                        Me.myComboBox.Text = ""
                        ' DropDown lets the user type a value that is not in the list.
                        ' ListOfChoices below uses DropDownList, which limits input to the items.
                        myComboBox.DropDownStyle = ComboBoxStyle.DropDown

                    Case cls_FieldProperty.TypeOfField.ListOfChoices
                        Me.myComboBox.Visible = True
                        Me.myComboBox.Enabled = True
                        Me.myComboBox.TabStop = True

                        Me.myComboBox.Dock = DockStyle.Fill
                        Me.myComboBox.Text = ""
                        myComboBox.DropDownStyle = ComboBoxStyle.DropDownList

                    Case cls_FieldProperty.TypeOfField.Checkbox
                        Me.myCheckBox.Visible = True
                        Me.myCheckBox.Enabled = True
                        Me.myCheckBox.Checked = False
                        Me.myCheckBox.TabStop = True
                        Me.myCheckBox.Dock = DockStyle.Fill

                    Case cls_FieldProperty.TypeOfField.Checklist
                        Me.my_Checklist.Visible = True
                        Me.my_Checklist.Enabled = True
                        Me.my_Checklist.TabStop = True
                        Me.my_Checklist.ForeColor = Me.myTextBox.ForeColor 'This corrects a bug that makes the foreColor of the checklist the same as the parent fieldset panel
                    Case cls_FieldProperty.TypeOfField._Date
                        Me.my_DateSelector.Visible = True
                        Me.my_DateSelector.Enabled = True
                        Me.my_DateSelector.TabStop = True

                    Case cls_FieldProperty.TypeOfField.Name
                        Me.my_Namefield.Visible = True
                        Me.my_Namefield.Enabled = True
                        Me.my_Namefield.TabStop = True
                        Me.my_Namefield.Dock = DockStyle.Fill
                        Me.my_Namefield.Reset()

                    Case cls_FieldProperty.TypeOfField._Integer
                        Me.myNumericInteger.Visible = True
                        Me.myNumericInteger.Enabled = True
                        Me.myNumericInteger.TabStop = True

                    Case cls_FieldProperty.TypeOfField._Decimal
                        Me.myNumericDouble.Visible = True
                        Me.myNumericDouble.Enabled = True
                        Me.myNumericDouble.TabStop = True

                End Select
                Me.ResumeLayout()
            End Set
        End Property

        ''' <summary>
        ''' Forwarded to the name field whatever the current type, so it can be set before or after
        ''' the field becomes Name-typed.
        ''' </summary>
        Public WriteOnly Property SalutationList() As String
            Set(ByVal Value As String)
                Me.my_Namefield.SalutationList(Value)
            End Set
        End Property

        ''' <summary>
        ''' The getter builds a new cls_FieldProperty snapshot, taking the list from Values. The
        ''' five True constructor arguments are then overwritten by the stored Edit flags.
        ''' </summary>
        Public Property FieldProperties() As cls_FieldProperty
            Get
                Dim objReturn As cls_FieldProperty

                objReturn = New cls_FieldProperty(Me.m_prop_Index, Me.m_prop_IsDeal, Me.m_prop_VisibleAsColumn, Me.m_prop_weight, Me.m_prop_Label, Me.m_prop_Type, Me.m_prop_Validation, Me.Values, Me.m_prop_DefaultValue, True, True, True, True, True)
                objReturn.EditDefault = Me.m_prop_EditDefaultValue
                objReturn.EditList = Me.m_prop_EditList
                objReturn.EditName = Me.m_prop_EditName
                objReturn.EditType = Me.m_prop_EditType
                objReturn.EditValidation = Me.m_prop_EditValidation

                Return objReturn

            End Get

            Set(ByVal Value As cls_FieldProperty)
                ' The order matters. Type comes before Validation so the right editor is
                ' configured, and Values fills the list before the default Text is applied, so a
                ' ListOfChoices default can find its matching item.
                Me.m_prop_Index = Value.Index
                Me.Type() = Value.Type
                Me.Label = Value.Label
                Me.Validation() = Value.Validation
                Me.Values = Value.DelimitedList
                Me.m_prop_DefaultValue = Value.DefaultValue
                ' An empty default leaves the editor as the Type setter left it. A Nothing
                ' DefaultValue would throw at the Length check.
                If Me.m_prop_DefaultValue.Length > 0 Then Me.Text = Me.m_prop_DefaultValue
                Me.m_prop_weight = Value.Weight
                Me.m_prop_VisibleAsColumn = Value.VisibleAsColumn
                Me.m_prop_IsDeal = Value.IsDeal

                m_prop_EditDefaultValue = Value.EditDefault
                m_prop_EditList = Value.EditList
                m_prop_EditName = Value.EditName
                m_prop_EditType = Value.EditType
                m_prop_EditValidation = Value.EditValidation


            End Set
        End Property

        Public Property Index() As Integer
            Get
                Return m_prop_Index
            End Get

            Set(ByVal Value As Integer)
                m_prop_Index = Value
            End Set
        End Property

        ''' <summary>
        ''' Both width properties pass straight through to the name field and only matter when the
        ''' type is Name.
        ''' </summary>
        Public Property WidthFirstName() As Integer
            Get
                Return my_Namefield.FirstName_Width
            End Get

            Set(ByVal Value As Integer)
                my_Namefield.FirstName_Width = Value
            End Set
        End Property
        Public Property WidthMiddle() As Integer
            Get
                Return my_Namefield.MiddleWidth
            End Get

            Set(ByVal Value As Integer)
                my_Namefield.MiddleWidth = Value
            End Set
        End Property

        ''' <summary>
        ''' Reports True when the label's vertical alignment is Near. Setting True aligns the label
        ''' text to the top with a 3-pixel top margin, and False centres it with no margin.
        ''' </summary>
        Public Property LabelIsAtTop() As Boolean
            Get
                If Me.panLabelContainer.Style.LineAlignment = StringAlignment.Near Then
                    Return True
                End If
                Return False
            End Get
            Set(ByVal value As Boolean)
                If value Then  'When true, this means that the alignment is to the top.
                    Me.panLabelContainer.Style.LineAlignment = StringAlignment.Near
                    Me.panLabelContainer.Style.MarginTop = 3
                Else
                    Me.panLabelContainer.Style.LineAlignment = StringAlignment.Center
                    Me.panLabelContainer.Style.MarginTop = 0
                End If
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the label width as a fraction of the control width, for example 100 /
        ''' 400 = 0.25. A zero-width control gives a non-finite result.
        ''' </summary>
        Public Property SplitterPosition() As Double
            Get
                Return Me.panLabelContainer.Width / Me.Width

            End Get
            Set(ByVal value As Double)
                Dim tmp As Integer
                ' The fraction is clamped to 0.1..0.9. With width 400, a request of 0.05 becomes
                ' 0.1, giving a 40-pixel label. The next SizeChanged resets the label to 25%
                ' anyway.
                If value < 0.1 Then value = 0.1
                If value > 0.9 Then value = 0.9
                ' The Double-to-Integer conversion rounds half to even: width 333 × 0.5 = 166.5
                ' becomes 166.
                tmp = Me.Width * value
                Me.panLabelContainer.Width = tmp
            End Set
        End Property

        ''' <summary>
        ''' Only Text and _Decimal fields react. For every other type the method is just stored,
        ''' though Text still consults it for _Decimal and myTextbox_Leave consults it for
        ''' CurrencyType.
        ''' </summary>
        Public Property Validation() As cls_FieldProperty.ValidationMethod
            Get
                Return m_prop_Validation
            End Get


            Set(ByVal Value As cls_FieldProperty.ValidationMethod)
                m_prop_Validation = Value

                ' Enables or disables data validation
                With Me
                    If .m_prop_Type = cls_FieldProperty.TypeOfField.Text Then
                        ' Each assignment first undoes the effects of any earlier Text validation:
                        ' the mask is cleared, the box is re-enabled, its colour is restored and
                        ' the validator is detached. After that only the new case is applied.
                        myTextBox.Mask = ""
                        Me.myTextBox.Enabled = True
                        Me.myTextBox.BackColor = m_TextBackColor
                        SuperValidator1.SetValidator1(Me.myTextBox, Nothing)
                        Select Case Value
                            Case cls_FieldProperty.ValidationMethod.FormulaType
                                ' A formula field is shown read-only with a distinct tint, so its
                                ' value can only come through Text from code.
                                Me.myTextBox.Enabled = False
                                Me.myTextBox.BackColor = Color.LightSteelBlue
                            Case cls_FieldProperty.ValidationMethod.PhoneNumberType
                                SuperValidator1.Enabled = True
                                ' A red-highlight regex validator built from RegExp_Phone is
                                ' attached to the text box, and the validator component is
                                ' switched on regardless of ErrorChecking.
                                Dim tmp As DevComponents.DotNetBar.Validator.RegularExpressionValidator = New DevComponents.DotNetBar.Validator.RegularExpressionValidator("Please enter a phone number or press X to clear.", RegExp_Phone, True)

                                tmp.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red

                                SuperValidator1.SetValidator1(Me.myTextBox, tmp)
                            Case cls_FieldProperty.ValidationMethod.EMailType
                                ' Pattern is '^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$'
                                ' Customize ErrorMessage as needed.
                                SuperValidator1.Enabled = True
                                Dim eMailValidator As DevComponents.DotNetBar.Validator.RegularExpressionValidator = New DevComponents.DotNetBar.Validator.RegularExpressionValidator("Please enter an email address like johndoe@anycompany.com or press X to clear.", RegExp_Email, True)
                                eMailValidator.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red

                                ' Assing the validator to input TextBox control
                                SuperValidator1.SetValidator1(Me.myTextBox, eMailValidator)
                            ' These methods need no setup on a Text field, so the cleared state
                            ' above stands.
                            Case cls_FieldProperty.ValidationMethod.LogicalYesNoType
                            Case cls_FieldProperty.ValidationMethod.LinkFileType
                            Case cls_FieldProperty.ValidationMethod.LinkWebAddressType
                        End Select
                    ElseIf .m_prop_Type = cls_FieldProperty.TypeOfField._Decimal Then
                        Select Case Value
                            ' A percentage is held as a fraction, with 1.0 meaning 100%. The "P"
                            ' format displays it as a percent, and a step of 0.01 moves one
                            ' percentage point.
                            Case cls_FieldProperty.ValidationMethod.PercentageType
                                Me.myNumericDouble.DisplayFormat = "P"
                                Me.myNumericDouble.MinValue = -1.0
                                Me.myNumericDouble.MaxValue = 1.0
                                Me.myNumericDouble.Increment = 0.01
                            Case cls_FieldProperty.ValidationMethod.DecimalType
                                Me.myNumericDouble.DisplayFormat = ""
                                ' Restores the designer range captured in New, undoing the -1..1
                                ' limit a PercentageType assignment may have set.
                                Me.myNumericDouble.MinValue = m_DecimalMinValue
                                Me.myNumericDouble.MaxValue = m_DecimalMaxValue
                                Me.myNumericDouble.Increment = 1.0
                            Case cls_FieldProperty.ValidationMethod.CurrencyType
                                ' Increment is not set here, so it keeps its previous value, for
                                ' example 0.01 if the field was PercentageType before.
                                Me.myNumericDouble.DisplayFormat = "C"
                                Me.myNumericDouble.MinValue = m_DecimalMinValue
                                Me.myNumericDouble.MaxValue = m_DecimalMaxValue
                        End Select
                    End If

                End With
            End Set
        End Property

        ''' <summary>
        ''' The getter returns "" for Blank and for any type without a case.
        ''' </summary>
        Public Overrides Property Text() As String
            Get
                Dim strReturn As String = ""
                Dim i As Object

                Select Case Me.m_prop_Type
                    Case cls_FieldProperty.TypeOfField.Checkbox
                        If Me.myCheckBox.Checked Then
                            strReturn = Boolean.TrueString
                        Else
                            strReturn = Boolean.FalseString
                        End If

                    Case cls_FieldProperty.TypeOfField.Checklist
                        strReturn = ""
                        ' Checked items are joined with "^" and the trailing separator is removed,
                        ' so checked "A" and "B" give "A^B".
                        If Me.my_Checklist.CheckedItems.Count > 0 Then
                            For Each i In my_Checklist.CheckedItems
                                strReturn &= i.ToString & "^"
                            Next
                            If strReturn.Length > 0 Then strReturn = strReturn.Substring(0, strReturn.Length - 1)
                        End If

                    Case cls_FieldProperty.TypeOfField.Text
                        strReturn = myTextBox.Text
                    Case cls_FieldProperty.TypeOfField.FavoritesList
                        strReturn = Me.myComboBox.Text
                    Case cls_FieldProperty.TypeOfField.ListOfChoices
                        ' With no selection, ListOfChoices reports "" rather than any typed text.
                        If Me.myComboBox.SelectedIndex = -1 Then
                            strReturn = ""
                        Else
                            strReturn = CStr(Me.myComboBox.SelectedItem)
                        End If

                    Case cls_FieldProperty.TypeOfField._Date
                        strReturn = Me.my_DateSelector.Text
                    Case cls_FieldProperty.TypeOfField.Name
                        ' Name fields report the name field's SortableName, not the separate name
                        ' parts.
                        strReturn = Me.my_Namefield.SortableName
                    Case cls_FieldProperty.TypeOfField._Decimal
                        If Me.m_prop_Validation = cls_FieldProperty.ValidationMethod.PercentageType Then
                            ' Converts the stored fraction back to a percent number. For example,
                            ' 0.125 becomes "12.5", and 0.12345 becomes "12.35" because "0.##"
                            ' keeps at most two decimals. The setter divides by 100 again.
                            strReturn = Format(Me.myNumericDouble.Value * 100, "0.##")
                        Else
                            strReturn = Me.myNumericDouble.Text()
                        End If
                    Case cls_FieldProperty.TypeOfField._Integer
                        strReturn = Me.myNumericInteger.Text
                End Select
                Return strReturn
            End Get

            Set(ByVal Value As String)
                Dim arrLine() As String
                Dim i As Integer
                Dim j As Integer
                Dim strTemp As String

                Select Case Me.m_prop_Type
                    Case cls_FieldProperty.TypeOfField.Checkbox
                        ' Only "True" or "Yes" checks the box, and anything else clears it. The
                        ' getter's Boolean.TrueString output therefore round-trips.
                        If Value = "True" Or Value = "Yes" Then
                            Me.myCheckBox.Checked = True
                        Else
                            Me.myCheckBox.Checked = False
                        End If

                    Case cls_FieldProperty.TypeOfField._Date
                        ' An empty string leaves the date selector unchanged, while a non-empty
                        ' string that is not a date clears it.
                        If Value.Length > 0 Then
                            If IsDate(Value) Then
                                Me.my_DateSelector.Value = Value
                            Else
                                Me.my_DateSelector.Text = ""
                            End If
                        End If

                    Case cls_FieldProperty.TypeOfField.Checklist
                        ' Matching items are checked, comparing trimmed text, but nothing is ever
                        ' unchecked. Setting "A" after "B" leaves both checked. If the first
                        ' element is empty, as with "^A", nothing at all is checked.
                        arrLine = Split(Value, "^", , CompareMethod.Text)
                        If arrLine(0).Length > 0 Then

                            For j = 0 To arrLine.GetUpperBound(0)
                                For i = 0 To Me.my_Checklist.Items.Count - 1
                                    If Trim(arrLine(j)) = Trim(Me.my_Checklist.Items(i)) Then
                                        Me.my_Checklist.SetItemChecked(i, True)
                                    End If
                                Next
                            Next
                        End If

                    Case cls_FieldProperty.TypeOfField.Text
                        myTextBox.Text = Value
                    Case cls_FieldProperty.TypeOfField.FavoritesList
                        Me.myComboBox.Text = Value
                    Case cls_FieldProperty.TypeOfField.ListOfChoices
                        ' The selection is cleared first and then set to the first item equal to
                        ' Value. With no match, or with an empty Value, the list stays unselected.
                        Me.myComboBox.SelectedIndex = -1
                        If Value.Length > 0 Then
                            For i = 0 To Me.myComboBox.Items.Count - 1
                                If Value = myComboBox.Items(i) Then
                                    Me.myComboBox.SelectedIndex = i
                                    Exit For
                                End If
                            Next
                        End If

                    Case cls_FieldProperty.TypeOfField._Decimal
                        'Updated June 10, 2011 to fix percentage reading a text value of 1 (meaning 1%) that was read as 100%.
                        Select Case Me.m_prop_Validation
                            Case cls_FieldProperty.ValidationMethod.PercentageType
                                ' The common.g.Digits result is read as a whole-percent number and
                                ' divided by 100. If it yields "12", the spinner holds 0.12. The
                                ' spinner is cleared first, so an unreadable value leaves it
                                ' empty.
                                strTemp = common.g.Digits(Value)
                                Me.myNumericDouble.Text = Nothing
                                If strTemp.Length > 0 Then
                                    If IsNumeric(strTemp) Then Me.myNumericDouble.Value = CDbl(strTemp) / 100
                                End If
                            Case Else
                                ' A numeric value is normalised through Double before being
                                ' written as text. A non-numeric value leaves the spinner
                                ' unchanged.
                                If IsNumeric(Value) Then Me.myNumericDouble.Text = CStr(CDbl(Value))
                        End Select
                    Case cls_FieldProperty.TypeOfField._Integer
                        ' CInt rounds half to even, so "2.5" stores 2. Non-numeric text is
                        ' ignored.
                        If IsNumeric(Value) Then Me.myNumericInteger.Value = CInt(Value)

                End Select
            End Set
        End Property

        ''' <summary>
        ''' On a Text field the first name is parsed out of the typed text by cls_Address. On a Name
        ''' field it is read from the name field, and any other type gives "". Exceptions are
        ''' swallowed and produce "". The setter acts only on Name fields and trims the value.
        ''' </summary>
        Public Property FirstName() As String
            Get
                Dim strReturn As String = ""
                Try
                    If m_prop_Type = cls_FieldProperty.TypeOfField.Text Then
                        strReturn = m_Address.FirstName(Me.myTextBox.Text)
                        Exit Try
                    ElseIf m_prop_Type = cls_FieldProperty.TypeOfField.Name Then
                        strReturn = Me.my_Namefield.FirstName
                    End If
                Catch ex As Exception
                End Try
                Return strReturn

            End Get
            Set(ByVal Value As String)
                If m_prop_Type = cls_FieldProperty.TypeOfField.Name Then
                    Try
                        Me.my_Namefield.FirstName = Value.Trim
                    Catch ex As Exception
                    End Try
                End If

            End Set
        End Property

        ''' <summary>
        ''' Follows the same rules as FirstName: it parses a Text field, reads a Name field, returns
        ''' "" otherwise and writes only to a Name field.
        ''' </summary>
        Public Property Surname() As String
            Get
                Dim strReturn As String = ""
                Try
                    If m_prop_Type = cls_FieldProperty.TypeOfField.Text Then
                        strReturn = m_Address.LastName(Me.myTextBox.Text)
                        Exit Try
                    ElseIf m_prop_Type = cls_FieldProperty.TypeOfField.Name Then
                        strReturn = Me.my_Namefield.Surname
                    End If
                Catch ex As Exception
                End Try
                Return strReturn

            End Get
            Set(ByVal Value As String)
                If m_prop_Type = cls_FieldProperty.TypeOfField.Name Then
                    Try
                        Me.my_Namefield.Surname = Value.Trim
                    Catch ex As Exception
                    End Try
                End If

            End Set
        End Property

        ''' <summary>
        ''' Declared without a type, so it is an Object property. The setter's Value.Trim is
        ''' resolved late at run time, and a failure there is swallowed.
        ''' </summary>
        Public Property Salutation()
            Get
                Dim strReturn As String = ""
                Try
                    If m_prop_Type = cls_FieldProperty.TypeOfField.Text Then
                        strReturn = m_Address.Salutation(Me.myTextBox.Text)
                        Exit Try
                    ElseIf m_prop_Type = cls_FieldProperty.TypeOfField.Name Then
                        strReturn = Me.my_Namefield.Salutation
                    End If
                Catch ex As Exception
                End Try
                Return strReturn

            End Get
            Set(ByVal Value)
                If m_prop_Type = cls_FieldProperty.TypeOfField.Name Then
                    Try
                        Me.my_Namefield.Salutation = Value.Trim
                    Catch ex As Exception
                    End Try
                End If

            End Set
        End Property

        ''' <summary>
        ''' Follows the same Text/Name rules as FirstName.
        ''' </summary>
        Public Property Suffix() As String
            Get
                Dim strReturn As String = ""
                Try
                    If m_prop_Type = cls_FieldProperty.TypeOfField.Text Then
                        strReturn = m_Address.Suffix(Me.myTextBox.Text)
                        Exit Try
                    ElseIf m_prop_Type = cls_FieldProperty.TypeOfField.Name Then
                        strReturn = Me.my_Namefield.Suffix
                    End If
                Catch ex As Exception
                End Try
                Return strReturn

            End Get
            Set(ByVal Value As String)
                If m_prop_Type = cls_FieldProperty.TypeOfField.Name Then
                    Try
                        Me.my_Namefield.Suffix = Value.Trim
                    Catch ex As Exception
                    End Try
                End If

            End Set
        End Property

        ''' <summary>
        ''' Unlike the other name parts, a Text field gives "" here, because the middle name is only
        ''' read from the name field.
        ''' </summary>
        Public Property Middle() As String
            Get
                Dim strReturn As String = ""
                Try
                    If m_prop_Type = cls_FieldProperty.TypeOfField.Name Then
                        strReturn = Me.my_Namefield.Middle
                    End If
                Catch ex As Exception
                End Try
                Return strReturn

            End Get
            Set(ByVal Value As String)
                If m_prop_Type = cls_FieldProperty.TypeOfField.Name Then
                    Try
                        Me.my_Namefield.Middle = Value.Trim
                    Catch ex As Exception
                    End Try
                End If

            End Set
        End Property

        ''' <summary>
        ''' The value is pushed through Text into whatever editor the current Type selected. For
        ''' list types, assign Type and Values first or the default will not match an item.
        ''' </summary>
        Public Property DefaultValue() As String
            Get
                Return m_prop_DefaultValue
            End Get
            Set(ByVal Value As String)
                Me.Text = Value
                m_prop_DefaultValue = Value
            End Set
        End Property


        ''' <summary>
        ''' The getter joins the checklist items for a Checklist field and the combo box items for
        ''' every other type, even when the combo is hidden. Empty items are skipped and the
        ''' trailing "^" is removed.
        ''' </summary>
        Public Property Values() As String
            Get
                Dim strReturn As String = ""
                Dim strTmp As String
                Dim i As String
                Dim j As String

                If Me.m_prop_Type = cls_FieldProperty.TypeOfField.Checklist Then
                    If Me.my_Checklist.Items.Count > 0 Then
                        For Each i In Me.my_Checklist.Items
                            strTmp = i
                            If strTmp.Length > 0 Then
                                strReturn &= strTmp & "^"
                            End If
                        Next
                    End If
                Else
                    If Me.myComboBox.Items.Count > 0 Then
                        For Each j In Me.myComboBox.Items
                            strTmp = j
                            If strTmp.Length > 0 Then
                                strReturn &= strTmp & "^"
                            End If
                        Next
                    End If
                End If
                If strReturn.Length > 0 Then strReturn = Mid(strReturn, 1, strReturn.Length - 1)
                Return strReturn
            End Get

            Set(ByVal Value As String)
                Dim arrTemp() As String
                Dim i As String
                Dim j As String

                ' Items are split on "^", trimmed, and empty pieces are dropped, so " a ^^b "
                ' yields "a" and "b". The list is cleared first, so its earlier contents and
                ' checks are lost.
                arrTemp = Split(Value, "^", , CompareMethod.Text)

                If Me.m_prop_Type = cls_FieldProperty.TypeOfField.Checklist Then
                    Me.my_Checklist.Items.Clear()
                    Me.my_Checklist.BeginUpdate()
                    For Each i In arrTemp
                        If i.Length > 0 Then Me.my_Checklist.Items.Add(Trim(i))
                    Next
                    Me.my_Checklist.EndUpdate()
                Else
                    Me.myComboBox.Items.Clear()
                    Me.myComboBox.BeginUpdate()
                    For Each j In arrTemp
                        If j.Length > 0 Then Me.myComboBox.Items.Add(Trim(j))
                    Next
                    Me.myComboBox.EndUpdate()
                    ' Replacing the combo items discards the selection. A Text set earlier on a
                    ' list field must therefore be set again afterwards.
                    Me.myComboBox.SelectedIndex = -1
                End If

            End Set
        End Property

        ''' <summary>
        ''' The default indexed property passes sub-labels through to the name field by position.
        ''' </summary>
        Default Public WriteOnly Property SubLabel(ByVal Index As Integer) As String
            Set(ByVal Value As String)
                my_Namefield(Index) = Value
            End Set
        End Property

        ''' <summary>
        ''' The text is shown in the label panel and kept for FieldProperties.
        ''' </summary>
        Public Property Label() As String
            Get
                Return m_prop_Label
            End Get
            Set(ByVal Value As String)
                Me.panLabelContainer.Text = Value
                m_prop_Label = Value
            End Set

        End Property

        ''' <summary>
        ''' Returns the checklist or combo items as a new Collection for the three list types, and
        ''' an empty Collection for every other type. Items are converted to String as they are
        ''' added.
        ''' </summary>
        Public Function GetList() As Collection
            Dim objReturn As New Collection
            Dim strItem As String
            Dim i As Object

            Select Case Me.m_prop_Type
                Case cls_FieldProperty.TypeOfField.Checklist
                    If Me.my_Checklist.Items.Count > 0 Then
                        For Each strItem In Me.my_Checklist.Items
                            objReturn.Add(strItem)
                        Next
                    End If

                Case cls_FieldProperty.TypeOfField.FavoritesList, cls_FieldProperty.TypeOfField.ListOfChoices
                    If Me.myComboBox.Items.Count > 0 Then
                        For Each i In Me.myComboBox.Items
                            strItem = i
                            objReturn.Add(strItem)
                        Next
                    End If

            End Select

            Return objReturn

        End Function

        ''' <summary>
        ''' Shows or hides the text box's two custom buttons. Clicks on them arrive as
        ''' TextButtonPressed 1 and 2.
        ''' </summary>
        Public Sub TextButtonsVisible(ByVal Button1 As Boolean, ByVal Button2 As Boolean)
            Me.myTextBox.ButtonCustom.Visible = Button1
            Me.myTextBox.ButtonCustom2.Visible = Button2
        End Sub

        ''' <summary>
        ''' PictureBox1 is shown while focus is anywhere inside this control and hidden when focus
        ''' leaves.
        ''' </summary>
        Private Sub multiField_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
            Me.PictureBox1.Visible = True
        End Sub

        Private Sub multiField_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
            Me.PictureBox1.Visible = False
        End Sub

        ''' <summary>
        ''' Wired to the control's own MouseDown and, in New, to the text box, combo box, check box
        ''' and date selector, so a click on a child editor still selects the field.
        ''' </summary>
        Private Sub clickMe(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
            'Had to intercept click events in subcontrols when they came directly in front or back of this control.
            If e.Button = MouseButtons.Right Then
                RaiseEvent rightClick(sender, e) 'If right clicked, then send the event as a right click.
            Else
                RaiseEvent Selected(Me)
            End If

        End Sub


        Public Sub New()

            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' These snapshots must be taken straight after InitializeComponent, before Type or
            ' Validation changes the spinner range or the text colour.
            m_DecimalMinValue = Me.myNumericDouble.MinValue
            m_DecimalMaxValue = Me.myNumericDouble.MaxValue
            m_TextBackColor = Me.myTextBox.BackColor

            ' Add any initialization after the InitializeComponent() call.
            AddHandler Me.myTextBox.MouseDown, AddressOf Me.clickMe
            AddHandler Me.myComboBox.MouseDown, AddressOf Me.clickMe
            AddHandler Me.myCheckBox.MouseDown, AddressOf Me.clickMe
            AddHandler my_DateSelector.MouseDown, AddressOf Me.clickMe
            ' Hooks the inner MaskedTextBox as well, so Enter-to-Tab and click selection also work
            ' when the inner box holds focus.
            AddHandler Me.myTextBox.MaskedTextBox.KeyPress, AddressOf myTextbox_KeyPress
            AddHandler Me.myTextBox.MaskedTextBox.Click, AddressOf myTextBox_Click

            Me.Label = "Label"
            Me.m_prop_DefaultValue = ""
            ' Starting as Blank hides every editor. The TextType Validation that follows therefore
            ' only records the method, because no Text editor is active yet.
            Me.Type = cls_FieldProperty.TypeOfField.Blank
            Me.Validation = cls_FieldProperty.ValidationMethod.TextType
            Me.m_prop_Index = -1
            Me.m_prop_weight = 0
            Me.m_prop_VisibleAsColumn = True
            Me.m_IsValid = True
            Me.m_labelVisible = True
            m_prop_ErrorChecking = True
            m_prop_IsDeal = False

            m_prop_EditDefaultValue = False
            m_prop_EditList = False
            m_prop_EditName = False
            m_prop_EditType = False
            m_prop_EditValidation = False

            Me.RegExp_Percent = Replace("^[-+]?[0-9]\d{0,2}(\.\d{1,2})?%?$", ".", System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator)
            Me.RegExp_Percent = "^[-+]?[0-9]\d{0,2}(\.\d{1,2})?%?$"
            Me.RegExp_Phone = ("^(\(?\+?[0-9]*\)?)?[0-9_\- \(\)]*$")
            Me.RegExp_Email = "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$"
            Me.RegExp_Numeric = "^(\d|-)?(\d|,)*\.?\d*$"
        End Sub

        ''' <summary>
        ''' Only Text fields take focus here. For every other type the call does nothing.
        ''' </summary>
        Public Sub SelectMe()
            With Me
                Select Case .m_prop_Type
                    Case cls_FieldProperty.TypeOfField.Text
                        Me.myTextBox.Focus()

                End Select

            End With

        End Sub

        ''' <summary>
        ''' Each custom button reports its own number, so a handler can tell the two apart.
        ''' </summary>
        Private Sub myTextbox_ButtonCustom2Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles myTextBox.ButtonCustom2Click
            RaiseEvent TextButtonPressed(2)
        End Sub

        Private Sub myTextbox_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles myTextBox.ButtonCustomClick
            RaiseEvent TextButtonPressed(1)
        End Sub

        ''' <summary>
        ''' Enter is turned into a Tab keystroke so that focus moves to the next control. Marking
        ''' the key as handled keeps it from reaching the text box.
        ''' </summary>
        Private Sub myTextbox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles myTextBox.KeyPress
            If e.KeyChar = Chr(Keys.Enter) Then
                SendKeys.Send(vbTab)
                e.Handled = True
            Else
                e.Handled = False
            End If
        End Sub

        ''' <summary>
        ''' The dropped text replaces the current selection, or is inserted at the caret, and
        ''' Changed then reports the field's new Text.
        ''' </summary>
        Private Sub myTextbox_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles myTextBox.DragDrop
            If e.Data.GetDataPresent(DataFormats.Text, True) = True Then
                myTextBox.SelectedText = e.Data.GetData(DataFormats.Text)
                RaiseEvent Changed(Me, Me.Index, Me.Text)
            End If
        End Sub

        ''' <summary>
        ''' Only text drags are accepted, as copies. Any other data shows the no-drop cursor.
        ''' </summary>
        Private Sub myTextbox_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles myTextBox.DragEnter
            If e.Data.GetDataPresent(DataFormats.Text) Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.None
            End If
        End Sub

        Private Sub my_Namefield_Changed(ByVal Name As String) Handles my_Namefield.Changed
            RaiseEvent Changed(Me, Me.Index, Me.Text)
        End Sub

        ''' <summary>
        ''' Dropped text always goes into the surname part, whatever name parts are already filled.
        ''' </summary>
        Private Sub my_Namefield_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles my_Namefield.DragDrop
            If e.Data.GetDataPresent(DataFormats.Text, True) = True Then
                my_Namefield.Surname = e.Data.GetData(DataFormats.Text)
            End If
        End Sub

        Private Sub my_Namefield_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles my_Namefield.DragEnter
            If e.Data.GetDataPresent(DataFormats.Text) Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.None
            End If
        End Sub

        ''' <summary>
        ''' A drag starts only when a mouse button is held, some text is selected, and the pointer
        ''' has moved outside the text box's bounds. Moves within the box keep normal selection
        ''' behaviour.
        ''' </summary>
        Private Sub myTextbox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles myTextBox.MouseMove
            If e.Button = MouseButtons.None Then Exit Sub
            If myTextBox.SelectionLength = 0 Then Exit Sub
            If e.X >= 0 And e.X < myTextBox.Width And e.Y >= 0 And e.Y < myTextBox.Height Then Exit Sub

            Dim d As DataObject
            Dim eEffect As DragDropEffects

            d = New DataObject
            If myTextBox.SelectionLength > 0 Then
                d.SetData(DataFormats.Text, myTextBox.SelectedText)
            Else
                d.SetData(DataFormats.Text, myTextBox.Text)
            End If
            eEffect = DragDropEffects.Copy Or DragDropEffects.Move

            eEffect = myTextBox.DoDragDrop(d, eEffect)

            ' When the target accepts a move, the dragged text is removed from the source, so a
            ' move does not leave a duplicate behind.
            If eEffect = DragDropEffects.Move Then
                If myTextBox.SelectionLength > 0 Then
                    myTextBox.SelectedText = ""
                Else
                    myTextBox.Text = ""
                End If
            End If
        End Sub

        ''' <summary>
        ''' Every resize resets the label to a quarter of the width, for example 100 of 400 pixels,
        ''' which overrides any earlier SplitterPosition.
        ''' </summary>
        Private Sub multiField_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
            panLabelContainer.Width = Me.Width * 0.25
        End Sub

        ''' <summary>
        ''' Forwards date edits as this field's Changed, with the date selector's current text as
        ''' the data.
        ''' </summary>
        Private Sub my_DateSelector_Changed(ByVal Data As String) Handles my_DateSelector.Changed
            RaiseEvent Changed(Me, Me.Index, Me.Text)

        End Sub

        ''' <summary>
        ''' The spinners raise Selected on mouse down because they are not wired to clickMe.
        ''' </summary>
        Private Sub myNumericInteger_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles myNumericInteger.MouseDown, myNumericDouble.MouseDown
            RaiseEvent Selected(Me)
        End Sub

        ''' <summary>
        ''' One handler covers text and value changes in the text box, text area and both spinners.
        ''' Each change reports the field's overall Text.
        ''' </summary>
        Private Sub _ChangedEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles myTextBox.TextChanged, myNumericDouble.ValueChanged, myNumericInteger.ValueChanged, myTextArea.TextChanged
            RaiseEvent Changed(Me, Me.Index, Me.Text)
        End Sub

        ''' <summary>
        ''' Only CurrencyType reformats on leave. The text is reduced by common.g.Digits and, if it
        ''' is numeric, shown with the current culture's currency format. Otherwise the text is
        ''' replaced by the reduced string, and any exception leaves it as it was.
        ''' </summary>
        Private Sub myTextbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles myTextBox.Leave
            Dim strTmp As String = Me.myTextBox.Text
            If Me.m_prop_Validation = cls_FieldProperty.ValidationMethod.CurrencyType Then
                Try
                    strTmp = common.g.Digits(strTmp)
                    If IsNumeric(strTmp) Then
                        Dim d As Decimal = CDec(strTmp)
                        myTextBox.Text = FormatCurrency(d)
                        strTmp = FormatCurrency(d)
                    End If
                    myTextBox.Text = strTmp
                Catch
                End Try
            End If
        End Sub

        ''' <summary>
        ''' The name and date editors have their own Selected events, which are re-raised with this
        ''' field as the sender.
        ''' </summary>
        Private Sub my_Namefield_Selected(ByVal sender As control_NameField) Handles my_Namefield.Selected
            RaiseEvent Selected(Me)
        End Sub
        Private Sub my_DateSelector_Selected(ByVal Sender As control_DateSelector) Handles my_DateSelector.Selected
            RaiseEvent Selected(Me)
        End Sub

        ''' <summary>
        ''' Focus or clicks on the checklist, the text area, the spinners and the label panel all
        ''' count as selecting the field.
        ''' </summary>
        Private Sub myTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles my_Checklist.GotFocus, my_Checklist.Click, myTextArea.Click, myNumericDouble.Click, myNumericInteger.Click, panLabelContainer.Click
            RaiseEvent Selected(Me)
        End Sub


        ''' <summary>
        ''' IsContact and IsDeal share one backing flag as exact opposites. Setting either one
        ''' changes both.
        ''' </summary>
        Public Property IsContact() As Boolean
            Get
                Return Not m_prop_IsDeal
            End Get
            Set(ByVal value As Boolean)
                m_prop_IsDeal = Not value
            End Set
        End Property

        Public Property IsDeal() As Boolean
            Get
                Return m_prop_IsDeal
            End Get
            Set(ByVal value As Boolean)
                m_prop_IsDeal = value

            End Set
        End Property


    End Class


End Namespace
