<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_ScriptEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_ScriptEditor))
        Me.PanelEx_Background = New DevComponents.DotNetBar.PanelEx
        Me.txt_Script = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx_header = New DevComponents.DotNetBar.PanelEx
        Me.ComboBoxRecipient = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.rbtn_insertFields = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ColorPickerButton_Forecolor = New DevComponents.DotNetBar.ColorPickerButton
        Me.ColorPickerButton_Backcolor = New DevComponents.DotNetBar.ColorPickerButton
        Me.lbl_ScriptNumber = New DevComponents.DotNetBar.LabelX
        Me.rbtn_reset = New DevComponents.DotNetBar.ButtonX
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.PanelEx_Background.SuspendLayout()
        Me.PanelEx_header.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx_Background
        '
        Me.PanelEx_Background.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Background.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx_Background.Controls.Add(Me.txt_Script)
        Me.PanelEx_Background.Controls.Add(Me.PanelEx_header)
        Me.PanelEx_Background.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Background.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx_Background.Name = "PanelEx_Background"
        Me.PanelEx_Background.Size = New System.Drawing.Size(531, 288)
        Me.PanelEx_Background.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Background.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Background.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Background.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_Background.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Background.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Background.Style.GradientAngle = 90
        Me.PanelEx_Background.TabIndex = 0
        '
        'txt_Script
        '
        Me.txt_Script.AcceptsReturn = True
        Me.txt_Script.AcceptsTab = True
        Me.txt_Script.AllowDrop = True
        '
        '
        '
        Me.txt_Script.Border.Class = "TextBoxBorder"
        Me.txt_Script.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Script.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_Script.Location = New System.Drawing.Point(0, 26)
        Me.txt_Script.Multiline = True
        Me.txt_Script.Name = "txt_Script"
        Me.txt_Script.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Script.Size = New System.Drawing.Size(531, 262)
        Me.txt_Script.TabIndex = 1
        '
        'PanelEx_header
        '
        Me.PanelEx_header.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_header.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx_header.Controls.Add(Me.ComboBoxRecipient)
        Me.PanelEx_header.Controls.Add(Me.rbtn_insertFields)
        Me.PanelEx_header.Controls.Add(Me.ColorPickerButton_Forecolor)
        Me.PanelEx_header.Controls.Add(Me.ColorPickerButton_Backcolor)
        Me.PanelEx_header.Controls.Add(Me.lbl_ScriptNumber)
        Me.PanelEx_header.Controls.Add(Me.rbtn_reset)
        Me.PanelEx_header.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx_header.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx_header.Name = "PanelEx_header"
        Me.PanelEx_header.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelEx_header.Size = New System.Drawing.Size(531, 26)
        Me.PanelEx_header.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_header.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_header.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_header.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_header.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_header.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_header.Style.GradientAngle = 90
        Me.PanelEx_header.TabIndex = 0
        '
        'ComboBoxRecipient
        '
        Me.ComboBoxRecipient.DisplayMember = "Text"
        Me.ComboBoxRecipient.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBoxRecipient.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxRecipient.FormattingEnabled = True
        Me.ComboBoxRecipient.ItemHeight = 14
        Me.ComboBoxRecipient.Location = New System.Drawing.Point(50, 3)
        Me.ComboBoxRecipient.Name = "ComboBoxRecipient"
        Me.ComboBoxRecipient.Size = New System.Drawing.Size(247, 20)
        Me.ComboBoxRecipient.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.ComboBoxRecipient, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Type or choose the role this script targets", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Default, False, False, New System.Drawing.Size(0, 0)))
        Me.ComboBoxRecipient.TabIndex = 2
        '
        'rbtn_insertFields
        '
        Me.rbtn_insertFields.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_insertFields.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_insertFields.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbtn_insertFields.Image = CType(resources.GetObject("rbtn_insertFields.Image"), System.Drawing.Image)
        Me.rbtn_insertFields.Location = New System.Drawing.Point(297, 3)
        Me.rbtn_insertFields.Name = "rbtn_insertFields"
        Me.rbtn_insertFields.Size = New System.Drawing.Size(37, 20)
        Me.rbtn_insertFields.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1})
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_insertFields, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Personalize by inserting a data field. For example <<First>> would be personalized with the contact's first name.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Default, False, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_insertFields.TabIndex = 8
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "ButtonItem1"
        '
        'ColorPickerButton_Forecolor
        '
        Me.ColorPickerButton_Forecolor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton_Forecolor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerButton_Forecolor.Dock = System.Windows.Forms.DockStyle.Right
        Me.ColorPickerButton_Forecolor.Image = CType(resources.GetObject("ColorPickerButton_Forecolor.Image"), System.Drawing.Image)
        Me.ColorPickerButton_Forecolor.Location = New System.Drawing.Point(334, 3)
        Me.ColorPickerButton_Forecolor.Name = "ColorPickerButton_Forecolor"
        Me.ColorPickerButton_Forecolor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton_Forecolor.Size = New System.Drawing.Size(68, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.ColorPickerButton_Forecolor, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Set the color of the text", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Default, False, False, New System.Drawing.Size(0, 0)))
        Me.ColorPickerButton_Forecolor.TabIndex = 10
        Me.ColorPickerButton_Forecolor.Text = "Text"
        '
        'ColorPickerButton_Backcolor
        '
        Me.ColorPickerButton_Backcolor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ColorPickerButton_Backcolor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ColorPickerButton_Backcolor.Dock = System.Windows.Forms.DockStyle.Right
        Me.ColorPickerButton_Backcolor.Image = CType(resources.GetObject("ColorPickerButton_Backcolor.Image"), System.Drawing.Image)
        Me.ColorPickerButton_Backcolor.Location = New System.Drawing.Point(402, 3)
        Me.ColorPickerButton_Backcolor.Name = "ColorPickerButton_Backcolor"
        Me.ColorPickerButton_Backcolor.SelectedColorImageRectangle = New System.Drawing.Rectangle(2, 2, 12, 12)
        Me.ColorPickerButton_Backcolor.Size = New System.Drawing.Size(105, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.ColorPickerButton_Backcolor, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Set the background color", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Default, False, False, New System.Drawing.Size(0, 0)))
        Me.ColorPickerButton_Backcolor.TabIndex = 9
        Me.ColorPickerButton_Backcolor.Text = "Background"
        '
        'lbl_ScriptNumber
        '
        Me.lbl_ScriptNumber.BackgroundStyle.Class = ""
        Me.lbl_ScriptNumber.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_ScriptNumber.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbl_ScriptNumber.Location = New System.Drawing.Point(3, 3)
        Me.lbl_ScriptNumber.Name = "lbl_ScriptNumber"
        Me.lbl_ScriptNumber.Size = New System.Drawing.Size(47, 20)
        Me.lbl_ScriptNumber.TabIndex = 7
        Me.lbl_ScriptNumber.Text = "Script 1:"
        '
        'rbtn_reset
        '
        Me.rbtn_reset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_reset.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_reset.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbtn_reset.Image = CType(resources.GetObject("rbtn_reset.Image"), System.Drawing.Image)
        Me.rbtn_reset.Location = New System.Drawing.Point(507, 3)
        Me.rbtn_reset.Name = "rbtn_reset"
        Me.rbtn_reset.Size = New System.Drawing.Size(21, 20)
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_reset, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Reset the script", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Default, False, True, New System.Drawing.Size(88, 18)))
        Me.rbtn_reset.TabIndex = 11
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'control_ScriptEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelEx_Background)
        Me.Name = "control_ScriptEditor"
        Me.Size = New System.Drawing.Size(531, 288)
        Me.PanelEx_Background.ResumeLayout(False)
        Me.PanelEx_header.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx_Background As DevComponents.DotNetBar.PanelEx
    Private WithEvents PanelEx_header As DevComponents.DotNetBar.PanelEx
    Private WithEvents ComboBoxRecipient As DevComponents.DotNetBar.Controls.ComboBoxEx
    Private WithEvents lbl_ScriptNumber As DevComponents.DotNetBar.LabelX
    Private WithEvents txt_Script As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents rbtn_insertFields As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ColorPickerButton_Forecolor As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents ColorPickerButton_Backcolor As DevComponents.DotNetBar.ColorPickerButton
    Friend WithEvents rbtn_reset As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip

End Class
