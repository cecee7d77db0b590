' Edits one numbered campaign script: a name chosen or typed in a combo box, the script body in a
' text box, and its text and background colors from two color pickers. Display_Campaign and the
' Script* properties push values into the controls, and user edits flow back out through the
' single ScriptChanged event, which carries all five current values each time. The public Bypass
' flag is set around programmatic changes so the control change handlers stay silent. Field
' buttons built from the contact template's labels insert «Label» placeholders at the caret.
Imports DevComponents.DotNetBar
Public Class control_ScriptEditor
    ''' <summary>
    ''' Listeners get the whole current state (number, name, text, colors) rather than just the
    ''' value that changed.
    ''' </summary>
    Public Event ScriptChanged(ByVal ScriptNumber As Integer, ByVal Name As String, ByVal Text As String, ByVal Forecolor As System.Drawing.Color, ByVal BackColor As System.Drawing.Color)

    ''' <summary>
    ''' The default 0 matches no case in Display_Campaign, so an unnumbered editor is simply reset.
    ''' </summary>
    Private m_ScriptNumber As Integer = 0
    Public Property ScriptNumber() As Integer
        Get
            Return m_ScriptNumber
        End Get
        Set(ByVal value As Integer)
            m_ScriptNumber = value
            Try
                ' The caption follows the number, for example 2 gives "Script 2:".
                lbl_ScriptNumber.Text = "Script " & value.ToString & ":"
            Catch ex As Exception

            End Try
        End Set
    End Property


    Public Property ScriptName() As String
        Get
            Try
                Return ComboBoxRecipient.Text
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                ' Bypass is set around the assignment so the combo's TextChanged handler does not
                ' raise ScriptChanged. It is left False afterwards, whatever it was before.
                Bypass = True
                ComboBoxRecipient.Text = value
                Bypass = False
            Catch ex As Exception

            End Try
        End Set
    End Property


    Public Property ScriptText() As String
        Get
            Try
                Return txt_Script.Text
            Catch ex As Exception
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                Bypass = True
                txt_Script.Text = value
                Bypass = False
            Catch ex As Exception

            End Try

        End Set
    End Property


    Public Property ScriptForeColor() As System.Drawing.Color
        Get
            Try
                Return txt_Script.ForeColor

            Catch ex As Exception
                ' If the text box color cannot be read, the picker is cleared to Empty under
                ' Bypass and Empty is returned.
                Bypass = True
                ColorPickerButton_Forecolor.SelectedColor = System.Drawing.Color.Empty
                Bypass = False
                Return System.Drawing.Color.Empty
            End Try
        End Get
        Set(ByVal value As System.Drawing.Color)
            Try
                ' The text box gets the color directly. The picker is then updated under Bypass,
                ' so its SelectedColorChanged handler applies the same color again but raises no
                ' event.
                txt_Script.ForeColor = value
                Bypass = True
                ColorPickerButton_Forecolor.SelectedColor = value
                Bypass = False
            Catch ex As Exception

            End Try
        End Set
    End Property


    Public Property ScriptBackColor() As System.Drawing.Color
        Get
            Try
                Return txt_Script.BackColor

            Catch ex As Exception
                Bypass = True
                ColorPickerButton_Backcolor.SelectedColor = System.Drawing.Color.Empty
                Bypass = False
                Return System.Drawing.Color.Empty
            End Try
        End Get
        Set(ByVal value As System.Drawing.Color)
            Try
                txt_Script.BackColor = value
                Bypass = True
                ColorPickerButton_Backcolor.SelectedColor = value
                Bypass = False

            Catch ex As Exception

            End Try
        End Set
    End Property

    ''' <summary>
    ''' Copies the campaign's Script1, Script2 or Script3 fields into the controls, chosen by
    ''' ScriptNumber. Each property setter guards its own change with Bypass, so loading a campaign
    ''' does not report edits back.
    ''' </summary>
    Public Sub Display_Campaign(ByVal TheCampaign As MinoNix.cls_Campaign)
        Bypass = True
        Select Case m_ScriptNumber

            Case 1
                ScriptForeColor = TheCampaign.Script1TextColor
                ScriptBackColor = TheCampaign.Script1Backcolor
                ScriptName = TheCampaign.Script1Name
                ScriptText = TheCampaign.Script1
            Case 2
                ScriptForeColor = TheCampaign.Script2TextColor
                ScriptBackColor = TheCampaign.Script2Backcolor
                ScriptName = TheCampaign.Script2Name
                ScriptText = TheCampaign.Script2
            Case 3
                ScriptForeColor = TheCampaign.Script3TextColor
                ScriptBackColor = TheCampaign.Script3Backcolor
                ScriptName = TheCampaign.Script3Name
                ScriptText = TheCampaign.Script3
            ' Any number other than 1 to 3, including the default 0, clears the editor.
            Case Else
                Reset()
        End Select

        Bypass = False
    End Sub

    ''' <summary>
    ''' Clears name, text and both colors without raising ScriptChanged. The recipient list and
    ''' field buttons are kept.
    ''' </summary>
    Public Sub Reset()
        Bypass = True
        ComboBoxRecipient.Text = ""
        txt_Script.Text = ""
        ScriptBackColor = System.Drawing.Color.Empty
        ScriptForeColor = System.Drawing.Color.Empty
        Bypass = False
    End Sub

    Private Sub _LoadScriptRecipients()
        'fill ScriptRecipients
        ComboBoxRecipient.Items.Clear()
        Dim Parts() As String
        Try
            ' The resource holds one recipient per line, split on CRLF. A trailing newline would
            ' add an empty item. The list is cleared first, so calling this again does not
            ' duplicate entries.
            Parts = Split(My.Resources.Script_Recipients, vbNewLine)
            For Each Part As String In Parts
                ComboBoxRecipient.Items.Add(Part)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Click handler shared by every field button. The button's Tag holds the plain «Label» text to
    ''' insert. A sender that is not a ButtonItem, or an empty Tag, does nothing.
    ''' </summary>
    Private Sub _Insert_Script_Field(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim s As String = ""
        Dim p As Integer
        Try
            s = DirectCast(sender, DevComponents.DotNetBar.ButtonItem).Tag
        Catch ex As Exception
            Exit Sub
        End Try
        If IsNothing(s) Then Exit Sub
        'got to insert
        If s.Length = 0 Then Exit Sub

        ' The caret position is saved first because replacing Text can move the caret.
        p = txt_Script.SelectionStart
        txt_Script.Text = txt_Script.Text.Insert(txt_Script.SelectionStart, s)

        Me.ActiveControl = txt_Script
        ' The caret is placed after the insert. For example, with "Hi there", caret 3 and tag
        ' "«Name»" (6 chars), the text becomes "Hi «Name»there" with the caret at 9.
        txt_Script.SelectionStart = p + s.Length

        ' This raise does not check Bypass. The Text assignment above also fires
        ' txt_Script_TextChanged.
        RaiseEvent ScriptChanged(m_ScriptNumber, ComboBoxRecipient.Text, txt_Script.Text, txt_Script.ForeColor, txt_Script.BackColor)
    End Sub

    ''' <summary>
    ''' Clears the fields, reloads recipients and rebuilds the field buttons from the global contact
    ''' template. When no global object exists, the existing field buttons are left untouched.
    ''' </summary>
    Public Sub ScriptReset()
        Reset()
        _LoadScriptRecipients()
        If IsNothing(MinoNix.common.g) Then Exit Sub
        'set all script buttonItems
        Dim bi As DevComponents.DotNetBar.ButtonItem
        ' Same loop as Load_Template_FieldNames, clearing the existing field items first.
        rbtn_insertFields.SubItems.Clear()
        For x As Integer = 1 To MinoNix.cls_Template.FieldCount
            If MinoNix.common.g.Contact_Template.Label(x).Length > 0 Then
                'insert script button place holder
                bi = New DevComponents.DotNetBar.ButtonItem

                ' The Text uses DotNetBar markup to show the guillemets in red. The Tag keeps the
                ' unmarked placeholder that gets inserted.
                bi.Text = "<font color='#ED1C24'>«</font>" & MinoNix.common.g.Contact_Template.Label(x) & "<font color='#ED1C24'>»</font>"
                bi.Tag = "«" & MinoNix.common.g.Contact_Template.Label(x) & "»"
                AddHandler bi.Click, AddressOf _Insert_Script_Field
                rbtn_insertFields.SubItems.Add(bi)

            End If
        Next
    End Sub


    Private Sub ColorPickerButton_TextColor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerButton_Forecolor.SelectedColorChanged
        Try
            ' The color is always applied to the text box. Only user-driven changes are reported.
            txt_Script.ForeColor = ColorPickerButton_Forecolor.SelectedColor
            If Not Bypass Then
                RaiseEvent ScriptChanged(m_ScriptNumber, ComboBoxRecipient.Text, txt_Script.Text, txt_Script.ForeColor, txt_Script.BackColor)
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub ColorPickerButton_Background_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerButton_Backcolor.SelectedColorChanged
        Try
            txt_Script.BackColor = ColorPickerButton_Backcolor.SelectedColor
            If Not Bypass Then
                RaiseEvent ScriptChanged(m_ScriptNumber, ComboBoxRecipient.Text, txt_Script.Text, txt_Script.ForeColor, txt_Script.BackColor)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Fires for both typing and picking an item from the list.
    ''' </summary>
    Private Sub ComboBoxEx1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxRecipient.TextChanged
        Try
            If Not Bypass Then
                RaiseEvent ScriptChanged(m_ScriptNumber, ComboBoxRecipient.Text, txt_Script.Text, txt_Script.ForeColor, txt_Script.BackColor)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txt_Script_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Script.TextChanged
        If Not Bypass Then
            RaiseEvent ScriptChanged(m_ScriptNumber, ComboBoxRecipient.Text, txt_Script.Text, txt_Script.ForeColor, txt_Script.BackColor)
        End If
    End Sub

    ''' <summary>
    ''' Public so owners can also silence ScriptChanged while they change several values. True means
    ''' the change handlers do not raise the event.
    ''' </summary>
    Public Bypass As Boolean = False
    ''' <summary>
    ''' Runs under Bypass so filling the controls at load time raises nothing. Field buttons are
    ''' built only when a global template object exists.
    ''' </summary>
    Private Sub control_ScriptEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bypass = True
        _LoadScriptRecipients()
        Try
            If Not IsNothing(MinoNix.common.g) Then
                Load_Template_FieldNames(MinoNix.common.g.Contact_Template)
            End If
        Catch ex As Exception

        End Try

        Bypass = False
    End Sub


    ''' <summary>
    ''' A Nothing template leaves the field menu empty, since the menu is cleared before the check.
    ''' </summary>
    Public Sub Load_Template_FieldNames(ByVal TheTemplate As MinoNix.cls_Template)
        rbtn_insertFields.SubItems.Clear()
        If IsNothing(TheTemplate) Then Exit Sub
        'set all script buttonItems
        Dim bi As DevComponents.DotNetBar.ButtonItem
        ' Label indexes run from 1 to FieldCount inclusive. Fields with an empty label get no
        ' button.
        For x As Integer = 1 To MinoNix.cls_Template.FieldCount
            If TheTemplate.Label(x).Length > 0 Then
                'insert script button place holder
                bi = New DevComponents.DotNetBar.ButtonItem

                bi.Text = "<font color='#ED1C24'>«</font>" & TheTemplate.Label(x) & "<font color='#ED1C24'>»</font>"
                bi.Tag = "«" & TheTemplate.Label(x) & "»"
                AddHandler bi.Click, AddressOf _Insert_Script_Field
                rbtn_insertFields.SubItems.Add(bi)

            End If
        Next
    End Sub

    Private Sub rbtn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_reset.Click
        ' Bypass is cleared and Reset runs its own guards, then one ScriptChanged reports the
        ' cleared script.
        Bypass = False
        Reset()
        RaiseEvent ScriptChanged(m_ScriptNumber, ComboBoxRecipient.Text, txt_Script.Text, txt_Script.ForeColor, txt_Script.BackColor)
    End Sub
End Class
