Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_FieldEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_FieldEditor))
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rbtn_Change = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txt_List = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelXLabel = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Name = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbo_Type = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txt_DefaultValue = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.WarningBox1 = New DevComponents.DotNetBar.Controls.WarningBox()
        Me.rdo_Deal = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.rdo_Contact = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Description = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.Slider1 = New DevComponents.DotNetBar.Controls.Slider()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBoxX1
        '
        Me.CheckBoxX1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CheckBoxX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX1.Location = New System.Drawing.Point(15, 246)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(208, 23)
        Me.CheckBoxX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.CheckBoxX1, New DevComponents.DotNetBar.SuperTooltipInfo("Listed As A Column", "", "Determines if this is listed as a column in the list of Deals or Contacts.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.CheckBoxX1.TabIndex = 5
        Me.CheckBoxX1.Text = "Is shown as a column"
        '
        'rbtn_Change
        '
        Me.rbtn_Change.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Change.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.rbtn_Change.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.rbtn_Change.Image = My.Resources.Resources.symbol_ok__32_x_32_
        Me.rbtn_Change.Location = New System.Drawing.Point(245, 262)
        Me.rbtn_Change.Name = "rbtn_Change"
        Me.rbtn_Change.Size = New System.Drawing.Size(40, 40)
        Me.rbtn_Change.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Change, New DevComponents.DotNetBar.SuperTooltipInfo("Modify", "", "Modify this field's settings.", My.Resources.Resources.symbol_ok__24_x_24_, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_Change.TabIndex = 7
        '
        'LabelX4
        '
        Me.LabelX4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(15, 56)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(52, 23)
        Me.LabelX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX4, New DevComponents.DotNetBar.SuperTooltipInfo("List", "Only applies to List of Chocies or Favorites.", "Enter a list of choices for this field.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.LabelX4.TabIndex = 7
        Me.LabelX4.Text = "List"
        '
        'txt_List
        '
        Me.txt_List.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_List.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_List.Border.Class = "TextBoxBorder"
        Me.txt_List.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_List.ButtonCustom.Visible = True
        Me.txt_List.ForeColor = System.Drawing.Color.Black
        Me.txt_List.Location = New System.Drawing.Point(95, 59)
        Me.txt_List.Name = "txt_List"
        Me.txt_List.ReadOnly = True
        Me.txt_List.Size = New System.Drawing.Size(190, 20)
        Me.txt_List.TabIndex = 3
        '
        'LabelXLabel
        '
        Me.LabelXLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelXLabel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXLabel.Location = New System.Drawing.Point(15, 3)
        Me.LabelXLabel.Name = "LabelXLabel"
        Me.LabelXLabel.Size = New System.Drawing.Size(74, 23)
        Me.LabelXLabel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelXLabel, New DevComponents.DotNetBar.SuperTooltipInfo("Label", "Cannot be changed on some fields", "Enter a short name for this field - 25 characters or less.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.LabelXLabel.TabIndex = 0
        Me.LabelXLabel.Text = "Label"
        '
        'LabelX6
        '
        Me.LabelX6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(15, 83)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(74, 23)
        Me.LabelX6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX6, New DevComponents.DotNetBar.SuperTooltipInfo("Default", "Cannot be set on some fields", "Enter a default value for this field, or leave empty if no default value should b" & _
                        "e applied.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.LabelX6.TabIndex = 10
        Me.LabelX6.Text = "Default"
        '
        'txt_Name
        '
        Me.txt_Name.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_Name.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Name.Border.Class = "TextBoxBorder"
        Me.txt_Name.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Name.ForeColor = System.Drawing.Color.Black
        Me.txt_Name.Location = New System.Drawing.Point(95, 6)
        Me.txt_Name.MaxLength = 25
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
        Me.SuperTooltip1.SetSuperTooltip(Me.cbo_Type, New DevComponents.DotNetBar.SuperTooltipInfo("Type", "", resources.GetString("cbo_Type.SuperTooltip"), Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.cbo_Type.TabIndex = 1
        '
        'txt_DefaultValue
        '
        Me.txt_DefaultValue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_DefaultValue.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_DefaultValue.Border.Class = "TextBoxBorder"
        Me.txt_DefaultValue.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_DefaultValue.ForeColor = System.Drawing.Color.Black
        Me.txt_DefaultValue.Location = New System.Drawing.Point(95, 86)
        Me.txt_DefaultValue.Name = "txt_DefaultValue"
        Me.txt_DefaultValue.Size = New System.Drawing.Size(190, 20)
        Me.txt_DefaultValue.TabIndex = 4
        '
        'LabelX2
        '
        Me.LabelX2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(15, 30)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(47, 23)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX2, New DevComponents.DotNetBar.SuperTooltipInfo("Type", "Cannot be changed on some fields", "Choose the type of field.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "Type"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.WarningBox1)
        Me.PanelEx1.Controls.Add(Me.rdo_Deal)
        Me.PanelEx1.Controls.Add(Me.LabelX5)
        Me.PanelEx1.Controls.Add(Me.rbtn_Change)
        Me.PanelEx1.Controls.Add(Me.rdo_Contact)
        Me.PanelEx1.Controls.Add(Me.LabelX9)
        Me.PanelEx1.Controls.Add(Me.LabelX10)
        Me.PanelEx1.Controls.Add(Me.LabelX8)
        Me.PanelEx1.Controls.Add(Me.CheckBoxX1)
        Me.PanelEx1.Controls.Add(Me.txt_Description)
        Me.PanelEx1.Controls.Add(Me.LabelX7)
        Me.PanelEx1.Controls.Add(Me.Slider1)
        Me.PanelEx1.Controls.Add(Me.LabelXLabel)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.LabelX6)
        Me.PanelEx1.Controls.Add(Me.txt_DefaultValue)
        Me.PanelEx1.Controls.Add(Me.txt_Name)
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.txt_List)
        Me.PanelEx1.Controls.Add(Me.cbo_Type)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(300, 322)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 19
        '
        'WarningBox1
        '
        Me.WarningBox1.AutoCloseTimeout = 2
        Me.WarningBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.WarningBox1.CloseButtonVisible = False
        Me.WarningBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WarningBox1.ForeColor = System.Drawing.Color.Black
        Me.WarningBox1.Image = My.Resources.Resources.edit_24
        Me.WarningBox1.Location = New System.Drawing.Point(0, 284)
        Me.WarningBox1.Name = "WarningBox1"
        Me.WarningBox1.OptionsButtonVisible = False
        Me.WarningBox1.Size = New System.Drawing.Size(300, 38)
        Me.WarningBox1.TabIndex = 20
        Me.WarningBox1.Text = "This field is may be used for any business purpose."
        '
        'rdo_Deal
        '
        Me.rdo_Deal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdo_Deal.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_Deal.Enabled = False
        Me.rdo_Deal.Location = New System.Drawing.Point(15, 279)
        Me.rdo_Deal.Name = "rdo_Deal"
        Me.rdo_Deal.Size = New System.Drawing.Size(57, 23)
        Me.rdo_Deal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdo_Deal.TabIndex = 12
        Me.rdo_Deal.Text = "Deal"
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(15, 179)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(66, 61)
        Me.LabelX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX5, New DevComponents.DotNetBar.SuperTooltipInfo("Position in Deals Or Contacts List", "", "Determines the position of this column of information in the primary list of Deals" & _
                        " or Contacts.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.LabelX5.TabIndex = 19
        Me.LabelX5.Text = "Column<br/>Positon"
        '
        'rdo_Contact
        '
        Me.rdo_Contact.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdo_Contact.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_Contact.Checked = True
        Me.rdo_Contact.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdo_Contact.CheckValue = "Y"
        Me.rdo_Contact.Enabled = False
        Me.rdo_Contact.Location = New System.Drawing.Point(78, 279)
        Me.rdo_Contact.Name = "rdo_Contact"
        Me.rdo_Contact.Size = New System.Drawing.Size(75, 23)
        Me.rdo_Contact.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdo_Contact.TabIndex = 13
        Me.rdo_Contact.Text = "Contact"
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(160, 222)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(63, 18)
        Me.LabelX9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX9.TabIndex = 10
        Me.LabelX9.Text = "Center"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX9.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(15, 109)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(75, 23)
        Me.LabelX10.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.LabelX10, New DevComponents.DotNetBar.SuperTooltipInfo("Description", "", "Describe what should be entered in this field - a helpful hint. This information" & _
                        " pops up when the mouse hovers over the field's label.", My.Resources.Resources.symbol_info__24_x_24_, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.LabelX10.TabIndex = 17
        Me.LabelX10.Text = "Description"
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(249, 222)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(36, 18)
        Me.LabelX8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX8.TabIndex = 9
        Me.LabelX8.Text = "Right"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        Me.LabelX8.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'txt_Description
        '
        Me.txt_Description.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_Description.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Description.Border.Class = "TextBoxBorder"
        Me.txt_Description.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Description.ForeColor = System.Drawing.Color.Black
        Me.txt_Description.Location = New System.Drawing.Point(95, 112)
        Me.txt_Description.MaxLength = 250
        Me.txt_Description.Multiline = True
        Me.txt_Description.Name = "txt_Description"
        Me.txt_Description.Size = New System.Drawing.Size(190, 61)
        Me.txt_Description.TabIndex = 16
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(95, 222)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(36, 18)
        Me.LabelX7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX7.TabIndex = 8
        Me.LabelX7.Text = "Left"
        Me.LabelX7.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'Slider1
        '
        Me.Slider1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Slider1.FocusCuesEnabled = False
        Me.Slider1.LabelPosition = DevComponents.DotNetBar.eSliderLabelPosition.Far
        Me.Slider1.Location = New System.Drawing.Point(95, 179)
        Me.Slider1.Name = "Slider1"
        Me.Slider1.Size = New System.Drawing.Size(190, 37)
        Me.Slider1.Step = 5
        Me.Slider1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.Slider1, New DevComponents.DotNetBar.SuperTooltipInfo("Column Position", "", resources.GetString("Slider1.SuperTooltip"), Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.Slider1.TabIndex = 6
        Me.Slider1.Text = "0"
        Me.Slider1.Value = 100
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "YOUR-LICENSE-KEY"
        '
        'control_FieldEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelEx1)
        Me.Name = "control_FieldEditor"
        Me.Size = New System.Drawing.Size(300, 322)
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt_Name As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelXLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbo_Type As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_List As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_DefaultValue As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents rbtn_Change As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Slider1 As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents rdo_Deal As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rdo_Contact As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Private WithEvents txt_Description As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents WarningBox1 As DevComponents.DotNetBar.Controls.WarningBox
End Class
End Namespace
