Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_link_2Tasks
    Inherits DevComponents.DotNetBar.Balloon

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
        Me.Control_Task_Display1 = New MinoNix.control_Task_Display()
        Me.SuspendLayout()
        '
        'Control_Task_Display1
        '
        Me.Control_Task_Display1.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.Control_Task_Display1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_Task_Display1.Location = New System.Drawing.Point(0, 0)
        Me.Control_Task_Display1.Name = "Control_Task_Display1"
        Me.Control_Task_Display1.Size = New System.Drawing.Size(810, 512)
        Me.Control_Task_Display1.TabIndex = 1
        '
        'form_link_2Tasks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor2 = System.Drawing.Color.White
        Me.BorderColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(810, 512)
        Me.Controls.Add(Me.Control_Task_Display1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "form_link_2Tasks"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Style = DevComponents.DotNetBar.eBallonStyle.Alert
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents Control_Task_Display1 As MinoNix.control_Task_Display
End Class
End Namespace
