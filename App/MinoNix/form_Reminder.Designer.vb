Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Reminder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_Reminder))
        Me.Control_CalendarReminders1 = New MinoNix.control_CalendarReminders()
        Me.SuspendLayout()
        '
        'Control_CalendarReminders1
        '
        Me.Control_CalendarReminders1.CalendarControl = Nothing
        Me.Control_CalendarReminders1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_CalendarReminders1.Location = New System.Drawing.Point(0, 0)
        Me.Control_CalendarReminders1.Name = "Control_CalendarReminders1"
        Me.Control_CalendarReminders1.Size = New System.Drawing.Size(629, 264)
        Me.Control_CalendarReminders1.TabIndex = 0
        '
        'form_Reminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 264)
        Me.Controls.Add(Me.Control_CalendarReminders1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_Reminder"
        Me.ShowIcon = False
        Me.Text = "Reminders..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Control_CalendarReminders1 As MinoNix.control_CalendarReminders
End Class
End Namespace
