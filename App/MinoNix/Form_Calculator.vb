Namespace MinoNix
Public Class form_Calculator

#Region " Properties "

    ''' <summary>
    ''' The sign lives in lbl_Sign and the display holds only the magnitude, so both labels must be
    ''' read together. The display text is parsed with the current culture.
    ''' </summary>
    Public Property Value() As Decimal
        Get
            If lbl_Sign.Text = "-" Then
                Return -CDec(lbl_Display.Text)
            Else
                Return CDec(lbl_Display.Text)
            End If
        End Get
        Set(ByVal value As Decimal)
            ' Zero is written as "0" so the next digit replaces it instead of being appended after
            ' it.
            If value = 0 Then lbl_Display.Text = "0" Else lbl_Display.Text = Math.Abs(value).ToString
            If value < 0 Then lbl_Sign.Text = "-" Else lbl_Sign.Text = ""
            ' Seeding the register lets the next operation chain from the value passed in.
            m_Register = value
        End Set
    End Property

#End Region

#Region " Data Members "

    Private m_Register As Decimal = 0
    ''' <summary>
    ''' Holds the Tag of the pending operator button. An empty string means no operator is pending.
    ''' </summary>
    Private m_Operation As String = ""
    ''' <summary>
    ''' When set, the next digit or point starts a new number instead of extending the shown result.
    ''' </summary>
    Private m_ClearBeforNextKeystroke As Boolean = False

#End Region

#Region " Button Event Handlers "

#Region " Digit Button Event Handler "

    ''' <summary>
    ''' The button Tag is used as the digit text, so each digit button's Tag must be exactly its
    ''' digit.
    ''' </summary>
    Private Sub _event_Digit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_0.Click, rbtn_1.Click, rbtn_2.Click _
    , rbtn_3.Click, rbtn_4.Click, rbtn_5.Click, rbtn_6.Click, rbtn_7.Click, rbtn_8.Click, rbtn_9.Click

        'if this application is in an "after equal" state
        If (m_ClearBeforNextKeystroke) Then
            'clean previous values before this next value
            lbl_Display.Text = 0
            lbl_Sign.Text = ""
        End If

        'if display value is zero
        If (lbl_Display.Text = "0") Then
            'replace 'existing display value with this 'button value
            lbl_Display.Text = CType(sender, DevComponents.DotNetBar.ButtonX).Tag
        Else
            'if a number exists in the display 'add to the end of it the new digit
            lbl_Display.Text = lbl_Display.Text & CType(sender, DevComponents.DotNetBar.ButtonX).Tag
        End If

        m_ClearBeforNextKeystroke = False 'reset this flag

        'position focus to the 'Equal button (best user experience) 
        'otherwise if the "back" result button has focus that makes a digit not visible 
        rbtn_equal.Focus()
    End Sub

#End Region

#Region " rbtn_backspace_Click "

    Private Sub rbtn_backspace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_backspace.Click
        'if only one digit exists in the display' set it to zero
        If lbl_Display.Text.Length = 1 Then
            ' A single character becomes "0" rather than empty, so the display always parses as a
            ' number.
            lbl_Display.Text = "0"
        Else

            'if a number exists in the display' 'remove the right most digit 
            If (lbl_Display.Text.Length > 1) Then lbl_Display.Text = Strings.Left(lbl_Display.Text, lbl_Display.Text.Length - 1)
        End If


        'position focus to the 'Equal button (best user experience) 
        'otherwise if the "back" result button has focus that makes a digit not visible 
        rbtn_equal.Focus()
    End Sub

#End Region

#Region " rbtn_point_Click "

    Private Sub rbtn_point_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_point.Click

        'if this application is in an "after equal" state
        If (m_ClearBeforNextKeystroke) Then
            'clean previous values before this next value 'this prevents the reset of before equal 
            lbl_Display.Text = 0
            lbl_Sign.Text = ""
        End If

        'if decimal point does not exist make it
        If (InStr(Me.lbl_Display.Text, System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator) = 0) Then
            ' The culture's separator is used so CDec reads it back, and it is added at most once.
            ' After a result, this gives "0" plus the separator.
            Me.lbl_Display.Text = Me.lbl_Display.Text + System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
        End If

        m_ClearBeforNextKeystroke = False 'reset this flag

        'position focus to the 'Equal button (best user experience) 
        'otherwise if the "back" result button has focus that makes a digit not visible 
        rbtn_equal.Focus()
    End Sub

#End Region

#Region " rbtn_equal_Click "

    Private Sub _event_Equal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_equal.Click

        Dim number As Decimal = CDec(lbl_Display.Text)

        If lbl_Sign.Text.Length > 0 Then
            'if display number is negative
            number = -number
        End If

        'apply the math operator to the register with the display value
        Select Case m_Operation
            Case rbtn_divide.Tag
                If number <> 0 Then
                    ' Dividing by zero sets the register to 0 instead of raising an exception.
                    m_Register = m_Register / number
                Else
                    m_Register = 0
                End If
            Case rbtn_subtract.Tag
                m_Register = m_Register - number
            Case rbtn_times.Tag
                m_Register = m_Register * number
            Case rbtn_plus.Tag
                m_Register = m_Register + number
            Case Else
                ' With no pending operator, the register simply takes the displayed number.
                m_Register = number
        End Select

        'display the value after operation in the display area
        If m_Register >= 0 Then
            lbl_Display.Text = m_Register.ToString
            lbl_Sign.Text = ""
        Else
            ' A negative result is shown as its magnitude with "-" in the sign label, e.g. -2.5
            ' shows "2.5" with sign "-".
            lbl_Display.Text = (-m_Register).ToString
            lbl_Sign.Text = "-"
        End If

        'return the state of the application to normal
        m_Operation = "" 'clean operation after click equal
        m_ClearBeforNextKeystroke = True 'set key stroke flag before a key stroke happens 

        'position focus to the 'Equal button (best user experience) 
        'otherwise if the "back" result button has focus that makes a digit not visible 
        rbtn_equal.Focus()
    End Sub

#End Region

#Region " _event_Operation_Click "

    ''' <summary>
    ''' The pending operator is applied before the new one is stored, so evaluation runs left to
    ''' right with no precedence. For example, 2 + 3 * 4 gives 5 after "*", then 20.
    ''' </summary>
    Private Sub _event_Operation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_equal.Click, rbtn_divide.Click, rbtn_plus.Click, rbtn_subtract.Click, rbtn_times.Click

        Dim Number As Decimal = CDec(lbl_Display.Text)

        If lbl_Sign.Text.Length > 0 Then
            'if display number is negative
            Number = -Number
        End If

        'apply the math operator to the register with the display value
        Select Case m_Operation
            ' These cases match the operator Tags "/", "-", "*" and "+". The times button shows
            ' "X" but its Tag is "*".
            Case rbtn_divide.Tag
                If Number <> 0 Then
                    m_Register = m_Register / Number
                Else
                    m_Register = 0
                End If
            Case rbtn_subtract.Tag
                m_Register = m_Register - Number
            Case rbtn_times.Tag
                m_Register = m_Register * Number
            Case rbtn_plus.Tag
                m_Register = m_Register + Number
            Case Else
                m_Register = Number
        End Select

        'display the value after operation in the display area
        If m_Register >= 0 Then
            lbl_Display.Text = m_Register.ToString
            lbl_Sign.Text = ""
        Else
            lbl_Display.Text = (-m_Register).ToString
            lbl_Sign.Text = "-"
        End If

        'set the math operator before operation for next calculation 
        m_Operation = CType(sender, DevComponents.DotNetBar.ButtonX).Tag

        m_ClearBeforNextKeystroke = True 'set key stroke flag before a key stroke happens

        'position focus to the 'Equal button (best user experience) 
        'otherwise if the "back" result button has focus that makes a digit not visible 
        rbtn_equal.Focus()
    End Sub

#End Region

#Region " rbtn_Clear_Click / rbtn_ClearEntry_Click "

    Private Sub rbtn_Clear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Clear.Click
        'clean up for a new operation cycle
        m_Operation = ""
        m_Register = 0
        lbl_Display.Text = "0"
        lbl_Sign.Text = ""

        'position focus to the 'Equal button (best user experience) 
        'otherwise if the "back" result button has focus that makes a digit not visible 
        rbtn_equal.Focus()
    End Sub

    Private Sub rbtn_ClearEntry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_ClearEntry.Click
        'clean up for a new operation cycle
        lbl_Display.Text = "0"
        lbl_Sign.Text = ""

        'position focus to the 'Equal button ( best user experience) 
        'otherwise if the "back" result button has focus that makes a digit not visible 
        rbtn_equal.Focus()
    End Sub

#End Region

#End Region

    Private Sub form_Calculator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The handler is attached to every ButtonX, so typed keys work whichever button holds
        ' focus.
        For Each button As DevComponents.DotNetBar.ButtonX In Controls.OfType(Of DevComponents.DotNetBar.ButtonX)()
            AddHandler button.KeyPress, AddressOf _event_KeyPress
        Next button

        'position focus to the 'Equal button (best user experience) 
        'otherwise if the "back" result button has focus that makes a digit not visible 
        rbtn_equal.Focus()
    End Sub

    ''' <summary>
    ''' Maps a typed character to the same handler its button uses by comparing it with the button
    ''' Tags.
    ''' </summary>
    Private Sub _event_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim i As Char
        i = e.KeyChar

        Select Case i
            Case rbtn_0.Tag
                _event_Digit_Click(rbtn_0, New System.EventArgs())
            Case rbtn_1.Tag
                _event_Digit_Click(rbtn_1, New System.EventArgs())
            Case rbtn_2.Tag
                _event_Digit_Click(rbtn_2, New System.EventArgs())
            Case rbtn_3.Tag
                _event_Digit_Click(rbtn_3, New System.EventArgs())
            Case rbtn_4.Tag
                _event_Digit_Click(rbtn_4, New System.EventArgs())
            Case rbtn_5.Tag
                _event_Digit_Click(rbtn_5, New System.EventArgs())
            Case rbtn_6.Tag
                _event_Digit_Click(rbtn_6, New System.EventArgs())
            Case rbtn_7.Tag
                _event_Digit_Click(rbtn_7, New System.EventArgs())
            Case rbtn_8.Tag
                _event_Digit_Click(rbtn_8, New System.EventArgs())
            Case rbtn_9.Tag
                _event_Digit_Click(rbtn_9, New System.EventArgs())
            Case rbtn_plus.Tag
                _event_Operation_Click(rbtn_plus, New System.EventArgs())
            Case rbtn_subtract.Tag
                _event_Operation_Click(rbtn_subtract, New System.EventArgs())
            Case rbtn_divide.Tag
                _event_Operation_Click(rbtn_divide, New System.EventArgs())
            Case rbtn_times.Tag
                _event_Operation_Click(rbtn_times, New System.EventArgs())
            Case rbtn_point.Tag
                rbtn_point_Click(rbtn_point, New System.EventArgs())
            ' The backspace Tag is the word "Back", which no single character matches, so the key
            ' is matched by its character code.
            Case ChrW(Keys.Back)
                rbtn_backspace_Click(rbtn_backspace, New System.EventArgs())
            Case rbtn_Clear.Tag
                rbtn_Clear_Click(rbtn_Clear, New System.EventArgs())
            Case rbtn_ClearEntry.Tag
                rbtn_ClearEntry_Click(rbtn_ClearEntry, New System.EventArgs())
            Case "="
                _event_Equal_Click(rbtn_equal, New System.EventArgs())
            Case Else
                Beep()
        End Select

        rbtn_equal.Focus()
    End Sub

    Private Sub rbtn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Save.Click
        ' The caller reads Value only after an OK result. Cancel leaves the result as Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
