' A dialog that collects a subject, a message and an optional sender name and email, then hands a
' composed text body to common.g.SendMessage. On load, the name and email boxes are prefilled from
' settings. Cancel closes with a Cancel result. Contact checks its inputs, builds the body, sends
' it and closes with OK.
Imports DevComponents.DotNetBar

Namespace MinoNix
Public Class form_Message

    Private Sub rbtn_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles rbtn_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub rbtn_Contact_Click(sender As System.Object, e As System.EventArgs) Handles rbtn_Contact.Click
        ' Subject is checked before message; a failed check shows a task dialog and exits, leaving
        ' the form open for correction.
        If String.IsNullOrEmpty(cbo_Topic.Text) Then TaskDialog.Show("Subject", CType(13, eTaskDialogIcon), "A Subject is missing...", "Please provide a subject for this message.", eTaskDialogButton.Ok) : Exit Sub
        If String.IsNullOrEmpty(txt_Message.Text) Then TaskDialog.Show("Message", CType(13, eTaskDialogIcon), "There is no message...", "Please tell us more.", eTaskDialogButton.Ok) : Exit Sub

        Dim _Message As String

        Me.Cursor = Cursors.WaitCursor

        ' Name and email are optional: an empty field adds a "not supplied" line instead of
        ' blocking the send.
        If String.IsNullOrEmpty(txt_Name.Text) Then _Message = "No name was supplied." Else _Message = "This message is from " & txt_Name.Text
        If String.IsNullOrEmpty(txt_Email.Text) Then _Message = _Message & vbNewLine & "No email address was supplied." Else _Message = _Message & vbNewLine & "The email address of the sender is: " & txt_Email.Text
        _Message = _Message & vbNewLine & vbNewLine & "---------------- The Message ---------------------------" & vbNewLine & vbNewLine & txt_Message.Text & vbNewLine & vbNewLine & "---------------- End Message --------------------------" & vbNewLine

        ' The send runs under the wait cursor, and OK is set only after it returns.
        Call common.g.SendMessage(cbo_Topic.Text, _Message, True)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub

    Private Sub form_Message_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The prefilled values stay editable before sending.
        txt_Name.Text = common.g.Settings.UserInfo.Name
        txt_Email.Text = common.g.Settings.UserInfo.Email
    End Sub

End Class
End Namespace
