Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_link_2Appt
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Control_Appointment_List1 = New MinoNix.control_Appointment_List()
        Me.SuspendLayout()
        '
        'Control_Appointment_List1
        '
        Me.Control_Appointment_List1.Date_Maximum = Nothing
        Me.Control_Appointment_List1.Date_Minimum = Nothing
        Me.Control_Appointment_List1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_Appointment_List1.Location = New System.Drawing.Point(0, 0)
        Me.Control_Appointment_List1.Name = "Control_Appointment_List1"
        Me.Control_Appointment_List1.Size = New System.Drawing.Size(686, 266)
        Me.Control_Appointment_List1.TabIndex = 0
        '
        'form_link_2Appt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 266)
        Me.Controls.Add(Me.Control_Appointment_List1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "form_link_2Appt"
        Me.TitleText = "Link to appointments..."
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Control_Appointment_List1 As MinoNix.control_Appointment_List
End Class
End Namespace
