' Wraps a task display control in a modal dialog. On load the control is switched to list-only
' mode, and its Continued or Canceled events close the form with OK or Cancel.
Namespace Library
Public Class form_link_2Tasks

    Private Sub form_link_2Tasks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Control_Task_Display1.ListOnly()
    End Sub

    Private Sub Control_Task_Display1_Canceled() Handles Control_Task_Display1.Canceled
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Control_Task_Display1_Continued() Handles Control_Task_Display1.Continued
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
End Namespace
