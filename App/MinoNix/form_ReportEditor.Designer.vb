Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_ReportEditor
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageEditor = New System.Windows.Forms.TabPage
        Me.WpdllInt1 = New WPDynamic.WPDLLInt
        Me.TabPagePreview = New System.Windows.Forms.TabPage
        Me.WpdllInt2 = New WPDynamic.WPDLLInt
        Me.TabControl1.SuspendLayout()
        Me.TabPageEditor.SuspendLayout()
        Me.TabPagePreview.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageEditor)
        Me.TabControl1.Controls.Add(Me.TabPagePreview)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(750, 645)
        Me.TabControl1.TabIndex = 0
        '
        'TabPageEditor
        '
        Me.TabPageEditor.Controls.Add(Me.WpdllInt1)
        Me.TabPageEditor.Location = New System.Drawing.Point(4, 22)
        Me.TabPageEditor.Name = "TabPageEditor"
        Me.TabPageEditor.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageEditor.Size = New System.Drawing.Size(742, 619)
        Me.TabPageEditor.TabIndex = 0
        Me.TabPageEditor.Text = "Editor"
        Me.TabPageEditor.UseVisualStyleBackColor = True
        '
        'WpdllInt1
        '
        Me.WpdllInt1.BorderWidth = 0
        Me.WpdllInt1.Location = New System.Drawing.Point(26, 15)
        Me.WpdllInt1.Name = "WpdllInt1"
        Me.WpdllInt1.ShowHints = False
        Me.WpdllInt1.Size = New System.Drawing.Size(692, 568)
        Me.WpdllInt1.TabIndex = 0
        Me.WpdllInt1.Text2 = ""
        Me.WpdllInt1.TextFormat = ""
        '
        'TabPagePreview
        '
        Me.TabPagePreview.Controls.Add(Me.WpdllInt2)
        Me.TabPagePreview.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePreview.Name = "TabPagePreview"
        Me.TabPagePreview.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePreview.Size = New System.Drawing.Size(742, 619)
        Me.TabPagePreview.TabIndex = 1
        Me.TabPagePreview.Text = "Preview"
        Me.TabPagePreview.UseVisualStyleBackColor = True
        '
        'WpdllInt2
        '
        Me.WpdllInt2.BorderWidth = 0
        Me.WpdllInt2.Location = New System.Drawing.Point(39, 43)
        Me.WpdllInt2.Name = "WpdllInt2"
        Me.WpdllInt2.ShowHints = False
        Me.WpdllInt2.Size = New System.Drawing.Size(663, 490)
        Me.WpdllInt2.TabIndex = 0
        Me.WpdllInt2.Text2 = ""
        Me.WpdllInt2.TextFormat = ""
        '
        'form_ReportEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(750, 645)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "form_ReportEditor"
        Me.ShowIcon = False
        Me.Text = "Report Editor"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageEditor.ResumeLayout(False)
        Me.TabPagePreview.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageEditor As System.Windows.Forms.TabPage
    Friend WithEvents WpdllInt1 As WPDynamic.WPDLLInt
    Friend WithEvents TabPagePreview As System.Windows.Forms.TabPage
    Friend WithEvents WpdllInt2 As WPDynamic.WPDLLInt

End Class
End Namespace
