Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_ResultsWizard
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
        Me.Control_ResultsWizard1 = New MinoNix.control_ResultsWizard()
        Me.SuspendLayout()
        '
        'Control_ResultsWizard1
        '
        Me.Control_ResultsWizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_ResultsWizard1.Location = New System.Drawing.Point(0, 0)
        Me.Control_ResultsWizard1.Name = "Control_ResultsWizard1"
        Me.Control_ResultsWizard1.Size = New System.Drawing.Size(392, 428)
        Me.Control_ResultsWizard1.TabIndex = 0
        '
        'form_ResultsWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(392, 428)
        Me.Controls.Add(Me.Control_ResultsWizard1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_ResultsWizard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "R e s u l t s   W i z a r d..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Control_ResultsWizard1 As MinoNix.control_ResultsWizard
End Class
End Namespace
