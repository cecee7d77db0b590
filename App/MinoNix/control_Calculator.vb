' A numeric keypad control that builds a signed decimal number from button presses. The magnitude
' lives as text in lbl_Display and the sign separately in lbl_sign, so Value is always rebuilt
' from these two labels. Digit, point, backspace and sign buttons edit the labels directly.
' Listeners are told only through ValueChanged, raised by the close button, after which they read
' Value.
Namespace MinoNix
Public Class control_Calculator

    Private m_IsInteger As Boolean = False
    Private m_Value As Decimal = 0

    Public Event ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Property Value() As Decimal
        Get
            ' An empty display counts as 0; the sign label then negates, so "12.5" with "-" gives
            ' -12.5.
            Dim D As Decimal = If(lbl_Display.Text = "", 0D, CDec(lbl_Display.Text))
            If lbl_sign.Text = "-" Then D = -D
            Return D
        End Get
        Set(ByVal Value As Decimal)
            ' Only the magnitude goes into the display and the sign into its own label, matching
            ' how the getter splits them.
            If (Value >= 0) Then
                lbl_Display.Text = Format(Value, "")
                lbl_sign.Text = ""
            Else
                lbl_Display.Text = Format(-Value, "")
                lbl_sign.Text = "-"
            End If
        End Set
    End Property

    Public Sub AddDigit2Display(ByVal Digit As String)
        ' The 14-character cap counts digits and the point, not the sign, which sits in another
        ' label.
        If lbl_Display.Text.Length < 14 Then
            ' A lone "0", as left by Clear, is replaced rather than extended, so pressing 7 shows
            ' "7", not "07".
            If lbl_Display.Text = "0" Then
                lbl_Display.Text = Format(Digit)
            Else
                lbl_Display.Text = Format(lbl_Display.Text + Digit)
            End If
        End If
    End Sub
    Private Sub _Backspace()
        If lbl_Display.Text.Length > 0 Then
            ' Deleting the last character leaves an empty display, which Value reads as 0.
            lbl_Display.Text = Strings.Left(lbl_Display.Text, lbl_Display.Text.Length - 1)
        End If
    End Sub
    Private Sub _FlipSign()
        ' Toggles only between "-" and empty; any other sign text is left unchanged.
        If lbl_sign.Text = "-" Then
            lbl_sign.Text = ""
        ElseIf lbl_sign.Text = "" Then
            lbl_sign.Text = "-"
        End If
    End Sub
    Private Sub _Close()
    End Sub
    Private Sub control_Calculator_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Every key beeps; only Back and Enter then act.
        Beep()
        Select Case e.KeyCode
            Case Keys.Back
                _Backspace()
            Case Keys.Enter ' Return
                _Close()
            Case Else
        End Select
    End Sub

    Private Sub rbtn_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_0.Click, rbtn_1.Click, rbtn_2.Click, rbtn_3.Click, rbtn_4.Click, rbtn_5.Click, rbtn_6.Click, rbtn_7.Click, rbtn_8.Click, rbtn_9.Click
        ' The appended text comes from the button's Tag, so each digit button's Tag must hold its
        ' digit.
        Dim _RadialButtonX As DevComponents.DotNetBar.ButtonX = CType(sender, DevComponents.DotNetBar.ButtonX)
        AddDigit2Display(CStr(_RadialButtonX.Tag))
    End Sub
    Private Sub rbtn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Clear.Click
        Value = 0
    End Sub
    Private Sub rbtn_backspace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_backspace.Click
        _Backspace()
    End Sub
    Private Sub rbtn_point_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_point.Click
        If Not lbl_Display.Text.Contains(".") AndAlso lbl_Display.Text.Length < 14 Then
            lbl_Display.Text = lbl_Display.Text + "."
        End If
    End Sub
    Private Sub rbtn_close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_close.Click
        ' Typing never raises this event; only this button does.
        RaiseEvent ValueChanged(Me, New System.EventArgs())
    End Sub
    Private Sub rbtn_switchsign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_switchsign.Click
        _FlipSign()
    End Sub
End Class
End Namespace
