Namespace MinoNix
''' <summary>
''' Asks for a new @Cloud storage password twice. OK is offered once both entries match; the
''' dialog then returns OK with the new password in Password.
''' </summary>
Public Class form_OptionsStoragePasswordChange
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Password As String = ""

    Private WithEvents txt_Password_New As New DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents txt_Password_Confirm As New DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents rbtn_OK As New DevComponents.DotNetBar.ButtonX
    Private WithEvents rbtn_Cancel As New DevComponents.DotNetBar.ButtonX

    Public Sub New()
        MyBase.New()
        Me.Text = "C h a n g e  P a s s w o r d"
        Me.ClientSize = New System.Drawing.Size(250, 105)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        ' Same rules as the password box of Options: at most 17 characters, shown as *.
        With txt_Password_New
            .Location = New System.Drawing.Point(7, 12)
            .Size = New System.Drawing.Size(236, 20)
            .MaxLength = 17
            .PasswordChar = "*"c
            .WatermarkText = "New Password"
        End With
        With txt_Password_Confirm
            .Location = New System.Drawing.Point(7, 40)
            .Size = New System.Drawing.Size(236, 20)
            .MaxLength = 17
            .PasswordChar = "*"c
            .WatermarkText = "Confirm New Password"
        End With
        With rbtn_OK
            .Location = New System.Drawing.Point(87, 72)
            .Size = New System.Drawing.Size(75, 23)
            .Text = "OK"
            .Enabled = False
        End With
        With rbtn_Cancel
            .Location = New System.Drawing.Point(168, 72)
            .Size = New System.Drawing.Size(75, 23)
            .Text = "Cancel"
        End With
        Me.Controls.Add(txt_Password_New)
        Me.Controls.Add(txt_Password_Confirm)
        Me.Controls.Add(rbtn_OK)
        Me.Controls.Add(rbtn_Cancel)
        Me.AcceptButton = rbtn_OK
        Me.CancelButton = rbtn_Cancel
    End Sub

    Private Sub txt_Password_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Password_New.TextChanged, txt_Password_Confirm.TextChanged
        rbtn_OK.Enabled = txt_Password_New.Text.Length > 0 AndAlso txt_Password_New.Text = txt_Password_Confirm.Text
    End Sub

    ''' <summary>
    ''' Passwords are letters and numbers only, as in Options.
    ''' </summary>
    Private Sub txt_Password_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Password_New.KeyPress, txt_Password_Confirm.KeyPress
        If Not (e.KeyChar Like "[A-Za-z0-9]" OrElse Asc(e.KeyChar) = 8) Then
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub rbtn_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_OK.Click
        Password = txt_Password_New.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub rbtn_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
End Namespace
