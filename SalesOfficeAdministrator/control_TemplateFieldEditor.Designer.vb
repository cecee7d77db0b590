<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_TemplateFieldEditor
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
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rbtn_Change = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txt_List = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbo_Validation = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Name = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbo_Type = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txt_DefaultValue = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.rbtn_Reset = New DevComponents.DotNetBar.ButtonX()
        Me.rdo_Contact = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rdo_Deal = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.Slider1 = New DevComponents.DotNetBar.Controls.Slider()
        Me.PanelEx1.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBoxX1
        '
        Me.CheckBoxX1.Anchor = System.Windows.Forms.AnchorStyles.Top
        '
        '
        '
        Me.CheckBoxX1.BackgroundStyle.Class = ""
        Me.CheckBoxX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX1.Location = New System.Drawing.Point(79, 3)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(130, 23)
        Me.CheckBoxX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX1.TabIndex = 5
        Me.CheckBoxX1.Text = "Is listed as a column"
        '
        'rbtn_Change
        '
        Me.rbtn_Change.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Change.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbtn_Change.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Change.Location = New System.Drawing.Point(210, 278)
        Me.rbtn_Change.Name = "rbtn_Change"
        Me.rbtn_Change.Size = New System.Drawing.Size(75, 23)
        Me.rbtn_Change.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Change.TabIndex = 7
        Me.rbtn_Change.Text = "Apply"
        '
        'LabelX4
        '
        Me.LabelX4.Anchor = System.Windows.Forms.AnchorStyles.Top
        '
        '
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(15, 84)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(52, 23)
        Me.LabelX4.TabIndex = 7
        Me.LabelX4.Text = "List"
        '
        'txt_List
        '
        Me.txt_List.Anchor = System.Windows.Forms.AnchorStyles.Top
        '
        '
        '
        Me.txt_List.Border.Class = "TextBoxBorder"
        Me.txt_List.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_List.ButtonCustom.Visible = True
        Me.txt_List.Location = New System.Drawing.Point(95, 87)
        Me.txt_List.Name = "txt_List"
        Me.txt_List.ReadOnly = True
        Me.txt_List.Size = New System.Drawing.Size(190, 20)
        Me.txt_List.TabIndex = 3
        '
        'cbo_Validation
        '
        Me.cbo_Validation.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cbo_Validation.DisplayMember = "Text"
        Me.cbo_Validation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Validation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Validation.FormattingEnabled = True
        Me.cbo_Validation.ItemHeight = 14
        Me.cbo_Validation.Location = New System.Drawing.Point(95, 60)
        Me.cbo_Validation.Name = "cbo_Validation"
        Me.cbo_Validation.Size = New System.Drawing.Size(190, 20)
        Me.cbo_Validation.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbo_Validation.TabIndex = 2
        '
        'LabelX3
        '
        Me.LabelX3.Anchor = System.Windows.Forms.AnchorStyles.Top
        '
        '
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(15, 57)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(63, 23)
        Me.LabelX3.TabIndex = 5
        Me.LabelX3.Text = "Validation"
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = System.Windows.Forms.AnchorStyles.Top
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(15, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(47, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Label"
        '
        'LabelX6
        '
        Me.LabelX6.Anchor = System.Windows.Forms.AnchorStyles.Top
        '
        '
        '
        Me.LabelX6.BackgroundStyle.Class = ""
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(15, 111)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(74, 23)
        Me.LabelX6.TabIndex = 10
        Me.LabelX6.Text = "Default Value"
        '
        'txt_Name
        '
        Me.txt_Name.Anchor = System.Windows.Forms.AnchorStyles.Top
        '
        '
        '
        Me.txt_Name.Border.Class = "TextBoxBorder"
        Me.txt_Name.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Name.Location = New System.Drawing.Point(95, 6)
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.Size = New System.Drawing.Size(190, 20)
        Me.txt_Name.TabIndex = 0
        '
        'cbo_Type
        '
        Me.cbo_Type.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cbo_Type.DisplayMember = "Text"
        Me.cbo_Type.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Type.FormattingEnabled = True
        Me.cbo_Type.ItemHeight = 14
        Me.cbo_Type.Location = New System.Drawing.Point(95, 33)
        Me.cbo_Type.Name = "cbo_Type"
        Me.cbo_Type.Size = New System.Drawing.Size(190, 20)
        Me.cbo_Type.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbo_Type.TabIndex = 1
        '
        'txt_DefaultValue
        '
        Me.txt_DefaultValue.Anchor = System.Windows.Forms.AnchorStyles.Top
        '
        '
        '
        Me.txt_DefaultValue.Border.Class = "TextBoxBorder"
        Me.txt_DefaultValue.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_DefaultValue.Location = New System.Drawing.Point(95, 114)
        Me.txt_DefaultValue.Name = "txt_DefaultValue"
        Me.txt_DefaultValue.Size = New System.Drawing.Size(190, 20)
        Me.txt_DefaultValue.TabIndex = 4
        '
        'LabelX2
        '
        Me.LabelX2.Anchor = System.Windows.Forms.AnchorStyles.Top
        '
        '
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(15, 30)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(47, 23)
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "Type"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.rbtn_Reset)
        Me.PanelEx1.Controls.Add(Me.rdo_Contact)
        Me.PanelEx1.Controls.Add(Me.rdo_Deal)
        Me.PanelEx1.Controls.Add(Me.GroupPanel1)
        Me.PanelEx1.Controls.Add(Me.rbtn_Change)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.Controls.Add(Me.LabelX3)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.LabelX6)
        Me.PanelEx1.Controls.Add(Me.cbo_Validation)
        Me.PanelEx1.Controls.Add(Me.txt_DefaultValue)
        Me.PanelEx1.Controls.Add(Me.txt_Name)
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.txt_List)
        Me.PanelEx1.Controls.Add(Me.cbo_Type)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(300, 313)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.TabIndex = 19
        '
        'rbtn_Reset
        '
        Me.rbtn_Reset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Reset.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Reset.Location = New System.Drawing.Point(132, 278)
        Me.rbtn_Reset.Name = "rbtn_Reset"
        Me.rbtn_Reset.Size = New System.Drawing.Size(72, 23)
        Me.rbtn_Reset.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Reset.TabIndex = 14
        Me.rbtn_Reset.Text = "Reset"
        '
        'rdo_Contact
        '
        '
        '
        '
        Me.rdo_Contact.BackgroundStyle.Class = ""
        Me.rdo_Contact.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdo_Contact.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_Contact.Checked = True
        Me.rdo_Contact.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdo_Contact.CheckValue = "Y"
        Me.rdo_Contact.Enabled = False
        Me.rdo_Contact.Location = New System.Drawing.Point(69, 278)
        Me.rdo_Contact.Name = "rdo_Contact"
        Me.rdo_Contact.Size = New System.Drawing.Size(57, 23)
        Me.rdo_Contact.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdo_Contact.TabIndex = 13
        Me.rdo_Contact.Text = "Contact"
        '
        'rdo_Deal
        '
        '
        '
        '
        Me.rdo_Deal.BackgroundStyle.Class = ""
        Me.rdo_Deal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdo_Deal.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_Deal.Enabled = False
        Me.rdo_Deal.Location = New System.Drawing.Point(15, 278)
        Me.rdo_Deal.Name = "rdo_Deal"
        Me.rdo_Deal.Size = New System.Drawing.Size(57, 23)
        Me.rdo_Deal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdo_Deal.TabIndex = 12
        Me.rdo_Deal.Text = "Deal"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GroupPanel1.Controls.Add(Me.LabelX9)
        Me.GroupPanel1.Controls.Add(Me.LabelX8)
        Me.GroupPanel1.Controls.Add(Me.LabelX7)
        Me.GroupPanel1.Controls.Add(Me.LabelX5)
        Me.GroupPanel1.Controls.Add(Me.Slider1)
        Me.GroupPanel1.Controls.Add(Me.CheckBoxX1)
        Me.GroupPanel1.Location = New System.Drawing.Point(15, 140)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(270, 132)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.Class = ""
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.Class = ""
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.Class = ""
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 11
        Me.GroupPanel1.Text = "Column Display"
        '
        'LabelX9
        '
        '
        '
        '
        Me.LabelX9.BackgroundStyle.Class = ""
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(114, 84)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(36, 23)
        Me.LabelX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX9.TabIndex = 10
        Me.LabelX9.Text = "Center"
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.Class = ""
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(215, 84)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(36, 23)
        Me.LabelX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX8.TabIndex = 9
        Me.LabelX8.Text = "Right"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.Class = ""
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(13, 84)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(36, 23)
        Me.LabelX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX7.TabIndex = 8
        Me.LabelX7.Text = "Left"
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(37, 26)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(190, 23)
        Me.LabelX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX5.TabIndex = 7
        Me.LabelX5.Text = "Column Location"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Slider1
        '
        '
        '
        '
        Me.Slider1.BackgroundStyle.Class = ""
        Me.Slider1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Slider1.FocusCuesEnabled = False
        Me.Slider1.LabelPosition = DevComponents.DotNetBar.eSliderLabelPosition.Top
        Me.Slider1.Location = New System.Drawing.Point(13, 46)
        Me.Slider1.Name = "Slider1"
        Me.Slider1.Size = New System.Drawing.Size(238, 41)
        Me.Slider1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Slider1.TabIndex = 6
        Me.Slider1.Text = "0"
        Me.Slider1.Value = 100
        '
        'control_TemplateFieldEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelEx1)
        Me.Name = "control_TemplateFieldEditor"
        Me.Size = New System.Drawing.Size(300, 313)
        Me.PanelEx1.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt_Name As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbo_Type As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbo_Validation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txt_List As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_DefaultValue As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents rbtn_Change As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Slider1 As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents rdo_Deal As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rdo_Contact As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rbtn_Reset As DevComponents.DotNetBar.ButtonX

End Class
