Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Call
    Inherits System.Windows.Forms.Form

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Control_Calling1 = New MinoNix.control_Calling()
        Me.SuspendLayout()
        '
        'Control_Calling1
        '
        Me.Control_Calling1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_Calling1.Location = New System.Drawing.Point(0, 0)
        Me.Control_Calling1.Name = "Control_Calling1"
        Me.Control_Calling1.Size = New System.Drawing.Size(1000, 700)
        Me.Control_Calling1.TabIndex = 0
        '
        'form_Call
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.Control_Calling1)
        Me.Name = "form_Call"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Call"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Control_Calling1 As MinoNix.control_Calling
End Class
End Namespace
