Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_LabeledTextBox
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Label = New DevComponents.DotNetBar.LabelX
        Me.TextBox = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SuspendLayout()
        '
        'Label
        '
        Me.Label.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Label.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label.Location = New System.Drawing.Point(0, 0)
        Me.Label.Name = "Label"
        Me.Label.PaddingLeft = 5
        Me.Label.Size = New System.Drawing.Size(83, 20)
        Me.Label.TabIndex = 0
        Me.Label.Text = "Label"
        '
        'TextBox
        '
        '
        '
        '
        Me.TextBox.Border.Class = "TextBoxBorder"
        Me.TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox.Location = New System.Drawing.Point(83, 0)
        Me.TextBox.Name = "TextBox"
        Me.TextBox.Size = New System.Drawing.Size(181, 20)
        Me.TextBox.TabIndex = 1
        '
        'control_LabeledTextBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TextBox)
        Me.Controls.Add(Me.Label)
        Me.Name = "control_LabeledTextBox"
        Me.Size = New System.Drawing.Size(264, 20)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Label As DevComponents.DotNetBar.LabelX
    Public WithEvents TextBox As DevComponents.DotNetBar.Controls.TextBoxX

End Class
End Namespace
