<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_PropertiesDialog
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
        Me.Control_TemplateFieldEditor1 = New SalesOfficeAdministrator.control_TemplateFieldEditor
        Me.SuspendLayout()
        '
        'Control_TemplateFieldEditor1
        '
        Me.Control_TemplateFieldEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_TemplateFieldEditor1.IsContact = True
        Me.Control_TemplateFieldEditor1.IsDeal = False
        Me.Control_TemplateFieldEditor1.Location = New System.Drawing.Point(0, 0)
        Me.Control_TemplateFieldEditor1.Name = "Control_TemplateFieldEditor1"
        Me.Control_TemplateFieldEditor1.Size = New System.Drawing.Size(301, 329)
        Me.Control_TemplateFieldEditor1.TabIndex = 0
        '
        'form_PropertiesDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(301, 329)
        Me.ControlBox = False
        Me.Controls.Add(Me.Control_TemplateFieldEditor1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_PropertiesDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Properties"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Control_TemplateFieldEditor1 As SalesOfficeAdministrator.control_TemplateFieldEditor
End Class
