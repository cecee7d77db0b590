' Dialog whose Cancel and Continue buttons close it with a Cancel or OK result, which the code
' that opened it with ShowDialog reads back.
Namespace MinoNix
Public Class form_link_2Contacts

    Private Sub rbtn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub rbtn_Continue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Continue.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
End Namespace
