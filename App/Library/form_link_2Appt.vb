' Hosts an appointment list control as a dialog, turning its Cancelled and Continued events into
' Cancel and OK results before closing.
Namespace MinoNix
Public Class form_link_2Appt

    Private Sub Control_Appointment_List1_Cancelled() Handles Control_Appointment_List1.Cancelled
        ' Setting DialogResult before Close lets the code that opened the dialog with ShowDialog
        ' see which event ended it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Control_Appointment_List1_Continued() Handles Control_Appointment_List1.Continued
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub form_link_2Appt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Calls ListOnly on load so the control is set up before the user sees it.
        Me.Control_Appointment_List1.ListOnly()
    End Sub
End Class
End Namespace
