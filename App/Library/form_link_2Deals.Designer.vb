Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Link_2Deals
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_Link_2Deals))
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.rbtn_Cancel = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Select = New DevComponents.DotNetBar.ButtonItem
        Me.Control_Pipeline_Display1 = New MinoNix.control_Pipeline_Display
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Cancel, Me.rbtn_Select})
        Me.Bar1.Location = New System.Drawing.Point(0, 233)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(938, 32)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 0
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'rbtn_Cancel
        '
        Me.rbtn_Cancel.HoverImage = My.Resources.Resources.Button_Cancel_Hover
        Me.rbtn_Cancel.Image = My.Resources.Resources.Button_Cancel
        Me.rbtn_Cancel.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.rbtn_Cancel.ImagePaddingHorizontal = 8
        Me.rbtn_Cancel.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_Cancel.Name = "rbtn_Cancel"
        Me.rbtn_Cancel.Text = "Cancel"
        '
        'rbtn_Select
        '
        Me.rbtn_Select.HoverImage = CType(resources.GetObject("rbtn_Select.HoverImage"), System.Drawing.Image)
        Me.rbtn_Select.Image = CType(resources.GetObject("rbtn_Select.Image"), System.Drawing.Image)
        Me.rbtn_Select.ImageListSizeSelection = CType(-1, DevComponents.DotNetBar.eButtonImageListSelection)
        Me.rbtn_Select.ImagePaddingHorizontal = 8
        Me.rbtn_Select.Name = "rbtn_Select"
        Me.rbtn_Select.Text = "Select"
        '
        'Control_Pipeline_Display1
        '
        Me.Control_Pipeline_Display1.Current_View = MinoNix.interface_Item_Control.ViewState.Today
        Me.Control_Pipeline_Display1.Current_View_String = Nothing
        Me.Control_Pipeline_Display1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_Pipeline_Display1.Location = New System.Drawing.Point(0, 0)
        Me.Control_Pipeline_Display1.Name = "Control_Pipeline_Display1"
        Me.Control_Pipeline_Display1.Size = New System.Drawing.Size(938, 233)
        Me.Control_Pipeline_Display1.TabIndex = 1
        Me.Control_Pipeline_Display1.Type = MinoNix.control_Pipeline_Display.PipelineType.All
        '
        'form_Link_2Deals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(938, 265)
        Me.Controls.Add(Me.Control_Pipeline_Display1)
        Me.Controls.Add(Me.Bar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "form_Link_2Deals"
        Me.Text = "Select Deals..."
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents rbtn_Cancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Select As DevComponents.DotNetBar.ButtonItem
    Public WithEvents Control_Pipeline_Display1 As MinoNix.control_Pipeline_Display
End Class
End Namespace
