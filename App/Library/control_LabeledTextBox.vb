' Passes the inner text box's current text to listeners through one event, both on focus and on
' every edit.
Namespace MinoNix
Public Class control_LabeledTextBox


    Public Event Text_Changed(ByVal TheText As String)

    Private Sub TextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox.Enter
        ' Fires even without an edit, so listeners get the current text on entry.
        RaiseEvent Text_Changed(TextBox.Text)
    End Sub

    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox.TextChanged
        RaiseEvent Text_Changed(TextBox.Text)
    End Sub
End Class
End Namespace
