Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Deal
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
        Me.panel_Fields = New System.Windows.Forms.TableLayoutPanel()
        Me.Control_Links_Display1 = New MinoNix.control_Links_Display()
        Me.panel_Buttons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.panel_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel_Fields
        '
        Me.panel_Fields.AutoScroll = True
        Me.panel_Fields.ColumnCount = 2
        Me.panel_Fields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.panel_Fields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.panel_Fields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel_Fields.Location = New System.Drawing.Point(0, 0)
        Me.panel_Fields.Name = "panel_Fields"
        Me.panel_Fields.Padding = New System.Windows.Forms.Padding(6)
        Me.panel_Fields.Size = New System.Drawing.Size(484, 331)
        Me.panel_Fields.TabIndex = 0
        '
        'Control_Links_Display1
        '
        Me.Control_Links_Display1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Control_Links_Display1.Location = New System.Drawing.Point(0, 331)
        Me.Control_Links_Display1.Name = "Control_Links_Display1"
        Me.Control_Links_Display1.Size = New System.Drawing.Size(484, 120)
        Me.Control_Links_Display1.TabIndex = 1
        '
        'panel_Buttons
        '
        Me.panel_Buttons.Controls.Add(Me.btn_Cancel)
        Me.panel_Buttons.Controls.Add(Me.btn_Save)
        Me.panel_Buttons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panel_Buttons.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.panel_Buttons.Location = New System.Drawing.Point(0, 451)
        Me.panel_Buttons.Name = "panel_Buttons"
        Me.panel_Buttons.Size = New System.Drawing.Size(484, 36)
        Me.panel_Buttons.TabIndex = 2
        '
        'btn_Cancel
        '
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(80, 26)
        Me.btn_Cancel.TabIndex = 1
        Me.btn_Cancel.Text = "Cancel"
        '
        'btn_Save
        '
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(80, 26)
        Me.btn_Save.TabIndex = 0
        Me.btn_Save.Text = "Save"
        '
        'form_Deal
        '
        Me.AcceptButton = Me.btn_Save
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(484, 487)
        Me.Controls.Add(Me.panel_Fields)
        Me.Controls.Add(Me.Control_Links_Display1)
        Me.Controls.Add(Me.panel_Buttons)
        Me.Name = "form_Deal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Deal"
        Me.panel_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel_Fields As System.Windows.Forms.TableLayoutPanel
    Public WithEvents Control_Links_Display1 As MinoNix.control_Links_Display
    Friend WithEvents panel_Buttons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
End Class
End Namespace
