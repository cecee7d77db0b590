' Dialog wrapping a task display control: loading calls TasksOnly on it, and the control's
' Canceled or Continued event closes the form with Cancel or OK.
Imports DevComponents.DotNetBar.Controls
Namespace MinoNix
Public Class form_link_2Tasks

    Private Sub form_link_2Tasks_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Control_Task_Display1.TasksOnly()

    End Sub

    Private Sub Control_Task_Display1_Canceled() Handles Control_Task_Display1.Canceled
        ' A ShowDialog caller reads this result to tell cancelling from continuing.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Control_Task_Display1_Continued() Handles Control_Task_Display1.Continued
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
End Namespace
