Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Contact
    Inherits DevComponents.DotNetBar.OfficeForm

    'OfficeForm overrides dispose to clean up the component list.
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
        Me.panel_Fields = New System.Windows.Forms.FlowLayoutPanel()
        Me.Control_Links_Display1 = New MinoNix.control_Links_Display()
        Me.panel_Buttons = New System.Windows.Forms.Panel()
        Me.btn_Update = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.panel_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel_Fields
        '
        Me.panel_Fields.AutoScroll = True
        Me.panel_Fields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel_Fields.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.panel_Fields.Location = New System.Drawing.Point(0, 0)
        Me.panel_Fields.Name = "panel_Fields"
        Me.panel_Fields.Size = New System.Drawing.Size(484, 399)
        Me.panel_Fields.TabIndex = 0
        Me.panel_Fields.WrapContents = False
        '
        'Control_Links_Display1
        '
        Me.Control_Links_Display1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Control_Links_Display1.Location = New System.Drawing.Point(0, 399)
        Me.Control_Links_Display1.Name = "Control_Links_Display1"
        Me.Control_Links_Display1.Size = New System.Drawing.Size(484, 110)
        Me.Control_Links_Display1.TabIndex = 1
        '
        'panel_Buttons
        '
        Me.panel_Buttons.Controls.Add(Me.btn_Update)
        Me.panel_Buttons.Controls.Add(Me.btn_Cancel)
        Me.panel_Buttons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panel_Buttons.Location = New System.Drawing.Point(0, 509)
        Me.panel_Buttons.Name = "panel_Buttons"
        Me.panel_Buttons.Size = New System.Drawing.Size(484, 36)
        Me.panel_Buttons.TabIndex = 2
        '
        'btn_Update
        '
        Me.btn_Update.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Update.Location = New System.Drawing.Point(316, 6)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(75, 24)
        Me.btn_Update.TabIndex = 0
        Me.btn_Update.Text = "Update"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Location = New System.Drawing.Point(397, 6)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 24)
        Me.btn_Cancel.TabIndex = 1
        Me.btn_Cancel.Text = "Cancel"
        '
        'form_Contact
        '
        Me.AcceptButton = Me.btn_Update
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(484, 545)
        Me.Controls.Add(Me.panel_Fields)
        Me.Controls.Add(Me.Control_Links_Display1)
        Me.Controls.Add(Me.panel_Buttons)
        Me.Name = "form_Contact"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Contact"
        Me.panel_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel_Fields As System.Windows.Forms.FlowLayoutPanel
    Public WithEvents Control_Links_Display1 As MinoNix.control_Links_Display
    Friend WithEvents panel_Buttons As System.Windows.Forms.Panel
    Friend WithEvents btn_Update As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
End Class
End Namespace
