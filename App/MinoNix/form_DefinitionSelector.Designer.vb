Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_DefinitionSelector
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
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.rbtn_cancel = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Select = New DevComponents.DotNetBar.ButtonItem
        Me.Control_DefinitionCloudManager1 = New MinoNix.control_DefinitionCloudManager
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_cancel, Me.rbtn_Select})
        Me.Bar1.ItemSpacing = 5
        Me.Bar1.Location = New System.Drawing.Point(0, 239)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.PaddingRight = 5
        Me.Bar1.Size = New System.Drawing.Size(758, 25)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManager
        Me.Bar1.TabIndex = 0
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'rbtn_cancel
        '
        Me.rbtn_cancel.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_cancel.Name = "rbtn_cancel"
        Me.rbtn_cancel.Text = "Cancel"
        '
        'rbtn_Select
        '
        Me.rbtn_Select.BeginGroup = True
        Me.rbtn_Select.Name = "rbtn_Select"
        Me.rbtn_Select.Text = "Select"
        '
        'Control_DefinitionCloudManager1
        '
        Me.Control_DefinitionCloudManager1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_DefinitionCloudManager1.Location = New System.Drawing.Point(0, 0)
        Me.Control_DefinitionCloudManager1.Name = "Control_DefinitionCloudManager1"
        Me.Control_DefinitionCloudManager1.Size = New System.Drawing.Size(758, 239)
        Me.Control_DefinitionCloudManager1.TabIndex = 1
        '
        'form_DefinitionSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(758, 264)
        Me.Controls.Add(Me.Control_DefinitionCloudManager1)
        Me.Controls.Add(Me.Bar1)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_DefinitionSelector"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Select"
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents rbtn_cancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Select As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Control_DefinitionCloudManager1 As MinoNix.control_DefinitionCloudManager
End Class
End Namespace
