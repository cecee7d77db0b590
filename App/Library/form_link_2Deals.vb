' Modal chooser dialog whose two buttons only set the result and close, so the caller reads
' DialogResult after ShowDialog.
Namespace MinoNix
Public Class form_Link_2Deals

    Private Sub rbtn_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Select.Click
        ' The result is set before closing so ShowDialog returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub rbtn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class
End Namespace
