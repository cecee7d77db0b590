Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_link_2Contacts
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
        Me.rbtn_Cancel = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Continue = New DevComponents.DotNetBar.ButtonItem
        Me.Control_Contact_Display1 = New MinoNix.control_Contact_Display
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Cancel, Me.rbtn_Continue})
        Me.Bar1.Location = New System.Drawing.Point(0, 234)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(650, 32)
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
        Me.rbtn_Cancel.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Cancel.ImagePaddingHorizontal = 8
        Me.rbtn_Cancel.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_Cancel.Name = "rbtn_Cancel"
        Me.rbtn_Cancel.Text = "Cancel"
        '
        'rbtn_Continue
        '
        Me.rbtn_Continue.HoverImage = My.Resources.Resources.Button_Continue_Hover
        Me.rbtn_Continue.Image = My.Resources.Resources.Button_Continue
        Me.rbtn_Continue.ImageListSizeSelection = DevComponents.DotNetBar.eButtonImageListSelection.NotSet
        Me.rbtn_Continue.ImagePaddingHorizontal = 8
        Me.rbtn_Continue.Name = "rbtn_Continue"
        Me.rbtn_Continue.Text = "Continue"
        '
        'Control_Contact_Display1
        '
        Me.Control_Contact_Display1.Current_View = MinoNix.interface_Item_Control.ViewState.Today
        Me.Control_Contact_Display1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_Contact_Display1.Location = New System.Drawing.Point(0, 0)
        Me.Control_Contact_Display1.Name = "Control_Contact_Display1"
        Me.Control_Contact_Display1.Size = New System.Drawing.Size(650, 234)
        Me.Control_Contact_Display1.TabIndex = 1
        '
        'form_link_2Contacts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 266)
        Me.Controls.Add(Me.Control_Contact_Display1)
        Me.Controls.Add(Me.Bar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "form_link_2Contacts"
        Me.TitleText = "Link to Contacts..."
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents rbtn_Cancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Continue As DevComponents.DotNetBar.ButtonItem
    Public WithEvents Control_Contact_Display1 As MinoNix.control_Contact_Display
End Class
End Namespace
