' Wraps one label and one replaceable input control into a single form field whose kind is set by
' a cls_FieldProperty. Assigning Properties clears PanelEx_ControlContainer and builds exactly one
' input for the field type, such as a text box, combo tree, date picker, slider, rating, checklist
' tree or numeric box. Because the container then holds that one control, Text, Clear,
' CheckedState and GetInputControl all read Controls(0) and branch on its runtime type to turn its
' value into a string and back. Every input's mouse, focus and change events are re-raised from
' this control with Me as sender, so callers subscribe once whatever the field type.
' Right-clicking or double-clicking the label opens a property editor and writes the edited
' properties back to a shared template.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports DevComponents.Instrumentation
Imports DevComponents.AdvTree

Namespace MinoNix
Public Class control_Field

    ''' <summary>
    ''' The events below are raised with this field as sender, never the inner input, so a listener
    ''' can read the field's Text or Properties directly from the sender.
    ''' </summary>
    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Event MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Event GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event FieldPropertyChanged(ByVal FieldProperty As cls_FieldProperty)

    Public Property EditAllowed() As Boolean
        Get
            Return m_EditAllowed
        End Get
        Set(ByVal value As Boolean)
            m_EditAllowed = value
        End Set
    End Property
    ''' <summary>
    ''' Keeps a copy of the visibility flag because the Properties setter reapplies it to the label
    ''' every time the input is rebuilt.
    ''' </summary>
    Public Property LabelVisible() As Boolean
        Get
            Return m_labelVisible
        End Get
        Set(ByVal value As Boolean)
            m_labelVisible = value
            m_label.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes through Text, so it works only for input types whose Text is a parseable
    ''' date string; common.DateAndString does the conversion both ways.
    ''' </summary>
    Friend Property ValueOfDate() As Date
        Get
            Return common.DateAndString.String2Date(Me.Text)
        End Get
        Set(ByVal value As Date)
            If (IsNothing(value)) Then Exit Property
            Me.Text = Common.DateAndString.Date2String(value, False)

        End Set
    End Property
    ''' <summary>
    ''' Returns the single input control the Properties setter placed in the container. When the
    ''' container is empty, the index throws, the exception is swallowed, and a plain new Object is
    ''' returned instead, so callers must type-check the result.
    ''' </summary>
    Public Function GetInputControl() As Object
        GetInputControl = New Object
        Try
            GetInputControl = Me.PanelEx_ControlContainer.Controls(0)
        Catch ex As Exception
        End Try
        Return GetInputControl
    End Function
    ''' <summary>
    ''' Turns whatever input is present into one string form, and the setter reads the same form
    ''' back. An empty container, or any exception thrown while reading, yields an empty string,
    ''' because Text is set to "" before the Try and the Catch discards the error.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            Text = ""
            Try

                If Me.PanelEx_ControlContainer.Controls.Count > 0 Then
                    Dim cont = Me.PanelEx_ControlContainer.Controls(0)
                    If TypeOf cont Is TextBoxX Then
                        Text = CType(cont, TextBoxX).Text

                    ElseIf TypeOf cont Is CheckBoxX Then
                        Text = CType(cont, CheckBoxX).Checked.ToString

                    ElseIf TypeOf cont Is ComboTree Then
                        ' A ComboTree with nothing selected has a null SelectedNode, so this line
                        ' throws and the getter returns "" through the Catch.
                        Text = Trim(CType(cont, ComboTree).SelectedNode.Text)

                    ElseIf TypeOf cont Is TextBoxDropDown Then
                        Text = CType(cont, TextBoxDropDown).Text
                    ElseIf TypeOf cont Is control_DateAndTime Then
                        Dim date__1 = CType(cont, control_DateAndTime).Value
                        ' An empty date control gives "" rather than a default date. Otherwise "g"
                        ' produces the culture's short date plus short time, which the setter can
                        ' parse back with IsDate.
                        If CType(cont, control_DateAndTime).IsEmpty Then Text = "" Else Text = date__1.ToString("g")
                    ElseIf TypeOf cont Is DevComponents.Editors.DateTimeAdv.DateTimeInput Then
                        Dim date__1 = CType(cont, DevComponents.Editors.DateTimeAdv.DateTimeInput).Value
                        If CType(cont, DevComponents.Editors.DateTimeAdv.DateTimeInput).IsEmpty Then Text = "" Else Text = date__1.ToShortDateString
                    ElseIf TypeOf cont Is DevComponents.DotNetBar.Controls.Slider Then
                        Text = CType(cont, DevComponents.DotNetBar.Controls.Slider).Value.ToString
                    ElseIf TypeOf cont Is DevComponents.DotNetBar.Controls.RatingStar Then
                        Text = CType(cont, DevComponents.DotNetBar.Controls.RatingStar).Rating.ToString

                    ElseIf TypeOf cont Is DevComponents.AdvTree.AdvTree Then
                        Dim tree = CType(cont, DevComponents.AdvTree.AdvTree)

                        ' Only top-level nodes are read, because the checklist builder adds only
                        ' top-level nodes. Each checked node with text is appended followed by
                        ' "^", then the trailing separator is removed; for example, A checked, B
                        ' unchecked and C checked builds "A^C^" and returns "A^C".
                        For Each node As DevComponents.AdvTree.Node In tree.Nodes
                            If node.Checked And Not String.IsNullOrWhiteSpace(node.Text) Then
                                Text = Text & node.Text & "^"
                            End If
                        Next
                        If Text.Length > 0 Then Text = Strings.Left(Text, Text.Length - 1)
                    ElseIf TypeOf cont Is control_NumericInteger Then
                        Text = CType(cont, control_NumericInteger).Text

                    ElseIf TypeOf cont Is control_NumericDecimal Then
                        Text = CType(cont, control_NumericDecimal).Text

                    ElseIf TypeOf cont Is control_NumericCurrency Then
                        Text = CType(cont, control_NumericCurrency).Text

                    ElseIf TypeOf cont Is control_JournalPanel Then
                        Text = CType(cont, control_JournalPanel).Text

                    End If

                End If
            Catch ex As Exception
            End Try
        End Get
        Set(ByVal value As String)
            ' Parses value into whichever input is present, using the same string forms the getter
            ' produces, then raises TextChanged once at the end. Any exception, such as a failed
            ' cast, skips both the assignment and the event.
            Try

                If Me.PanelEx_ControlContainer.Controls.Count > 0 Then
                    Dim cont = Me.PanelEx_ControlContainer.Controls(0)
                    If TypeOf cont Is TextBoxX Then
                        CType(cont, TextBoxX).Text = value

                    ElseIf TypeOf cont Is CheckBoxX Then
                        ' Checked is passed ByRef, so VB copies the parse result back into the
                        ' property; "True" checks the box, and any unparseable text such as "yes"
                        ' leaves it unchecked.
                        If Not Boolean.TryParse(value, CType(cont, CheckBoxX).Checked) Then
                            CType(cont, CheckBoxX).Checked = False
                        End If

                    ElseIf TypeOf cont Is ComboTree Then
                        Dim tree = CType(cont, DevComponents.DotNetBar.Controls.ComboTree)
                        ' Matching is exact and case-sensitive against node text. On a match the
                        ' setter exits at once, so the final RaiseEvent is skipped; TextChanged
                        ' still reaches listeners through the SelectedIndexChanged handler. When
                        ' nothing matches, the selection is left as it was.
                        For Each node As Node In tree.Nodes
                            If node.Text = value Then
                                tree.SelectedNode = node
                                Exit Property
                            End If
                        Next
                    ElseIf TypeOf cont Is TextBoxDropDown Then
                        CType(cont, TextBoxDropDown).Text = value
                    ElseIf TypeOf cont Is DevComponents.Editors.DateTimeAdv.DateTimeInput Then
                        ' The control is emptied first, so text that is not a date, or a date that
                        ' IsNotNewDate rejects, leaves the field blank rather than showing the
                        ' previous value.
                        CType(cont, DevComponents.Editors.DateTimeAdv.DateTimeInput).IsEmpty = True
                        If IsDate(value) Then
                            Dim Date_v = common.DateAndString.String2Date(value)
                            If common.DateAndString.IsNotNewDate(Date_v) Then
                                CType(cont, DevComponents.Editors.DateTimeAdv.DateTimeInput).Value = Date_v
                            End If
                        End If
                    ElseIf TypeOf cont Is control_DateAndTime Then
                        CType(cont, control_DateAndTime).IsEmpty = True
                        If IsDate(value) Then
                            Dim Date_v = common.DateAndString.String2Date(value)
                            If common.DateAndString.IsNotNewDate(Date_v) Then
                                CType(cont, control_DateAndTime).Value = Date_v
                            End If
                        End If

                    ElseIf TypeOf cont Is DevComponents.DotNetBar.Controls.Slider Then
                        ' Non-numeric text becomes 0. CInt rounds to the nearest even integer at
                        ' halves, so "42.6" sets 43 and "42.5" sets 42.
                        CType(cont, DevComponents.DotNetBar.Controls.Slider).Value = If(IsNumeric(value), CInt(value), 0)
                    ElseIf TypeOf cont Is DevComponents.DotNetBar.Controls.RatingStar Then
                        CType(cont, DevComponents.DotNetBar.Controls.RatingStar).Rating = If(IsNumeric(value), CInt(value), 0)

                    ElseIf TypeOf cont Is DevComponents.AdvTree.AdvTree Then
                        ' Rebuilds the checklist from scratch: every non-blank entry in
                        ' m_Properties.Items becomes an unchecked node, then each "^"-separated
                        ' part of value is checked. For "A^Z" with Items {A, B}, A is checked, B
                        ' stays unchecked, and Z is added as an extra checked node.
                        Dim v = Split(value, "^")
                        Dim tree = CType(cont, DevComponents.AdvTree.AdvTree)

                        tree.Nodes.Clear()
                        'add the list of choices if needed and check all choices
                        For Each item As String In Me.m_Properties.Items
                            If Not String.IsNullOrWhiteSpace(item) Then
                                ' Nodes are named after their item text so that FindNodeByName
                                ' below can look them up by the stored string. ElementStyle4 is
                                ' the name the checklist builder gives its node style, so this
                                ' lookup depends on that tree having been built by
                                ' _input_is_Checklist.
                                Dim node_i As New DevComponents.AdvTree.Node(item, tree.Styles("ElementStyle4"))
                                node_i.Name = item
                                node_i.CheckBoxVisible = True
                                tree.Nodes.Add(node_i)
                            End If

                        Next

                        For Each s As String In v
                            If Not String.IsNullOrWhiteSpace(s) Then
                                Dim node_i As Node = tree.FindNodeByName(s)
                                ' A stored value that is no longer among the configured items is
                                ' kept rather than dropped. It gets its own checked node with an
                                ' orange gradient style, so the user can see and uncheck it.
                                If (node_i Is Nothing) Then
                                    Dim noStyle As DevComponents.DotNetBar.ElementStyle = New ElementStyle
                                    noStyle.BackColor = Color.FromArgb(255, 99, 71)
                                    noStyle.BackColor2 = Color.FromArgb(255, 165, 0)
                                    noStyle.BackColorGradientAngle = 90
                                    noStyle.BorderBottom = eStyleBorderType.Solid
                                    noStyle.BorderBottomWidth = 1
                                    noStyle.BorderColor = System.Drawing.Color.DarkGray
                                    noStyle.BorderLeft = eStyleBorderType.Solid
                                    noStyle.BorderLeftWidth = 1
                                    noStyle.BorderRight = eStyleBorderType.Solid
                                    noStyle.BorderRightWidth = 1
                                    noStyle.BorderTop = eStyleBorderType.Solid
                                    noStyle.BorderTopWidth = 1
                                    noStyle.Class = ""
                                    noStyle.CornerDiameter = 4
                                    noStyle.CornerType = eCornerType.Square
                                    noStyle.Description = "Blue"
                                    noStyle.Name = "ElementStyle3"
                                    noStyle.PaddingBottom = 1
                                    noStyle.PaddingLeft = 1
                                    noStyle.PaddingRight = 1
                                    noStyle.PaddingTop = 1
                                    noStyle.TextColor = System.Drawing.Color.Black

                                    node_i = New DevComponents.AdvTree.Node(s, noStyle)
                                    node_i.Name = s
                                    node_i.CheckBoxVisible = True
                                    node_i.Checked = True

                                    tree.Nodes.Add(node_i)

                                Else
                                    If node_i.Text = s Then node_i.Checked = True
                                End If
                            End If
                        Next


                    ElseIf TypeOf cont Is control_NumericInteger Then
                        ' The text goes through cls_Shared.Digits before parsing. If parsing
                        ' fails, the control keeps its previous value instead of being cleared.
                        value = cls_Shared.Digits(value)
                        Dim int_return As Integer
                        If Integer.TryParse(value, int_return) Then
                            CType(cont, control_NumericInteger).Value = int_return
                        End If

                    ElseIf TypeOf cont Is control_NumericDecimal Then

                        value = cls_Shared.Digits(value)
                        Dim large_return As Decimal
                        If Decimal.TryParse(value, large_return) Then

                            CType(cont, control_NumericDecimal).Value = large_return
                        End If

                    ElseIf TypeOf cont Is control_NumericCurrency Then
                        value = cls_Shared.Digits(value)
                        Dim large_return As Decimal
                        If Decimal.TryParse(value, large_return) Then

                            CType(cont, control_NumericCurrency).Value = large_return
                        End If

                    ElseIf TypeOf cont Is control_JournalPanel Then
                        CType(cont, control_JournalPanel).Text = value
                    End If

                End If
                RaiseEvent TextChanged(Me, New System.EventArgs)
            Catch ex As Exception
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Resets the input to its empty state, using whatever each control type treats as empty, and
    ''' raises TextChanged only when an input exists. A checklist is not unchecked in place; the
    ''' whole tree is rebuilt from m_Properties.Items with every node unchecked.
    ''' </summary>
    Public Sub Clear()
        Try
            If Me.PanelEx_ControlContainer.Controls.Count > 0 Then
                Dim cont = Me.PanelEx_ControlContainer.Controls(0)
                If TypeOf cont Is TextBoxX Then
                    CType(cont, TextBoxX).Clear()

                ElseIf TypeOf cont Is CheckBoxX Then
                    CType(cont, CheckBoxX).Checked = False

                ElseIf TypeOf cont Is ComboTree Then
                    CType(cont, ComboTree).SelectedIndex = -1

                ElseIf TypeOf cont Is TextBoxDropDown Then
                    CType(cont, TextBoxDropDown).Clear()
                ElseIf TypeOf cont Is DevComponents.Editors.DateTimeAdv.DateTimeInput Then
                    CType(cont, DevComponents.Editors.DateTimeAdv.DateTimeInput).ResetValue()

                ElseIf TypeOf cont Is DevComponents.DotNetBar.Controls.Slider Then
                    ' The slider goes to its Minimum rather than 0, so it stays within the
                    ' slider's own range.
                    CType(cont, DevComponents.DotNetBar.Controls.Slider).Value = CType(cont, DevComponents.DotNetBar.Controls.Slider).Minimum

                ElseIf TypeOf cont Is DevComponents.AdvTree.AdvTree Then
                    _input_is_Checklist()
                ElseIf TypeOf cont Is DevComponents.Editors.IntegerInput Then
                    CType(cont, DevComponents.Editors.IntegerInput).Value = 0
                ElseIf TypeOf cont Is control_NumericDecimal Then
                    CType(cont, control_NumericDecimal).Clear()
                ElseIf TypeOf cont Is control_NumericCurrency Then
                    CType(cont, control_NumericCurrency).ValueObject = Nothing
                ElseIf TypeOf cont Is control_JournalPanel Then
                    CType(cont, control_JournalPanel).Clear()

                End If
                RaiseEvent TextChanged(Me, New System.EventArgs)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The one shared state behind the whole control: field type, label, descriptions, default
    ''' value and item list all come from here. The numeric inputs receive this same object in their
    ''' constructors.
    ''' </summary>
    Private m_Properties As New cls_FieldProperty
    Private m_labelText As String = ""
    Private m_index As Integer = 0
    Private m_labelVisible As Boolean = True
    Public Property Index() As Integer
        Get
            Return m_index
        End Get
        Set(ByVal value As Integer)
            m_index = value

        End Set
    End Property
    ''' <summary>
    ''' Updates the label directly but does not rebuild the input, so watermarks that were copied
    ''' from the label text when the input was built keep their old wording until Properties is
    ''' assigned again.
    ''' </summary>
    Public Property Label() As String
        Get
            Return m_labelText
        End Get
        Set(ByVal value As String)
            m_label.Text = value
            m_labelText = value
        End Set
    End Property
    Private m_LabelDockStyle As Windows.Forms.DockStyle = System.Windows.Forms.DockStyle.Left
    Private m_LabelPaddingBottom As Integer = 0
    ''' <summary>
    ''' Docking the label left aligns its text near the input's side; docking right aligns it far;
    ''' top, bottom, fill or none centre it.
    ''' </summary>
    Public Property LabelDocking() As Windows.Forms.DockStyle
        Get
            Return m_LabelDockStyle
        End Get
        Set(ByVal value As Windows.Forms.DockStyle)
            m_LabelDockStyle = value
            m_label.Dock = value
            If value = Windows.Forms.DockStyle.Left Then
                m_label.TextAlignment = System.Drawing.StringAlignment.Near
            ElseIf value = Windows.Forms.DockStyle.Right Then
                m_label.TextAlignment = System.Drawing.StringAlignment.Far
            Else
                m_label.TextAlignment = System.Drawing.StringAlignment.Center
            End If
        End Set
    End Property
    ''' <summary>
    ''' Height in pixels that every rebuild resets to. Checklist and journal inputs then raise
    ''' MinimumSize above it.
    ''' </summary>
    Private minimum_height As Integer = 25
    Private m_EditAllowed As Boolean = True

    'property on the Field type
    Public Property TypeOfField() As cls_FieldProperty.TypeOfField
        Get
            Return m_Properties.Type
        End Get
        Set(ByVal value As cls_FieldProperty.TypeOfField)
            m_Properties.Type = value
            Me.Properties = m_Properties
            Me.PanelEx_ControlContainer.Refresh()
        End Set
    End Property
    Public Property Properties() As cls_FieldProperty
        Get
            Return m_Properties

        End Get
        Set(ByVal value As cls_FieldProperty)
            m_Properties = value


            If IsNothing(value) Then Exit Property
            m_label.Visible = m_labelVisible
            m_labelText = m_Properties.Label
            m_label.Text = m_labelText
            SuperTooltip1.GetSuperTooltip(m_label).HeaderText = m_Properties.Label
            SuperTooltip1.GetSuperTooltip(m_label).BodyText = m_Properties.Description
            SuperTooltip1.GetSuperTooltip(m_label).FooterText = m_Properties.DescriptionOfEditing
            SuperTooltip1.GetSuperTooltip(m_label).FooterVisible = True
            ' MinimumSize is cleared before Height is reset, so a field that was a checklist or
            ' journal can shrink back to 25 pixels before the new builder sets its own minimum.
            Me.MinimumSize = New System.Drawing.Size(0, 0)
            Me.Height = minimum_height
            Select Case m_Properties.Type
                Case cls_FieldProperty.TypeOfField.Text
                    _input_is_Textbox()
                Case cls_FieldProperty.TypeOfField.FavoritesList
                    _input_is_ListOfFavorites()
                Case cls_FieldProperty.TypeOfField.ListOfChoices
                    _input_is_ListOfChoices()
                Case cls_FieldProperty.TypeOfField.Checkbox
                    _input_is_Checkbox()
                Case cls_FieldProperty.TypeOfField.DateField
                    _input_is_DateControl()
                Case cls_FieldProperty.TypeOfField.DateAndTime
                    _input_is_DateAndTime()
                Case cls_FieldProperty.TypeOfField.Percent
                    ' The percent slider runs from its default minimum up to 100, moving in steps
                    ' of 5.
                    _input_is_Percent(100, 5)
                Case cls_FieldProperty.TypeOfField.Rating
                    _input_is_Rating()
                Case cls_FieldProperty.TypeOfField.Checklist
                    _input_is_Checklist()
                Case cls_FieldProperty.TypeOfField.NumberInteger
                    _input_is_Integer()
                Case cls_FieldProperty.TypeOfField.NumberDecimal
                    _input_is_Decimal()
                Case cls_FieldProperty.TypeOfField.NumberCurrency
                    _input_is_Currency()
                Case cls_FieldProperty.TypeOfField.Journal
                    _input_is_JournalPanel()
                ' Unknown types end up with an empty container and a blank label. Text then reads
                ' "", and the Text setter does nothing except raise TextChanged.
                Case Else
                    _input_is_Blank()
            End Select


        End Set
    End Property
    ''' <summary>
    ''' Sets every top-level checklist box to the given state. For other field types nothing
    ''' changes, but TextChanged is still raised.
    ''' </summary>
    Public WriteOnly Property CheckedList() As Boolean
        Set(ByVal value As Boolean)
            If Me.TypeOfField = cls_FieldProperty.TypeOfField.Checklist Then
                If Me.PanelEx_ControlContainer.Controls.Count > 0 Then

                    Dim cont = Me.PanelEx_ControlContainer.Controls(0)
                    If TypeOf cont Is DevComponents.AdvTree.AdvTree Then
                        Dim tree = CType(cont, DevComponents.AdvTree.AdvTree)

                        For Each node As DevComponents.AdvTree.Node In tree.Nodes
                            node.Checked = value
                        Next
                    End If


                End If
            End If
            RaiseEvent TextChanged(Me, New System.EventArgs)
        End Set
    End Property
    ''' <summary>
    ''' The cast to control_JournalPanel is attempted only for journal fields. An empty container
    ''' throws on the index, and that exception is swallowed.
    ''' </summary>
    Friend Sub DisableJournalButtons()
        Try

            Dim cont = Me.PanelEx_ControlContainer.Controls(0)
            If m_Properties.Type = cls_FieldProperty.TypeOfField.Journal Then
                Dim journal = CType(cont, control_JournalPanel)
                journal.DisableButtons()

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Applies a checked state to checklist or checkbox fields only, raising TextChanged after the
    ''' change. Other types are left untouched, and an empty container is absorbed by the Catch.
    ''' </summary>
    Public Sub CheckedState(ByVal Checked As Boolean)
        Try
            Dim cont = Me.PanelEx_ControlContainer.Controls(0)
            If m_Properties.Type = cls_FieldProperty.TypeOfField.Checklist Then
                Dim tree = CType(cont, DevComponents.AdvTree.AdvTree)

                For Each node As DevComponents.AdvTree.Node In tree.Nodes
                    node.Checked = Checked
                Next
                RaiseEvent TextChanged(Me, New System.EventArgs)


            ElseIf m_Properties.Type = cls_FieldProperty.TypeOfField.Checkbox Then
                CType(cont, CheckBoxX).Checked = Checked
                RaiseEvent TextChanged(Me, New System.EventArgs)
            End If
        Catch ex As Exception

        End Try
    End Sub
    'this function will timestamp the current entry in a field and put the name in if provided
    Public Sub AddDatedText(ByVal EntryType As String, Optional ByVal NoteText As String = "")
        ' Builds the stamp from cls_Journalizer for the given entry type and the current time,
        ' then puts it at the top. For existing text "old", the result is the stamp, a space, the
        ' note, a CRLF, then "old", so the newest entry comes first. The Text setter raises
        ' TextChanged as well, so listeners receive it from both places.
        Dim jArray = New cls_Journalizer
        Dim DateStamp = jArray.DateTimeStamp(EntryType, Now)
        Me.Text = DateStamp & " " & NoteText & vbCrLf & Me.Text
        RaiseEvent TextChanged(Me, New System.EventArgs)
    End Sub
    Public Sub DefaultText()
        ' Routes the default through the Text setter, so each input type parses it the same way as
        ' any stored value.
        Me.Text = m_Properties.DefaultValue
    End Sub
    Private Function _clean_NoWhiteSpace(ByVal TextString As String) As String
        ' "\s" removes spaces, tabs and line breaks alike; "a b\tc" becomes "abc".
        _clean_NoWhiteSpace = System.Text.RegularExpressions.Regex.Replace(TextString, "\s", String.Empty)
        Return _clean_NoWhiteSpace
    End Function
    Public Function _clean_LettersNumbersOnly(ByVal strIn As String) As String
        ' Keeps only ASCII letters and digits; "A-1 b!" becomes "A1b", and accented letters are
        ' removed too.
        Return System.Text.RegularExpressions.Regex.Replace(strIn, "[^A-Za-z0-9]", "")

    End Function
    Public Function IsEmailAddress(ByVal EmailAddress As String) As Boolean
        If System.Text.RegularExpressions.Regex.IsMatch(EmailAddress, "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$") Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub _event_TextDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' Inserts dropped text at the caret, replacing any selection. Drops that carry no text,
        ' even after format conversion, are ignored.
        If Not e.Data.GetDataPresent(DataFormats.Text, True) Then Exit Sub
        Dim cont As TextBoxX = sender
        cont.SelectedText = e.Data.GetData(DataFormats.Text)
    End Sub
    Private Sub _event_TextDragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' Offers only Copy for incoming text. A source that asked for Move therefore sees Copy and
        ' does not delete its own selection.
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub _event_TextMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A drag starts only when a button is held, text is selected, and the pointer has left the
        ' text box's bounds. Moving inside the box therefore keeps the normal mouse selection
        ' behaviour.
        If e.Button = MouseButtons.None Then Exit Sub
        Dim tb As TextBoxX = sender
        If tb.SelectionLength = 0 Then Exit Sub

        If e.X >= 0 And e.X < tb.Width And e.Y >= 0 And e.Y < tb.Height Then Exit Sub

        Dim data As New DataObject
        If tb.SelectionLength > 0 Then
            data.SetData(DataFormats.Text, tb.SelectedText)
        Else
            data.SetData(DataFormats.Text, tb.Text)
        End If

        Dim de As DragDropEffects = DragDropEffects.Copy Or DragDropEffects.Move
        de = tb.DoDragDrop(data, de)
        ' When the target accepted a Move, the dragged text is removed from this box so that it is
        ' moved rather than duplicated.
        If de = DragDropEffects.Move Then
            If tb.SelectionLength > 0 Then
                tb.SelectedText = ""
            Else
                tb.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles the small clear button on text boxes and combo trees. Clearing this way raises
    ''' TextChanged through each control's own change event.
    ''' </summary>
    Private Sub _event_ButtonCustom2Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If TypeOf sender Is TextBoxX Then
            CType(sender, TextBoxX).Text = ""
        ElseIf TypeOf sender Is ComboTree Then
            CType(sender, ComboTree).SelectedIndex = -1
        End If
    End Sub
    Private Sub _event_valueChanged_Knob(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Control = CType(sender, KnobControl)
        If m_Properties.Type = cls_FieldProperty.TypeOfField.Percent Then
            ' Percent values are rounded down to a multiple of 5, so 47 becomes 45. The other
            ' branch subtracts Value Mod 1, which leaves whole numbers as they are.
            Control.Value = Control.Value - (Control.Value Mod 5)
        Else
            Control.Value = Control.Value - (Control.Value Mod 1)
        End If
        RaiseEvent TextChanged(Me, e)
    End Sub
    Private Sub _event_ValueChanged_Rating(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RaiseEvent TextChanged(Me, e)
    End Sub

    Private Sub _event_ValueChanged_Slider(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Control = CType(sender, DevComponents.DotNetBar.Controls.Slider)
        If m_Properties.Type = cls_FieldProperty.TypeOfField.Percent Then
            ' For percent fields the slider's own text shows the value as a whole percentage; 35
            ' is passed as 0.35 and shown as "35%", in the current culture's format.
            CType(Control, Control).Text = FormatPercent(Control.Value / 100, 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        End If
        RaiseEvent TextChanged(Me, e)
    End Sub
    Private Sub _event_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent MouseDown(Me, e)

    End Sub
    Private Sub _event_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        RaiseEvent MouseUp(Me, e)
    End Sub
    ''' <summary>
    ''' The label shows an image while its input has focus, and the lost-focus handlers remove it
    ''' again.
    ''' </summary>
    Private Sub _event_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        m_label.Image = My.Resources.field_active__5_x_20_
        RaiseEvent GotFocus(Me, e)
    End Sub
    Private Sub _event_LostFocusDecimal(ByVal sender As Object, ByVal e As System.EventArgs)
        m_label.Image = Nothing
        ' Reading Text and writing it back sends the numeric text through cls_Shared.Digits and a
        ' parse, which normalises what the user typed when they leave the box. The Text setter
        ' also raises TextChanged.
        Me.Text = Me.Text
        RaiseEvent LostFocus(Me, e)
    End Sub
    Private Sub _event_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        m_label.Image = Nothing
        RaiseEvent LostFocus(Me, e)
    End Sub
    Private Sub _event_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)


        RaiseEvent TextChanged(Me, e)
    End Sub
    ''' <summary>
    ''' Leaves the container empty, which every Controls.Count check in this class treats as no
    ''' input.
    ''' </summary>
    Private Sub _input_is_Blank()
        m_label.Text = ""
        ' Each builder suspends layout on both the field and the container, so the clear, add and
        ' dock steps produce one layout pass at the end instead of one per step.
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()

        Me.PanelEx_ControlContainer.Controls.Clear()

        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)
    End Sub
    Private Sub _input_is_Textbox()
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()

        ' Removing the old input first keeps the new control at index 0, which is the only index
        ' the rest of the class reads.
        Me.PanelEx_ControlContainer.Controls.Clear()

        Dim txtbox As New DevComponents.DotNetBar.Controls.TextBoxX
        txtbox = New DevComponents.DotNetBar.Controls.TextBoxX

        ' 
        ' 
        ' 
        txtbox.Border.Class = "TextBoxBorder"
        txtbox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        txtbox.Name = "TextBox"
        txtbox.AllowDrop = True

        ' The watermark takes the label text at build time, so the field's name shows inside an
        ' empty box even when the label is hidden.
        txtbox.WatermarkText = m_labelText

        txtbox.ButtonCustom2.Visible = True
        txtbox.ButtonCustom2.Image = My.Resources.cancel__10_x_10_
        Me.PanelEx_ControlContainer.Controls.Add(txtbox)
        txtbox.Dock = Windows.Forms.DockStyle.Fill

        AddHandler txtbox.MouseDown, AddressOf _event_MouseDown
        AddHandler txtbox.MouseUp, AddressOf _event_MouseUp
        AddHandler txtbox.GotFocus, AddressOf _event_GotFocus
        AddHandler txtbox.LostFocus, AddressOf _event_LostFocus
        AddHandler txtbox.ButtonCustom2Click, AddressOf _event_ButtonCustom2Click
        AddHandler txtbox.TextChanged, AddressOf _event_TextChanged
        AddHandler txtbox.DragEnter, AddressOf _event_TextDragEnter
        AddHandler txtbox.DragDrop, AddressOf _event_TextDragDrop
        AddHandler txtbox.MouseMove, AddressOf _event_TextMouseMove

        ' The default is assigned after the handlers are attached, so it raises this control's
        ' TextChanged as if it had been typed.
        txtbox.Text = m_Properties.DefaultValue
        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)

    End Sub
    ''' <summary>
    ''' Builds the journal input. Its inner TextBox gets the same clear button and drag-and-drop
    ''' handlers as a plain text field, while change and focus events come from the panel itself.
    ''' </summary>
    Private Sub _input_is_JournalPanel()
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()

        Me.PanelEx_ControlContainer.Controls.Clear()

        Dim JournalPanel As control_JournalPanel

        JournalPanel = New control_JournalPanel
        JournalPanel.Dock = DockStyle.Fill

        JournalPanel.TextBox.WatermarkText = m_labelText

        Me.PanelEx_ControlContainer.Controls.Add(JournalPanel)

        JournalPanel.Dock = DockStyle.Fill

        AddHandler JournalPanel.MouseDown, AddressOf _event_MouseDown
        AddHandler JournalPanel.MouseUp, AddressOf _event_MouseUp
        AddHandler JournalPanel.GotFocus, AddressOf _event_GotFocus
        AddHandler JournalPanel.LostFocus, AddressOf _event_LostFocus
        AddHandler JournalPanel.TextBox.ButtonCustom2Click, AddressOf _event_ButtonCustom2Click
        AddHandler JournalPanel.TextChanged, AddressOf _event_TextChanged
        AddHandler JournalPanel.TextBox.DragEnter, AddressOf _event_TextDragEnter
        AddHandler JournalPanel.TextBox.DragDrop, AddressOf _event_TextDragDrop
        AddHandler JournalPanel.TextBox.MouseMove, AddressOf _event_TextMouseMove

        JournalPanel.Text = m_Properties.DefaultValue
        'make sure there is a line in the text box
        Me.MinimumSize = New System.Drawing.Size(Me.Width, 75)

        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)
    End Sub
    

    Private Sub _input_is_Checkbox()
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()

        Me.PanelEx_ControlContainer.Controls.Clear()
        Dim CheckBoxX1 As New CheckBoxX
        CheckBoxX1.BackgroundStyle.Class = ""
        CheckBoxX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        CheckBoxX1.CheckBoxPosition = DevComponents.DotNetBar.eCheckBoxPosition.Left
        CheckBoxX1.Location = New System.Drawing.Point(167, 137)
        CheckBoxX1.Name = "CheckBoxX1"
        CheckBoxX1.Size = New System.Drawing.Size(25, 25)
        CheckBoxX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx_ControlContainer.Controls.Add(CheckBoxX1)

        CheckBoxX1.Dock = Windows.Forms.DockStyle.Left


        AddHandler CheckBoxX1.MouseDown, AddressOf _event_MouseDown
        AddHandler CheckBoxX1.MouseUp, AddressOf _event_MouseUp
        AddHandler CheckBoxX1.GotFocus, AddressOf _event_GotFocus
        AddHandler CheckBoxX1.LostFocus, AddressOf _event_LostFocus

        AddHandler CheckBoxX1.CheckedChanged, AddressOf _event_TextChanged

        ' An unparseable or empty default leaves the box unchecked, because TryParse writes False
        ' back through the ByRef property.
        Boolean.TryParse(m_Properties.DefaultValue, CheckBoxX1.Checked)

        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)
    End Sub
    ''' <summary>
    ''' Builds a single-choice drop-down from the non-empty entries in Items, then selects the first
    ''' node whose text equals the default exactly. SelectedIndexChanged is wired to TextChanged, so
    ''' a selection change notifies listeners.
    ''' </summary>
    Private Sub _input_is_ListOfChoices()
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()

        Me.PanelEx_ControlContainer.Controls.Clear()

        Dim comboTree1 As New ComboTree
        comboTree1.BackColor = System.Drawing.SystemColors.Window
        comboTree1.BackgroundStyle.Class = "TextBoxBorder"
        comboTree1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        comboTree1.ButtonDropDown.Visible = True
        comboTree1.ButtonDropDown.DisplayPosition = 1
        comboTree1.Size = New System.Drawing.Size(125, 22)
        comboTree1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        comboTree1.Name = "ComboTree1"
        comboTree1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        comboTree1.ButtonCustom2.Visible = True
        comboTree1.ButtonCustom2.Image = My.Resources.cancel__10_x_10_
        comboTree1.SelectionBoxStyle = DevComponents.AdvTree.eSelectionStyle.None
        Me.PanelEx_ControlContainer.Controls.Add(comboTree1)
        comboTree1.Dock = Windows.Forms.DockStyle.Top


        AddHandler comboTree1.MouseDown, AddressOf _event_MouseDown
        AddHandler comboTree1.MouseUp, AddressOf _event_MouseUp
        AddHandler comboTree1.GotFocus, AddressOf _event_GotFocus
        AddHandler comboTree1.LostFocus, AddressOf _event_LostFocus
        AddHandler comboTree1.ButtonCustom2Click, AddressOf _event_ButtonCustom2Click
        AddHandler comboTree1.SelectedIndexChanged, AddressOf _event_TextChanged

        If m_Properties.Items.Count > 0 Then
            Dim node1 As DevComponents.AdvTree.Node
            For Each firstItem As String In m_Properties.Items
                If Not String.IsNullOrEmpty(firstItem) Then
                    node1 = New DevComponents.AdvTree.Node(firstItem)
                    comboTree1.Nodes.Add(node1)
                End If
            Next
        End If

        ' Handlers are already attached, so selecting the default here raises TextChanged during
        ' the build.
        For Each Node As Node In comboTree1.Nodes
            If Node.Text = m_Properties.DefaultValue Then
                comboTree1.SelectedNode = Node
                Exit For
            End If
        Next
        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)
    End Sub
    ''' <summary>
    ''' Builds a free-text box with a drop-down list and suggest-style autocompletion. Both are
    ''' filled from the non-empty entries in Items, so the user can type anything or pick a listed
    ''' favourite.
    ''' </summary>
    Private Sub _input_is_ListOfFavorites()
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()

        Me.PanelEx_ControlContainer.Controls.Clear()
        Dim frequentlyUsedComboBox As DevComponents.DotNetBar.Controls.TextBoxDropDown
        Dim frequentlyUsedListBox As System.Windows.Forms.ListBox


        frequentlyUsedComboBox = New DevComponents.DotNetBar.Controls.TextBoxDropDown
        frequentlyUsedComboBox.BackgroundStyle.Class = "TextBoxBorder"
        frequentlyUsedComboBox.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        frequentlyUsedComboBox.ButtonClear.Visible = True
        frequentlyUsedComboBox.ButtonClear.Image = My.Resources.cancel__10_x_10_

        frequentlyUsedComboBox.ButtonDropDown.DisplayPosition = 2

        frequentlyUsedComboBox.ButtonDropDown.Visible = True
        frequentlyUsedComboBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        frequentlyUsedComboBox.Location = New System.Drawing.Point(313, 32)
        frequentlyUsedComboBox.Size = New System.Drawing.Size(216, 23)
        frequentlyUsedComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        frequentlyUsedComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        frequentlyUsedComboBox.AutoCompleteSource = AutoCompleteSource.CustomSource

        frequentlyUsedListBox = New System.Windows.Forms.ListBox()
        ' 
        ' frequentlyUsedListBox
        ' 
        '
        frequentlyUsedListBox.FormattingEnabled = True
        frequentlyUsedListBox.Size = New System.Drawing.Size(150, 95)
        frequentlyUsedListBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        ' The list box has no parent of its own; it is shown only as the drop-down of the text
        ' box.
        frequentlyUsedComboBox.DropDownControl = frequentlyUsedListBox
        Me.PanelEx_ControlContainer.Controls.Add(frequentlyUsedComboBox)
        frequentlyUsedComboBox.Dock = Windows.Forms.DockStyle.Top


        AddHandler frequentlyUsedComboBox.MouseDown, AddressOf _event_MouseDown
        AddHandler frequentlyUsedComboBox.MouseUp, AddressOf _event_MouseUp
        AddHandler frequentlyUsedComboBox.GotFocus, AddressOf _event_GotFocus
        AddHandler frequentlyUsedComboBox.LostFocus, AddressOf _event_LostFocus
        AddHandler frequentlyUsedComboBox.TextChanged, AddressOf _event_TextChanged
        AddHandler frequentlyUsedListBox.SelectedValueChanged, AddressOf _event_SelectedListItemChanged
        If m_Properties.Items.Count > 0 Then

            For Each item As String In m_Properties.Items
                If Not String.IsNullOrEmpty(item) Then
                    frequentlyUsedListBox.Items.Add(item)
                    frequentlyUsedComboBox.AutoCompleteCustomSource.Add(item)
                End If
            Next
        End If
        frequentlyUsedComboBox.Text = m_Properties.DefaultValue
        frequentlyUsedComboBox.SelectionLength = 0
        ' The watermark uses the label stored in m_Properties, not m_labelText; both come from the
        ' same property object once the Properties setter has run.
        frequentlyUsedComboBox.WatermarkText = m_Properties.Label


        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)
    End Sub
    ''' <summary>
    ''' Copies the chosen favourite into the field, closes the popup, and clears the list selection
    ''' so the same item can be chosen again. Clearing raises SelectedValueChanged once more, but
    ''' SelectedItem is then Nothing, so the text is not overwritten.
    ''' </summary>
    Public Sub _event_SelectedListItemChanged(ByVal source As Object, ByVal e As EventArgs)
        Dim listBox As ListBox = TryCast(source, ListBox)
        If Not listBox Is Nothing Then
            If Not listBox.SelectedItem Is Nothing Then
                Me.Text = CStr(listBox.SelectedItem)
            End If
            Dim comboBox As Object = Me.PanelEx_ControlContainer.Controls(0)
            Dim box = TryCast(comboBox, TextBoxDropDown)
            If Not box Is Nothing Then box.IsPopupOpen = False
            listBox.SelectedItems.Clear()
        End If

    End Sub
    Private Sub _input_is_DateAndTime()
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()

        Me.PanelEx_ControlContainer.Controls.Clear()

        Dim DateAndTimeControl As New control_DateAndTime
        DateAndTimeControl.Dock = Windows.Forms.DockStyle.Top
        Me.PanelEx_ControlContainer.Controls.Add(DateAndTimeControl)


        AddHandler DateAndTimeControl.MouseDown, AddressOf _event_MouseDown
        AddHandler DateAndTimeControl.MouseUp, AddressOf _event_MouseUp
        AddHandler DateAndTimeControl.GotFocus, AddressOf _event_GotFocus
        AddHandler DateAndTimeControl.LostFocus, AddressOf _event_LostFocus
        AddHandler DateAndTimeControl.ValueChanged, AddressOf _event_TextChanged

        ' The default string goes through String2Date, so an empty default depends on what that
        ' converter returns for an empty string.
        DateAndTimeControl.Value = common.DateAndString.String2Date(m_Properties.DefaultValue)
        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)
    End Sub
    ''' <summary>
    ''' Builds a date-only picker that has clear and today buttons and opens with Alt+Down. Its
    ''' value is read back as a short date string and written from any text that IsDate accepts.
    ''' </summary>
    Private Sub _input_is_DateControl()
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()

        Me.PanelEx_ControlContainer.Controls.Clear()
        Dim DateTimeInput1 As New DevComponents.Editors.DateTimeAdv.DateTimeInput
        ' 
        ' 
        ' 
        ' 
        ' 
        ' 
        DateTimeInput1.BackgroundStyle.Class = "DateTimeInputBackground"
        DateTimeInput1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DateTimeInput1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        DateTimeInput1.ButtonDropDown.Visible = True
        DateTimeInput1.ButtonClear.Visible = True
        DateTimeInput1.Location = New System.Drawing.Point(70, 141)
        ' 
        ' 
        ' 
        DateTimeInput1.MonthCalendar.AnnuallyMarkedDates = (New Date(-1) {})
        DateTimeInput1.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        DateTimeInput1.MonthCalendar.BackgroundStyle.Class = ""
        DateTimeInput1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DateTimeInput1.MonthCalendar.ClearButtonVisible = True
        ' 
        ' 
        ' 
        DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.Class = ""
        DateTimeInput1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        ' The calendar opens on January of the current year until a value is set.
        DateTimeInput1.MonthCalendar.DisplayMonth = New Date(Now.Year, 1, 1, 0, 0, 0, 0)
        DateTimeInput1.MonthCalendar.MarkedDates = (New Date(-1) {})
        DateTimeInput1.MonthCalendar.MonthlyMarkedDates = (New Date(-1) {})
        ' 
        ' 
        ' 
        DateTimeInput1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        DateTimeInput1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        DateTimeInput1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        DateTimeInput1.MonthCalendar.NavigationBackgroundStyle.Class = ""
        DateTimeInput1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        DateTimeInput1.MonthCalendar.TodayButtonVisible = True
        DateTimeInput1.MonthCalendar.WeeklyMarkedDays = (New System.DayOfWeek(-1) {})
        DateTimeInput1.Name = "DateTimeInput1"
        DateTimeInput1.Size = New System.Drawing.Size(175, 20)
        DateTimeInput1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        DateTimeInput1.Dock = Windows.Forms.DockStyle.Top

        Me.PanelEx_ControlContainer.Controls.Add(DateTimeInput1)

        AddHandler DateTimeInput1.MouseDown, AddressOf _event_MouseDown
        AddHandler DateTimeInput1.MouseUp, AddressOf _event_MouseUp
        AddHandler DateTimeInput1.GotFocus, AddressOf _event_GotFocus
        AddHandler DateTimeInput1.LostFocus, AddressOf _event_LostFocus

        AddHandler DateTimeInput1.ValueChanged, AddressOf _event_TextChanged

        DateTimeInput1.Value = common.DateAndString.String2Date(m_Properties.DefaultValue)
        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)
    End Sub
    Private Sub _input_is_Rating()
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()

        Me.PanelEx_ControlContainer.Controls.Clear()
        Dim RatingSet As New DevComponents.DotNetBar.Controls.RatingStar()
        Me.PanelEx_ControlContainer.Controls.Add(RatingSet)
        RatingSet.Dock = Windows.Forms.DockStyle.Fill

        AddHandler RatingSet.MouseDown, AddressOf _event_MouseDown
        AddHandler RatingSet.MouseUp, AddressOf _event_MouseUp
        AddHandler RatingSet.GotFocus, AddressOf _event_GotFocus
        AddHandler RatingSet.LostFocus, AddressOf _event_LostFocus

        AddHandler RatingSet.RatingChanged, AddressOf _event_ValueChanged_Rating
        ' A non-numeric default leaves the rating at the control's own initial value; a numeric
        ' one is rounded by CInt.
        If IsNumeric(m_Properties.DefaultValue) Then RatingSet.Rating = CInt(m_Properties.DefaultValue)
        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)
    End Sub
    ''' <summary>
    ''' MaxValue becomes the slider's Maximum and Increment becomes its Step. Value is set to 0
    ''' before the change handler is attached, so that assignment raises no event; only a numeric
    ''' default applied afterwards does.
    ''' </summary>
    Private Sub _input_is_Percent(ByVal MaxValue As Integer, ByVal Increment As Integer)
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()

        Me.PanelEx_ControlContainer.Controls.Clear()
        Dim PercentSet As New DevComponents.DotNetBar.Controls.Slider
        PercentSet.BackgroundStyle.Class = ""
        PercentSet.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        PercentSet.LabelWidth = 1
        PercentSet.FocusCuesEnabled = False
        PercentSet.LabelPosition = DevComponents.DotNetBar.eSliderLabelPosition.Right
        PercentSet.Location = New System.Drawing.Point(53, 128)
        PercentSet.Name = "Slider1"
        PercentSet.Size = New System.Drawing.Size(196, 40)
        PercentSet.Step = Increment
        PercentSet.Maximum = MaxValue
        PercentSet.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        PercentSet.Value = 0
        Me.PanelEx_ControlContainer.Controls.Add(PercentSet)
        PercentSet.Dock = Windows.Forms.DockStyle.Fill

        AddHandler PercentSet.MouseDown, AddressOf _event_MouseDown
        AddHandler PercentSet.MouseUp, AddressOf _event_MouseUp
        AddHandler PercentSet.GotFocus, AddressOf _event_GotFocus
        AddHandler PercentSet.LostFocus, AddressOf _event_LostFocus

        AddHandler PercentSet.ValueChanged, AddressOf _event_ValueChanged_Slider
        If IsNumeric(m_Properties.DefaultValue) Then PercentSet.Value = CInt(m_Properties.DefaultValue)

        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)
    End Sub
    ''' <summary>
    ''' Builds the multi-select checklist as a tiled AdvTree. It is used for first creation, from
    ''' the Properties setter, and again by Clear, so each call replaces the whole tree and loses
    ''' any check marks.
    ''' </summary>
    Private Sub _input_is_Checklist()
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()


        Me.PanelEx_ControlContainer.Controls.Clear()
        Dim AdvTree1 As New DevComponents.AdvTree.AdvTree
        Dim nodeConnector1 As New DevComponents.AdvTree.NodeConnector
        Dim Node_Style_MouseOver As New DevComponents.DotNetBar.ElementStyle
        Dim Node_Style_Selected As New DevComponents.DotNetBar.ElementStyle
        Dim Node_Style_Line As New DevComponents.DotNetBar.ElementStyle
        Dim Node_Style_Expanded As New DevComponents.DotNetBar.ElementStyle
        Dim Node_Style_Standard As New DevComponents.DotNetBar.ElementStyle
        ' 
        ' AdvTree1
        ' 
        AdvTree1.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        AdvTree1.AllowDrop = True
        AdvTree1.BackColor = System.Drawing.SystemColors.Window
        ' 
        ' 
        ' 
        AdvTree1.BackgroundStyle.Class = "TreeBorderKey"
        AdvTree1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        AdvTree1.HotTracking = True
        AdvTree1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        AdvTree1.Location = New System.Drawing.Point(12, 101)
        AdvTree1.MultiSelect = True
        AdvTree1.Name = "AdvTree1"
        AdvTree1.NodesConnector = nodeConnector1
        AdvTree1.NodeStyle = Node_Style_Expanded
        AdvTree1.NodeStyleExpanded = Node_Style_MouseOver
        AdvTree1.NodeStyleMouseOver = Node_Style_Selected
        AdvTree1.NodeStyleSelected = Node_Style_MouseOver
        AdvTree1.PathSeparator = ";"
        AdvTree1.Size = New System.Drawing.Size(310, 149)
        AdvTree1.Styles.Add(Node_Style_MouseOver)
        AdvTree1.Styles.Add(Node_Style_Selected)
        AdvTree1.Styles.Add(Node_Style_Line)
        AdvTree1.Styles.Add(Node_Style_Expanded)
        AdvTree1.Styles.Add(Node_Style_Standard)
        AdvTree1.TabIndex = 3
        AdvTree1.Text = "AdvTree1"
        AdvTree1.TileSize = New System.Drawing.Size(150, 16)
        AdvTree1.View = DevComponents.AdvTree.eView.Tile
        ' 
        ' nodeConnector1
        ' 
        nodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        ' 
        ' Node_Style_MouseOver
        ' 
        Node_Style_MouseOver.Class = ""
        Node_Style_MouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Node_Style_MouseOver.Name = "ElementStyle1"
        Node_Style_MouseOver.TextColor = System.Drawing.SystemColors.ControlText
        ' 
        ' Node_Style_Selected
        ' 
        Node_Style_Selected.BackColor = System.Drawing.Color.FromArgb(CInt((CByte((221)))), CInt((CByte((230)))), CInt((CByte((247)))))
        Node_Style_Selected.BackColor2 = System.Drawing.Color.FromArgb(CInt((CByte((138)))), CInt((CByte((168)))), CInt((CByte((228)))))
        Node_Style_Selected.BackColorGradientAngle = 90
        Node_Style_Selected.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Node_Style_Selected.BorderBottomWidth = 1
        Node_Style_Selected.BorderColor = System.Drawing.Color.DarkGray
        Node_Style_Selected.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Node_Style_Selected.BorderLeftWidth = 1
        Node_Style_Selected.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Node_Style_Selected.BorderRightWidth = 1
        Node_Style_Selected.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Node_Style_Selected.BorderTopWidth = 1
        Node_Style_Selected.Class = ""
        Node_Style_Selected.CornerDiameter = 4
        Node_Style_Selected.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Node_Style_Selected.Description = "Blue"
        Node_Style_Selected.Name = "ElementStyle2"
        Node_Style_Selected.PaddingBottom = 1
        Node_Style_Selected.PaddingLeft = 1
        Node_Style_Selected.PaddingRight = 1
        Node_Style_Selected.PaddingTop = 1
        Node_Style_Selected.TextColor = System.Drawing.Color.Black
        ' 
        ' Node_Style_Line
        ' 
        Node_Style_Line.BackColor = System.Drawing.Color.FromArgb(CInt((CByte((221)))), CInt((CByte((230)))), CInt((CByte((247)))))
        Node_Style_Line.BackColor2 = System.Drawing.Color.FromArgb(CInt((CByte((138)))), CInt((CByte((168)))), CInt((CByte((228)))))
        Node_Style_Line.BackColorGradientAngle = 90
        Node_Style_Line.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Node_Style_Line.BorderBottomWidth = 1
        Node_Style_Line.BorderColor = System.Drawing.Color.DarkGray
        Node_Style_Line.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Node_Style_Line.BorderLeftWidth = 1
        Node_Style_Line.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Node_Style_Line.BorderRightWidth = 1
        Node_Style_Line.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Node_Style_Line.BorderTopWidth = 1
        Node_Style_Line.Class = ""
        Node_Style_Line.CornerDiameter = 4
        Node_Style_Line.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Node_Style_Line.Description = "Blue"
        Node_Style_Line.Name = "ElementStyle3"
        Node_Style_Line.PaddingBottom = 1
        Node_Style_Line.PaddingLeft = 1
        Node_Style_Line.PaddingRight = 1
        Node_Style_Line.PaddingTop = 1
        Node_Style_Line.TextColor = System.Drawing.Color.Black
        ' 
        ' Node_Style_Expanded
        ' 
        Node_Style_Expanded.BackColor = System.Drawing.Color.White
        Node_Style_Expanded.BackColor2 = System.Drawing.Color.FromArgb(CInt((CByte((228)))), CInt((CByte((228)))), CInt((CByte((228)))))
        Node_Style_Expanded.BackColorGradientAngle = 90
        Node_Style_Expanded.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Node_Style_Expanded.BorderBottomWidth = 1
        Node_Style_Expanded.BorderColor = System.Drawing.Color.DarkGray
        Node_Style_Expanded.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Node_Style_Expanded.BorderLeftWidth = 1
        Node_Style_Expanded.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Node_Style_Expanded.BorderRightWidth = 1
        Node_Style_Expanded.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Node_Style_Expanded.BorderTopWidth = 1
        Node_Style_Expanded.Class = ""
        Node_Style_Expanded.CornerDiameter = 4
        Node_Style_Expanded.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Node_Style_Expanded.Description = "BlueLight"
        ' The Text setter finds this style by the name ElementStyle4 in tree.Styles when it
        ' rebuilds nodes, so renaming it breaks that lookup.
        Node_Style_Expanded.Name = "ElementStyle4"
        Node_Style_Expanded.PaddingBottom = 1
        Node_Style_Expanded.PaddingLeft = 1
        Node_Style_Expanded.PaddingRight = 1
        Node_Style_Expanded.PaddingTop = 1
        Node_Style_Expanded.TextColor = System.Drawing.SystemColors.ControlText
        ' 
        ' AdvTree1
        ' 
        Me.PanelEx_ControlContainer.Controls.Add(AdvTree1)
        AdvTree1.Dock = Windows.Forms.DockStyle.Fill
        AddHandler AdvTree1.MouseDown, AddressOf _event_MouseDown
        AddHandler AdvTree1.MouseUp, AddressOf _event_MouseUp
        AddHandler AdvTree1.GotFocus, AddressOf _event_GotFocus
        AddHandler AdvTree1.LostFocus, AddressOf _event_LostFocus
        ' Any node click is reported as a text change, including one that does not toggle a check
        ' box.
        AddHandler AdvTree1.NodeClick, AddressOf _event_TextChanged
        Dim node_firstlevel As DevComponents.AdvTree.Node
        For Each firstItem As String In m_Properties.Items
            If Not String.IsNullOrWhiteSpace(firstItem) Then
                node_firstlevel = New DevComponents.AdvTree.Node(firstItem, Node_Style_Expanded)
                ' Each node's Name equals its item text, and FindNodeByName in the Text setter
                ' relies on that to match stored values back to nodes.
                node_firstlevel.Name = firstItem
                node_firstlevel.CheckBoxVisible = True
                AdvTree1.Nodes.Add(node_firstlevel)

            End If
        Next
        ' A minimum height of 200 pixels leaves room for several tile rows; the Properties setter
        ' clears it on the next rebuild.
        Me.MinimumSize = New System.Drawing.Size(Me.Width, 200)
        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)
    End Sub
    Private Sub _input_is_Integer()
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()

        Me.PanelEx_ControlContainer.Controls.Clear()


        ' The numeric control receives the shared property object, so it reads its settings from
        ' the same source as this field.
        Dim NumericSet = New control_NumericInteger(m_Properties)

        NumericSet.WatermarkText = m_labelText

        Me.PanelEx_ControlContainer.Controls.Add(NumericSet)
        NumericSet.Dock = Windows.Forms.DockStyle.Fill

        AddHandler NumericSet.MouseDown, AddressOf _event_MouseDown
        AddHandler NumericSet.MouseUp, AddressOf _event_MouseUp
        AddHandler NumericSet.GotFocus, AddressOf _event_GotFocus
        ' Losing focus also runs the Text round-trip in _event_LostFocusDecimal, which normalises
        ' the typed number.
        AddHandler NumericSet.LostFocus, AddressOf _event_LostFocusDecimal
        AddHandler NumericSet.TextChanged, AddressOf _event_TextChanged

        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)
    End Sub
    Private Sub _input_is_Currency()
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()

        Me.PanelEx_ControlContainer.Controls.Clear()


        Dim NumericSet = New control_NumericCurrency(m_Properties)

        NumericSet.WatermarkText = m_labelText

        Me.PanelEx_ControlContainer.Controls.Add(NumericSet)
        NumericSet.Dock = Windows.Forms.DockStyle.Fill

        AddHandler NumericSet.MouseDown, AddressOf _event_MouseDown
        AddHandler NumericSet.MouseUp, AddressOf _event_MouseUp
        AddHandler NumericSet.GotFocus, AddressOf _event_GotFocus
        AddHandler NumericSet.LostFocus, AddressOf _event_LostFocusDecimal
        AddHandler NumericSet.TextChanged, AddressOf _event_TextChanged

        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)
    End Sub
    Private Sub _input_is_Decimal()
        Me.SuspendLayout()
        Me.PanelEx_ControlContainer.SuspendLayout()

        Me.PanelEx_ControlContainer.Controls.Clear()


        Dim NumericSet As New control_NumericDecimal(m_Properties)
        NumericSet.WatermarkText = m_labelText
        Me.PanelEx_ControlContainer.Controls.Add(NumericSet)
        NumericSet.Dock = Windows.Forms.DockStyle.Fill

        AddHandler NumericSet.MouseDown, AddressOf _event_MouseDown
        AddHandler NumericSet.MouseUp, AddressOf _event_MouseUp
        AddHandler NumericSet.GotFocus, AddressOf _event_GotFocus
        AddHandler NumericSet.LostFocus, AddressOf _event_LostFocusDecimal

        AddHandler NumericSet.TextChanged, AddressOf _event_TextChanged

        Me.PanelEx_ControlContainer.ResumeLayout(True)
        Me.ResumeLayout(True)
    End Sub
    ''' <summary>
    ''' Opens the property editor next to the label, unless editing has been turned off. On OK, the
    ''' property object is stored again in the deal or contact template under its Index key, then
    ''' the contact template's Install is called with the deal template.
    ''' </summary>
    Public Sub EditFieldProperty()
        If Not m_EditAllowed Then Exit Sub
        Dim Editor As New form_FieldPropertyEditor(Me)

        Dim P As System.Drawing.Point = Me.PointToScreen(m_label.Location)
        ' The editor is first held within the working area of the screen under the label, then
        ' moved so its right edge lines up with the field's right edge and its top sits just below
        ' the field.
        If (P.Y + Editor.Height) > Screen.GetWorkingArea(P).Height Then
            P.Y = Screen.GetWorkingArea(P).Height - Editor.Height
        End If
        If (P.X + Editor.Width) > Screen.GetWorkingArea(P).Width Then
            P.X = Screen.GetWorkingArea(P).Width - Editor.Width
        End If
        P.X = P.X + (Me.Width - Editor.Width)
        P.Y = P.Y + (Me.Height)

        Editor.Location = P
        If Editor.ShowDialog = Windows.Forms.DialogResult.OK Then
            If m_Properties.IsDeal Then
                ' The key is removed before the add, so the add does not fail on a key that
                ' already exists. The same property object goes back in under the same key.
                common.g.Deal_Template.FieldProperties.Remove(m_Properties.Index.ToString)
                common.g.Deal_Template.FieldProperties.Add(m_Properties, m_Properties.Index.ToString)
            ElseIf m_Properties.IsContact Then
                common.g.Contact_Template.FieldProperties.Remove(m_Properties.Index.ToString)
                common.g.Contact_Template.FieldProperties.Add(m_Properties, m_Properties.Index.ToString)
            End If
            common.g.Contact_Template.Install(common.g.Deal_Template)
        End If
    End Sub
    Private Sub m_label_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles m_label.MouseClick
        ' A right click on the label opens the same editor as a double click.
        If e.Button = Windows.Forms.MouseButtons.Right Then EditFieldProperty()
    End Sub
   
    Private Sub m_label_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles m_label.MouseDoubleClick
        EditFieldProperty()
    End Sub
    Private m_DragDropFlag As Boolean = False

    ''' <summary>
    ''' The designer-built parts, the label and the container, exist only after InitializeComponent,
    ''' so no input control exists until Properties or TypeOfField is assigned.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Height = minimum_height
    End Sub
End Class
End Namespace
