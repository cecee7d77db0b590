Namespace Library
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_link_2Tasks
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
        Me.Control_Task_Display1 = New Library.control_Task_Display
        Me.SuspendLayout()
        '
        'Control_Task_Display1
        '
        Me.Control_Task_Display1.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.Control_Task_Display1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_Task_Display1.Location = New System.Drawing.Point(0, 0)
        Me.Control_Task_Display1.Name = "Control_Task_Display1"
        Me.Control_Task_Display1.Size = New System.Drawing.Size(516, 326)
        Me.Control_Task_Display1.TabIndex = 1
        '
        'form_link_2Tasks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 326)
        Me.Controls.Add(Me.Control_Task_Display1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "form_link_2Tasks"
        Me.TitleText = "Link to tasks..."
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Control_Task_Display1 As Library.control_Task_Display
End Class
End Namespace
