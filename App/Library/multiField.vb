' A Windows Forms user control that shows a caption panel beside one editor, which FieldStyle
' picks from a text box, combo box, date selector, check box and name/contact field; the others
' stay hidden, disabled and out of the tab order. Text reads and writes whichever editor is active
' and converts per style: check box state becomes True/False strings, currency text gets
' formatted, and fixed combos are matched by prefix. Changed is raised on text key presses, text
' drops and committed combo selections, and rightClick forwards right mouse-downs from the control
' and most editors. Text, Validation and the Contact_* properties branch on the current style, so
' FieldStyle should be set before them.
#Region " Imports "

Imports DevComponents.DotNetBar
Imports System.ComponentModel
Imports DevComponents.DotNetBar.Controls

#End Region

Namespace Library
Public Class multiField
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Read by the Text getter to decide on currency formatting; assigning this field directly
    ''' skips the enabling and tinting done by the Validation setter.
    ''' </summary>
    Public myValidation As ValidationType

#Region " Enumerators "

    ''' <summary>
    ''' CheckedListBoxControl has no branch in FieldStyle or Text, so choosing it leaves every
    ''' editor hidden and Text returns an empty string.
    ''' </summary>
    Public Enum ControlStyle
        TextControl
        ComboBoxControl
        DatePickControl
        CheckBoxControl
        CheckedListBoxControl
        FixedComboBox
        ContactField
    End Enum
    ''' <summary>
    ''' Within this class only CurrencyType (the Text getter) and FormulaType (the Validation
    ''' setter) change behaviour; the other values are just stored.
    ''' </summary>
    Public Enum ValidationType
        TextType
        NumericType
        CurrencyType
        PercentageType
        DateType
        LogicalType
        EMailType
        PhoneNumberType
        IntlPhoneNumberType
        LogicalYesNoType
        LinkFileType
        LinkWebAddressType
        FormulaType
    End Enum

#End Region

#Region " Private Members "

    Private myStyle As ControlStyle
    ''' <summary>
    ''' Used by the Contact_* getters in TextControl style to pull name parts out of the text box;
    ''' any exception raised there is swallowed and the getter returns an empty string.
    ''' </summary>
    Private m_Address As clsAddress
#End Region

#Region " Public Events "
    ''' <summary>
    ''' Raised by clickMe for right-button presses on this control, the text box, the combo box, the
    ''' check box and the date selector; the name field is not wired to it.
    ''' </summary>
    Public Event rightClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Index As Integer = 0
    ''' <summary>
    ''' Kept in step with the label colours by HighlightBackground.
    ''' </summary>
    Public IsHot As Boolean = False

#End Region

#Region " Public Attributes "

    ''' <summary>
    ''' Carries the value of Text at the moment it is raised, so in currency mode the argument is
    ''' already formatted.
    ''' </summary>
    Public Event Changed(ByVal NewData As String)

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Reads as True only when the label text is near-aligned vertically; the setter also adds a
    ''' 3-pixel top margin so top-aligned captions don't touch the border.
    ''' </summary>
    Public Property LabelIsAtTop() As Boolean
        Get
            If panLabelContainer.Style.LineAlignment = StringAlignment.Near Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value Then
                panLabelContainer.Style.LineAlignment = StringAlignment.Near
                panLabelContainer.Style.MarginTop = 3
            Else
                panLabelContainer.Style.LineAlignment = StringAlignment.Center
                panLabelContainer.Style.MarginTop = 0

            End If
        End Set
    End Property

    ''' <summary>
    ''' Filling implies multiline; the single-line case fixes the height at 21 pixels, which is what
    ''' makes the Enter-to-Tab check in myTextbox_KeyPress (text box shorter than the combo box)
    ''' work.
    ''' </summary>
    Public Property TextBoxFillsControl() As Boolean
        Get
            If Me.myTextbox.Dock = DockStyle.Fill Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value Then
                Me.myTextbox.Dock = DockStyle.Fill
                Me.myTextbox.Multiline = True
            Else
                Me.myTextbox.Dock = DockStyle.Top
                Me.myTextbox.Multiline = False
                Me.myTextbox.Height = 21
            End If
            Me.Update()
        End Set
    End Property

    Private m_IsValid As Boolean
    ''' <summary>
    ''' Purely visual: False paints the caption red to yellow and True copies the container's
    ''' gradient back. It starts True from the constructor, and HighlightBackground(False) also
    ''' wipes the invalid tint.
    ''' </summary>
    Public Property IsValid() As Boolean
        Get
            Return m_IsValid
        End Get
        Set(ByVal value As Boolean)
            m_IsValid = value

            If value Then
                Me.panLabelContainer.Style.BackColor1.Color = Me.pan_Container.Style.BackColor1.Color
                Me.panLabelContainer.Style.BackColor2.Color = Me.pan_Container.Style.BackColor2.Color
            Else
                Me.panLabelContainer.Style.BackColor1.Color = Color.Red
                Me.panLabelContainer.Style.BackColor2.Color = Color.Yellow
            End If
        End Set
    End Property

    ''' <summary>
    ''' A ratio of caption width to control width, clamped to 0.1 to 0.9. For example, Width 400 and
    ''' value 0.05 becomes 0.1, giving 40 pixels. The next resize resets it to 0.25 in
    ''' multiField_SizeChanged, and a zero-width control makes the getter non-finite rather than
    ''' throwing.
    ''' </summary>
    Public Property SplitterPosition() As Double
        Get
            Return CDbl(Me.panLabelContainer.Width) / CDbl(Me.Width)
        End Get
        Set(ByVal value As Double)
            If value < 0.1 Then value = 0.1
            If value > 0.9 Then value = 0.9
            Dim m_Width As Integer = Me.Width * value
            Me.panLabelContainer.Width = m_Width
        End Set
    End Property

    Public Property Validation() As ValidationType
        Get
            Return myValidation
        End Get
        Set(ByVal Value As ValidationType)
            ' For non-formula types the text box is re-enabled only when the style is TextControl,
            ' so this setter never re-enables a text box hidden by another style.
            myValidation = Value
            ' FormulaType disables and tints the text box; any other type undoes that.
            If myValidation = ValidationType.FormulaType Then Me.myTextbox.Enabled = False : Me.myTextbox.BackColor = Color.LightSteelBlue Else Me.myTextbox.Enabled = (Me.myStyle = ControlStyle.TextControl) : Me.myTextbox.BackColor = SystemColors.Window
        End Set
    End Property

    ''' <summary>
    ''' Each style reads its own editor; a style with no case returns an empty string.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Dim m_Answer As String = ""
            Select Case Me.myStyle
                Case ControlStyle.CheckBoxControl
                    If myCheckBox.Checked Then
                        m_Answer = Boolean.TrueString
                    Else
                        m_Answer = Boolean.FalseString
                    End If
                Case ControlStyle.TextControl
                    ' In currency mode, reading Text has a side effect: numeric input such as
                    ' 1234.5 is rewritten into the text box with FormatCurrency under the current
                    ' culture, so later reads return the formatted string. Non-numeric text is
                    ' returned unchanged.
                    If myValidation = ValidationType.CurrencyType Then
                        Dim m_Val As String = Me.myTextbox.Text
                        Dim m_Dec As Decimal
                        ' If conversion or formatting throws, m_Val still holds the raw or partly
                        ' processed text and is returned as it is.
                        Try
                            If IsNumeric(m_Val) Then
                                m_Dec = CDec(m_Val)
                                Me.myTextbox.Text = FormatCurrency(m_Dec)
                                m_Val = FormatCurrency(m_Dec)
                            End If
                        Catch
                            m_Answer = m_Val
                        End Try
                        m_Answer = m_Val
                    Else
                        m_Answer = Me.myTextbox.Text
                    End If
                Case ControlStyle.ComboBoxControl, ControlStyle.FixedComboBox
                    m_Answer = Me.myComboBox.Text
                Case ControlStyle.DatePickControl
                    m_Answer = Me.my_DateSelector.Text
                Case ControlStyle.ContactField
                    m_Answer = my_Namefield.Contact
            End Select
            Return m_Answer
        End Get
        Set(ByVal Value As String)
            Select Case myStyle
                Case ControlStyle.CheckBoxControl
                    ' Only the exact strings True or Yes check the box; anything else, including
                    ' False, No or an empty string, unchecks it.
                    If Value = "True" Or Value = "Yes" Then myCheckBox.Checked = True Else myCheckBox.Checked = False
                Case ControlStyle.DatePickControl
                    ' An empty value leaves the current date untouched, and a non-date string
                    ' clears the selector's text instead of raising an error.
                    If Value.Length > 0 Then
                        If IsDate(Value) Then my_DateSelector.Value = CDate(Value) Else my_DateSelector.Text = ""
                    End If
                Case ControlStyle.TextControl
                    myTextbox.Text = Value
                    TextCheck()
                Case ControlStyle.ComboBoxControl
                    ' Clearing the selected item first lets free text that is not in the list show
                    ' in the editable combo.
                    Me.myComboBox.SelectedItem = Nothing
                    Me.myComboBox.Text = Value
                Case ControlStyle.FixedComboBox
                    ' FindString matches the first item that starts with the value, ignoring case.
                    ' With items Apple and Banana, ban selects index 1; no match returns -1, which
                    ' clears the selection.
                    Me.myComboBox.SelectedIndex = Me.myComboBox.FindString(Value)
                Case ControlStyle.ContactField
                    my_Namefield.Contact = Value
            End Select
        End Set
    End Property

    ''' <summary>
    ''' In TextControl style the getter asks m_Address to parse the text box, and in ContactField
    ''' style it asks the name field. Any failure yields an empty string. The setter only acts in
    ''' ContactField style and trims the value; a Nothing value throws inside the Try and is
    ''' ignored.
    ''' </summary>
    Public Property Contact_FirstName() As String
        Get
            Dim m_Value As String = ""
            Try
                If myStyle = ControlStyle.TextControl Then
                    m_Value = m_Address(myTextbox.Text)
                ElseIf myStyle = ControlStyle.ContactField Then
                    m_Value = my_Namefield.Contact_FirstName
                End If
            Catch ex As Exception

            End Try
            Return m_Value
        End Get
        Set(ByVal Value As String)
            If myStyle = ControlStyle.ContactField Then
                Try
                    my_Namefield.Contact_FirstName = Value.Trim
                Catch ex As Exception

                End Try
            End If
        End Set
    End Property

    Public Property Contact_LastName() As String
        Get
            Dim m_Value As String = ""
            Try
                If myStyle = ControlStyle.TextControl Then
                    m_Value = m_Address.LastName(myTextbox.Text)
                ElseIf myStyle = ControlStyle.ContactField Then
                    m_Value = my_Namefield.Contact_LastName
                End If
            Catch ex As Exception

            End Try
            Return m_Value
        End Get
        Set(ByVal Value As String)
            If myStyle = ControlStyle.ContactField Then
                Try
                    my_Namefield.Contact_LastName = Value.Trim
                Catch ex As Exception

                End Try
            End If
        End Set
    End Property

    ''' <summary>
    ''' Typed as Object, so Value.Trim is late-bound; a non-string value throws inside the Try and
    ''' the salutation is left unchanged.
    ''' </summary>
    Public Property Contact_Salutation() As Object
        Get
            Dim m_Value As String = ""
            Try
                If myStyle = ControlStyle.TextControl Then
                    m_Value = m_Address.Salutation(myTextbox.Text)
                ElseIf myStyle = ControlStyle.ContactField Then
                    m_Value = my_Namefield.Contact_Salutation
                End If
            Catch ex As Exception

            End Try
            Return m_Value
        End Get
        Set(ByVal Value As Object)
            If myStyle = ControlStyle.ContactField Then
                Try
                    my_Namefield.Contact_Salutation = Value.Trim
                Catch ex As Exception

                End Try
            End If
        End Set
    End Property

    ''' <summary>
    ''' An alias for the Text setter, so its effect depends on the FieldStyle in force when it is
    ''' assigned.
    ''' </summary>
    Public WriteOnly Property DefaultValue() As String
        Set(ByVal Value As String)
            Me.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Replaces the combo list with caret-separated entries, each trimmed. For example, " Red
    ''' ^Green^^Blue" gives Red, Green, an empty item and Blue. It works in any style and ends with
    ''' no selection.
    ''' </summary>
    Public WriteOnly Property Values() As String
        Set(ByVal Value As String)
            Dim m_Values() As Object = Split(Value, "^", -1, CompareMethod.Text)
            Dim i As Integer
            Me.myComboBox.Items.Clear()
            Me.myComboBox.BeginUpdate()
            For i = 0 To m_Values.GetUpperBound(0)
                Me.myComboBox.Items.Add((Trim(m_Values(i))))
            Next
            Me.myComboBox.EndUpdate()
            Me.myComboBox.SelectedIndex = -1
        End Set
    End Property

    ''' <summary>
    ''' The getter strips every "..." from the caption; the setter shows the control for any caption
    ''' and hides the whole control when the caption is empty.
    ''' </summary>
    Public Property mLabel() As String
        Get
            Dim m_Answer As String = Replace(Me.panLabelContainer.Text, "...", "")
            Return m_Answer
        End Get
        Set(ByVal value As String)
            Visible = True
            Me.panLabelContainer.Text = value : Me.panLabelContainer.Visible = True
            If value = "" Then Me.Visible = False
        End Set
    End Property

    ''' <summary>
    ''' Every editor is first hidden, disabled and removed from tab order, and then only the chosen
    ''' one is turned back on. Switching clears the text box and combo text, unchecks the check box
    ''' and resets the name field, while combo items and the date value survive.
    ''' </summary>
    Public Property FieldStyle() As ControlStyle
        Get
            Return Me.myStyle
        End Get
        Set(ByVal Value As ControlStyle)
            myTextbox.Visible = False : myTextbox.Enabled = False : myTextbox.TabStop = False
            my_DateSelector.Visible = False : my_DateSelector.Enabled = False : my_DateSelector.TabStop = False
            Me.myComboBox.Visible = False : Me.myComboBox.Enabled = False : Me.myComboBox.TabStop = False
            Me.myCheckBox.Visible = False : Me.myCheckBox.Enabled = False : Me.myCheckBox.TabStop = False
            Me.my_Namefield.Visible = False : Me.my_Namefield.Enabled = False : Me.my_Namefield.TabStop = False

            Me.myStyle = Value
            Select Case Value
                Case ControlStyle.TextControl
                    Me.myTextbox.Visible = True : Me.myTextbox.Enabled = True : Me.myTextbox.TabStop = True
                    myTextbox.Text = ""
                    ' The text box becomes multiline when it is taller than 1.5 combo heights;
                    ' with a 21-pixel combo, anything above 31.5 pixels qualifies.
                    If myTextbox.Height > myComboBox.Height * 1.5 Then
                        myTextbox.Multiline = True
                    Else
                        myTextbox.Multiline = False
                    End If
                Case ControlStyle.ComboBoxControl, ControlStyle.FixedComboBox
                    Me.myComboBox.Visible = True : Me.myComboBox.Enabled = True : Me.myComboBox.TabStop = True
                    Me.myComboBox.Dock = DockStyle.Fill
                    Me.myComboBox.Text = ""
                    If Value = ControlStyle.ComboBoxControl Then Me.myComboBox.DropDownStyle = ComboBoxStyle.DropDown Else Me.myComboBox.DropDownStyle = ComboBoxStyle.DropDownList
                Case ControlStyle.CheckBoxControl
                    myCheckBox.Visible = True : Me.myCheckBox.Enabled = True
                    Me.myCheckBox.Checked = False : Me.myCheckBox.TabStop = True
                    Me.myCheckBox.Dock = DockStyle.Fill
                Case ControlStyle.DatePickControl
                    my_DateSelector.Visible = True : my_DateSelector.Enabled = True : my_DateSelector.TabStop = True
                    my_DateSelector.Dock = DockStyle.Fill
                    ' The popup colours are copied from the caption style at switch time, so later
                    ' caption style changes don't reach the date popup until FieldStyle is set
                    ' again.
                    Me.my_DateSelector.Popup_BackColor = Me.panLabelContainer.Style.BorderColor.Color
                    Me.my_DateSelector.Popup_Forecolor = Me.panLabelContainer.Style.ForeColor.Color
                Case ControlStyle.ContactField
                    Me.my_Namefield.Visible = True : Me.my_Namefield.Enabled = True : Me.my_Namefield.TabStop = True
                    Me.my_Namefield.Dock = DockStyle.Fill

                    Me.my_Namefield.Reset()
            End Select

        End Set
    End Property

#End Region

#Region " Public Methods and Interfaces "

    ''' <summary>
    ''' Turning the highlight off sets both gradient colours to an empty Color instead of restoring
    ''' the IsValid colours, so it also removes a red/yellow invalid tint.
    ''' </summary>
    Public Sub HighlightBackground(ByVal Highlighted As Boolean)
        If Highlighted Then
            Me.panLabelContainer.Style.BackColor1.Color = Color.White
            Me.panLabelContainer.Style.BackColor2.Color = Color.Orange
            Me.IsHot = True
        Else
            Me.panLabelContainer.Style.BackColor1.Color = Nothing
            Me.panLabelContainer.Style.BackColor2.Color = Nothing
            Me.IsHot = False
        End If
    End Sub

    ''' <summary>
    ''' Serves both this control's own MouseDown and the editor handlers added in the constructor,
    ''' so sender is whichever control was clicked, not necessarily this one.
    ''' </summary>
    Private Sub clickMe(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            RaiseEvent rightClick(sender, e)
        End If
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The handlers can only be attached after InitializeComponent has created the editors.
        AddHandler myTextbox.MouseDown, AddressOf clickMe
        AddHandler myComboBox.MouseDown, AddressOf clickMe
        AddHandler myCheckBox.MouseDown, AddressOf clickMe
        AddHandler my_DateSelector.MouseDown, AddressOf clickMe
        ' Add any initialization after the InitializeComponent() call.
        m_IsValid = True
    End Sub

    ''' <summary>
    ''' Only the text style takes focus here; for any other style the call does nothing.
    ''' </summary>
    Public Sub SelectMe()
        Select Case Me.myStyle
            Case ControlStyle.TextControl
                Me.myTextbox.Focus()
        End Select
    End Sub

#End Region

#Region " Text Box Support Code "

    ''' <summary>
    ''' KeyPress fires before the character is inserted, so TextCheck and the Changed argument both
    ''' see the text as it was before this keystroke.
    ''' </summary>
    Private Sub myTextbox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles myTextbox.KeyPress
        TextCheck()
        If e.KeyChar = ControlChars.Cr Then
            Dim m_Autotab As Boolean
            ' A text box shorter than the combo box counts as single-line: Enter is turned into a
            ' Tab to move to the next field and then swallowed. Taller boxes let Enter through as
            ' a new line.
            m_Autotab = (myTextbox.Height < myComboBox.Height)
            If m_Autotab Then
                System.Windows.Forms.SendKeys.Send(vbTab)
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = False
        End If
        RaiseEvent Changed(Me.Text)
    End Sub

    ''' <summary>
    ''' Tints the box Linen when it holds more than 30 characters or any CR/LF pair, for example 31
    ''' characters; otherwise white. This overrides the colour set by the Validation setter.
    ''' </summary>
    Sub TextCheck()
        If Me.myTextbox.TextLength > 30 Or InStr(Me.myTextbox.Text, vbCrLf, CompareMethod.Text) > 0 Then
            Me.myTextbox.BackColor = Color.Linen
        Else
            Me.myTextbox.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' The drop inserts at the caret or replaces the selection, then recolours and raises Changed
    ''' with the resulting text.
    ''' </summary>
    Private Sub myTextbox_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles myTextbox.DragDrop
        '  Make certain we can retrieve the format of the value within the DragDrop event.
        If e.Data.GetDataPresent(DataFormats.Text, True) = False Then
            Exit Sub
        End If
        ' Replace any currently selected text with the dragged item that the
        '  DragEnter event determined could be accepted.
        Me.myTextbox.SelectedText = CType(e.Data.GetData(DataFormats.Text), String)
        TextCheck()
        RaiseEvent Changed(Me.Text)
    End Sub

    Private Sub myTextbox_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles myTextbox.DragEnter
        ' The DragEnter event indicates to Windows the type of data that
        '  will be accepted for the drop that you are currently dragging a
        '  control over.  
        If e.Data.GetDataPresent(DataFormats.Text) = True Then
            ' In order for a drop to be accepted, set the effect shown to the
            '  user as to what operation will be undertaken during the drop.
            e.Effect = DragDropEffects.Copy
        Else
            ' If a drop is not allowed as the format is not supported,
            '  then do not display any effect.
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Unlike the text box drop, a drop on the name field replaces the whole contact and raises no
    ''' Changed event.
    ''' </summary>
    Private Sub my_Namefield_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles my_Namefield.DragDrop
        '  Make certain we can retrieve the format of the value within the DragDrop event.
        If e.Data.GetDataPresent(DataFormats.Text, True) = False Then
            Exit Sub
        End If
        ' Replace the contact with the dragged item that the
        '  DragEnter event determined could be accepted.
        Me.my_Namefield.Contact = e.Data.GetData(DataFormats.Text)
    End Sub

    Private Sub my_Namefield_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles my_Namefield.DragEnter
        ' The DragEnter event indicates to Windows the type of data that
        '  will be accepted for the drop that you are currently dragging a
        '  control over.  
        If e.Data.GetDataPresent(DataFormats.Text) = True Then
            ' In order for a drop to be accepted, set the effect shown to the
            '  user as to what operation will be undertaken during the drop.
            e.Effect = DragDropEffects.Copy
        Else
            ' If a drop is not allowed as the format is not supported,
            '  then do not display any effect.
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' A drag starts only while a button is held, text is selected and the pointer has left the
    ''' text box bounds, so ordinary selection by dragging inside the box is not disturbed.
    ''' </summary>
    Private Sub myTextbox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles myTextbox.MouseMove
        '  When no mouse button is pressed during the move, do not start a
        '  drag operation.
        If e.Button = MouseButtons.None Then Return

        '  If no text has been selected, there is no data to drag, so exit
        '  the event procedure.
        If Me.myTextbox.SelectionLength = 0 Then Return

        '  While the mouse is still inside the text box no action is taken;
        '  once it leaves the text box, the text is dragged.
        If e.X >= 0 And e.X < Me.myTextbox.Width And e.Y >= 0 And e.Y < Me.myTextbox.Height Then
            Return
        End If

        '  The selected text is placed into a DataObject, which is the common
        '  object used between controls for transfering data through the
        '  DoDragDrop method.
        Dim MyTextData As New DataObject
        If Me.myTextbox.SelectionLength > 0 Then
            MyTextData.SetData(DataFormats.Text, Me.myTextbox.SelectedText)
        Else
            MyTextData.SetData(DataFormats.Text, Me.myTextbox.Text)
        End If
        '  Two effects are allowed: copying the data into the target control
        '  and moving it there. The DoDragDrop method returns the effect the
        '  target control performed during the drop.

        Dim DragEffect As DragDropEffects = DragDropEffects.Copy Or DragDropEffects.Move
        DragEffect = Me.myTextbox.DoDragDrop(MyTextData, DragEffect)

        '  If the text was moved, remove it from this text box.

        If DragEffect = DragDropEffects.Move Then
            If Me.myTextbox.SelectionLength > 0 Then
                Me.myTextbox.SelectedText = ""
            Else
                Me.myTextbox.Text = ""
            End If
        End If
    End Sub

#End Region

#Region " Container Support "

    ''' <summary>
    ''' Every resize forces the caption back to a quarter of the width, for example 100 of 400
    ''' pixels, overriding any SplitterPosition set earlier.
    ''' </summary>
    Private Sub multiField_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Me.panLabelContainer.Width = Me.Width * 0.25
    End Sub

#Region " Click Effect "
    ''' <summary>
    ''' In text style, clicking the caption opens a larger editor on a copy of the text. Cancel
    ''' discards edits, and OK copies the text back and recolours the box. Neither path raises
    ''' Changed.
    ''' </summary>
    Private Sub panLabelContainer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles panLabelContainer.Click
        If Me.myStyle = ControlStyle.TextControl Then
            Dim m_Form As New formTextEditor
            m_Form.TextBox1.Text = myTextbox.Text

            If m_Form.ShowDialog() = DialogResult.Cancel Then
                m_Form.Dispose()
                Exit Sub
            End If

            myTextbox.Text = m_Form.TextBox1.Text
            TextCheck()
            m_Form.Dispose()
            m_Form = Nothing
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for user picks, so setting Text, Values or SelectedIndex
    ''' from code does not raise Changed.
    ''' </summary>
    Private Sub myComboBox_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles myComboBox.SelectionChangeCommitted
        RaiseEvent Changed(Me.Text)
    End Sub
#End Region

#End Region

End Class
End Namespace
