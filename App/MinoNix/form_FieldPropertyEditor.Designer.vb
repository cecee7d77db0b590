Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_FieldPropertyEditor
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Dim FieldProperty1 As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty()
        Me.Control_TemplateFieldEditor1 = New MinoNix.control_FieldEditor()
        Me.SuspendLayout()
        '
        'Control_TemplateFieldEditor1
        '
        Me.Control_TemplateFieldEditor1.BackColor = System.Drawing.Color.White
        Me.Control_TemplateFieldEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        FieldProperty1.DelimitedList = ""
        FieldProperty1.Description = Nothing
        FieldProperty1.FieldDefaultValue = ""
        FieldProperty1.FieldLabel = ""
        FieldProperty1.FieldType = MinoNix.cls_FieldProperty.TypeOfField.Text
        FieldProperty1.IsContact = True
        FieldProperty1.IsDeal = False
        FieldProperty1.Weight = 0
        Me.Control_TemplateFieldEditor1.FieldProperty = FieldProperty1
        Me.Control_TemplateFieldEditor1.ForeColor = System.Drawing.Color.Black
        Me.Control_TemplateFieldEditor1.IsContact = True
        Me.Control_TemplateFieldEditor1.IsDeal = False
        Me.Control_TemplateFieldEditor1.Location = New System.Drawing.Point(0, 0)
        Me.Control_TemplateFieldEditor1.Name = "Control_TemplateFieldEditor1"
        Me.Control_TemplateFieldEditor1.Size = New System.Drawing.Size(301, 339)
        Me.Control_TemplateFieldEditor1.TabIndex = 1
        '
        'form_FieldPropertyEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(301, 339)
        Me.Controls.Add(Me.Control_TemplateFieldEditor1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_FieldPropertyEditor"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Field Editor"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Control_TemplateFieldEditor1 As MinoNix.control_FieldEditor
End Class
End Namespace
