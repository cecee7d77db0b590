Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_ChangeContacts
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
        Dim cls_FieldProperty1 As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty()
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.rbtn_Clear = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_ChangeOrAppend = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Done = New DevComponents.DotNetBar.ButtonItem()
        Me.lbl_ChooseField = New DevComponents.DotNetBar.LabelX()
        Me.lbl_NewValue = New DevComponents.DotNetBar.LabelX()
        Me.Control_Field1 = New MinoNix.control_Field()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ItemPanel1
        '
        Me.ItemPanel1.AutoScroll = True
        '
        '
        '
        Me.ItemPanel1.BackgroundStyle.Class = "ItemPanel"
        Me.ItemPanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanel1.ContainerControlProcessDialogKey = True
        Me.ItemPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel1.FitButtonsToContainerWidth = True
        Me.ItemPanel1.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemPanel1.ItemSpacing = 3
        Me.ItemPanel1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemPanel1.Location = New System.Drawing.Point(0, 32)
        Me.ItemPanel1.Margin = New System.Windows.Forms.Padding(10)
        Me.ItemPanel1.MultiLine = True
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.ResizeItemsToFit = False
        Me.ItemPanel1.Size = New System.Drawing.Size(340, 342)
        Me.ItemPanel1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ItemPanel1.TabIndex = 1
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Clear, Me.rbtn_ChangeOrAppend, Me.rbtn_Done})
        Me.Bar1.ItemSpacing = 3
        Me.Bar1.Location = New System.Drawing.Point(0, 432)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(340, 34)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 2
        Me.Bar1.TabStop = False
        '
        'rbtn_Clear
        '
        Me.rbtn_Clear.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Clear.Image = My.Resources.symbol_delete__24_x_24_
        Me.rbtn_Clear.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_Clear.Name = "rbtn_Clear"
        Me.rbtn_Clear.Text = "Clear"
        '
        'rbtn_ChangeOrAppend
        '
        Me.rbtn_ChangeOrAppend.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_ChangeOrAppend.Image = My.Resources.symbol_ok__24_x_24_
        Me.rbtn_ChangeOrAppend.ImageAlt = My.Resources.symbol_ok_white_24
        Me.rbtn_ChangeOrAppend.ImagePaddingHorizontal = 10
        Me.rbtn_ChangeOrAppend.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_ChangeOrAppend.Name = "rbtn_ChangeOrAppend"
        Me.rbtn_ChangeOrAppend.Text = "Change"
        '
        'rbtn_Done
        '
        Me.rbtn_Done.BeginGroup = True
        Me.rbtn_Done.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Done.Image = My.Resources.cancel_24
        Me.rbtn_Done.Name = "rbtn_Done"
        Me.rbtn_Done.Text = "Done"
        '
        'lbl_ChooseField
        '
        Me.lbl_ChooseField.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbl_ChooseField.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_ChooseField.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl_ChooseField.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ChooseField.Location = New System.Drawing.Point(0, 0)
        Me.lbl_ChooseField.Name = "lbl_ChooseField"
        Me.lbl_ChooseField.PaddingBottom = 5
        Me.lbl_ChooseField.PaddingTop = 5
        Me.lbl_ChooseField.Size = New System.Drawing.Size(340, 32)
        Me.lbl_ChooseField.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lbl_ChooseField.TabIndex = 3
        Me.lbl_ChooseField.Text = "Select a field:"
        '
        'lbl_NewValue
        '
        Me.lbl_NewValue.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbl_NewValue.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_NewValue.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl_NewValue.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NewValue.Location = New System.Drawing.Point(0, 374)
        Me.lbl_NewValue.Name = "lbl_NewValue"
        Me.lbl_NewValue.PaddingBottom = 5
        Me.lbl_NewValue.PaddingTop = 5
        Me.lbl_NewValue.Size = New System.Drawing.Size(340, 35)
        Me.lbl_NewValue.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lbl_NewValue.TabIndex = 4
        Me.lbl_NewValue.Text = "Enter the new value:"
        '
        'Control_Field1
        '
        Me.Control_Field1.BackColor = System.Drawing.Color.Transparent
        Me.Control_Field1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Control_Field1.EditAllowed = False
        Me.Control_Field1.Index = 0
        Me.Control_Field1.Label = ""
        Me.Control_Field1.LabelDocking = System.Windows.Forms.DockStyle.Left
        Me.Control_Field1.LabelVisible = True
        Me.Control_Field1.Location = New System.Drawing.Point(0, 409)
        Me.Control_Field1.Name = "Control_Field1"
        cls_FieldProperty1.DelimitedList = ""
        cls_FieldProperty1.Description = Nothing
        cls_FieldProperty1.FieldDefaultValue = ""
        cls_FieldProperty1.FieldLabel = ""
        cls_FieldProperty1.FieldType = MinoNix.cls_FieldProperty.TypeOfField.Text
        cls_FieldProperty1.IsContact = True
        cls_FieldProperty1.IsDeal = False
        cls_FieldProperty1.Weight = 0
        Me.Control_Field1.Properties = cls_FieldProperty1
        Me.Control_Field1.Size = New System.Drawing.Size(340, 23)
        Me.Control_Field1.TabIndex = 0
        Me.Control_Field1.TypeOfField = MinoNix.cls_FieldProperty.TypeOfField.Text
        '
        'form_ChangeContacts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(340, 466)
        Me.Controls.Add(Me.ItemPanel1)
        Me.Controls.Add(Me.lbl_NewValue)
        Me.Controls.Add(Me.lbl_ChooseField)
        Me.Controls.Add(Me.Control_Field1)
        Me.Controls.Add(Me.Bar1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(356, 800)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(356, 250)
        Me.Name = "form_ChangeContacts"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Contact Information"
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Control_Field1 As MinoNix.control_Field
    Friend WithEvents ItemPanel1 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents lbl_ChooseField As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_NewValue As DevComponents.DotNetBar.LabelX
    Friend WithEvents rbtn_ChangeOrAppend As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Done As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Clear As DevComponents.DotNetBar.ButtonItem
End Class
End Namespace
