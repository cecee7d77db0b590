Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class form_NextStepEditor
    Inherits System.Windows.Forms.Form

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
        Dim FieldProperty1 As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty()
        Dim FieldProperty2 As MinoNix.cls_FieldProperty = New MinoNix.cls_FieldProperty()
        Me.Control_Field_NextStep = New MinoNix.control_Field()
        Me.Control_Field_NextDate = New MinoNix.control_Field()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.rbtn_Clear = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_ChangeOrAppend = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Done = New DevComponents.DotNetBar.ButtonItem()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.CheckBoxNextStep = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBoxNextDate = New DevComponents.DotNetBar.Controls.CheckBoxX()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Control_Field_NextStep
        '
        Me.Control_Field_NextStep.BackColor = System.Drawing.Color.Transparent
        Me.Control_Field_NextStep.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_Field_NextStep.EditAllowed = False
        Me.Control_Field_NextStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Control_Field_NextStep.Index = 0
        Me.Control_Field_NextStep.Label = ""
        Me.Control_Field_NextStep.LabelDocking = System.Windows.Forms.DockStyle.Left
        Me.Control_Field_NextStep.LabelVisible = True
        Me.Control_Field_NextStep.Location = New System.Drawing.Point(0, 23)
        Me.Control_Field_NextStep.Name = "Control_Field_NextStep"
        FieldProperty1.DelimitedList = ""
        FieldProperty1.Description = Nothing
        FieldProperty1.FieldDefaultValue = ""
        FieldProperty1.FieldLabel = ""
        FieldProperty1.FieldType = MinoNix.cls_FieldProperty.TypeOfField.FavoritesList
        FieldProperty1.IsContact = True
        FieldProperty1.IsDeal = False
        FieldProperty1.Weight = 0
        Me.Control_Field_NextStep.Properties = FieldProperty1
        Me.Control_Field_NextStep.Size = New System.Drawing.Size(338, 30)
        Me.Control_Field_NextStep.TabIndex = 0
        Me.Control_Field_NextStep.TypeOfField = MinoNix.cls_FieldProperty.TypeOfField.FavoritesList
        '
        'Control_Field_NextDate
        '
        Me.Control_Field_NextDate.BackColor = System.Drawing.Color.Transparent
        Me.Control_Field_NextDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_Field_NextDate.EditAllowed = False
        Me.Control_Field_NextDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Control_Field_NextDate.Index = 0
        Me.Control_Field_NextDate.Label = ""
        Me.Control_Field_NextDate.LabelDocking = System.Windows.Forms.DockStyle.Left
        Me.Control_Field_NextDate.LabelVisible = True
        Me.Control_Field_NextDate.Location = New System.Drawing.Point(0, 76)
        Me.Control_Field_NextDate.Name = "Control_Field_NextDate"
        FieldProperty2.DelimitedList = ""
        FieldProperty2.Description = Nothing
        FieldProperty2.FieldDefaultValue = ""
        FieldProperty2.FieldLabel = ""
        FieldProperty2.FieldType = MinoNix.cls_FieldProperty.TypeOfField.DateField
        FieldProperty2.IsContact = True
        FieldProperty2.IsDeal = False
        FieldProperty2.Weight = 0
        Me.Control_Field_NextDate.Properties = FieldProperty2
        Me.Control_Field_NextDate.Size = New System.Drawing.Size(338, 30)
        Me.Control_Field_NextDate.TabIndex = 1
        Me.Control_Field_NextDate.TypeOfField = MinoNix.cls_FieldProperty.TypeOfField.DateField
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Clear, Me.rbtn_ChangeOrAppend, Me.rbtn_Done})
        Me.Bar1.ItemSpacing = 3
        Me.Bar1.Location = New System.Drawing.Point(0, 120)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(338, 34)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 3
        Me.Bar1.TabStop = False
        '
        'rbtn_Clear
        '
        Me.rbtn_Clear.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Clear.Image = My.Resources.Resources.symbol_delete__24_x_24_
        Me.rbtn_Clear.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_Clear.Name = "rbtn_Clear"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Clear, New DevComponents.DotNetBar.SuperTooltipInfo("Clear", "", "Clear the contents of the  fields.", My.Resources.Resources.symbol_delete__32_x_32_, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, True, False, New System.Drawing.Size(0, 0)))
        '
        'rbtn_ChangeOrAppend
        '
        Me.rbtn_ChangeOrAppend.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_ChangeOrAppend.Image = My.Resources.Resources.symbol_ok__24_x_24_
        Me.rbtn_ChangeOrAppend.ImageAlt = My.Resources.Resources.symbol_ok_white_24
        Me.rbtn_ChangeOrAppend.ImagePaddingHorizontal = 10
        Me.rbtn_ChangeOrAppend.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_ChangeOrAppend.Name = "rbtn_ChangeOrAppend"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_ChangeOrAppend, New DevComponents.DotNetBar.SuperTooltipInfo("OK", "", "Set the new values.", My.Resources.Resources.symbol_ok__32_x_32_, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, True, False, New System.Drawing.Size(0, 0)))
        '
        'rbtn_Done
        '
        Me.rbtn_Done.BeginGroup = True
        Me.rbtn_Done.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Done.Image = My.Resources.Resources.symbol_cancel_24
        Me.rbtn_Done.Name = "rbtn_Done"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_Done, New DevComponents.DotNetBar.SuperTooltipInfo("Cancel", "", "Cancel and do not change any values.", My.Resources.Resources.symbol_cancel__32_x_32_, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, True, False, New System.Drawing.Size(0, 0)))
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "YOUR-LICENSE-KEY"
        '
        'CheckBoxNextStep
        '
        '
        '
        '
        Me.CheckBoxNextStep.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxNextStep.Checked = True
        Me.CheckBoxNextStep.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxNextStep.CheckValue = "Y"
        Me.CheckBoxNextStep.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxNextStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxNextStep.Location = New System.Drawing.Point(0, 0)
        Me.CheckBoxNextStep.Name = "CheckBoxNextStep"
        Me.CheckBoxNextStep.Size = New System.Drawing.Size(338, 23)
        Me.CheckBoxNextStep.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxNextStep.TabIndex = 4
        Me.CheckBoxNextStep.Text = "Change"
        '
        'CheckBoxNextDate
        '
        '
        '
        '
        Me.CheckBoxNextDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxNextDate.Checked = True
        Me.CheckBoxNextDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxNextDate.CheckValue = "Y"
        Me.CheckBoxNextDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckBoxNextDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxNextDate.Location = New System.Drawing.Point(0, 53)
        Me.CheckBoxNextDate.Name = "CheckBoxNextDate"
        Me.CheckBoxNextDate.Size = New System.Drawing.Size(338, 23)
        Me.CheckBoxNextDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxNextDate.TabIndex = 5
        Me.CheckBoxNextDate.Text = "Change"
        '
        'form_NextStepEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(338, 154)
        Me.ControlBox = False
        Me.Controls.Add(Me.Control_Field_NextDate)
        Me.Controls.Add(Me.CheckBoxNextDate)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.Control_Field_NextStep)
        Me.Controls.Add(Me.CheckBoxNextStep)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "form_NextStepEditor"
        Me.ShowIcon = False
        Me.Text = "Change Next Step and Next Date"
        Me.TopMost = True
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Control_Field_NextStep As MinoNix.control_Field
    Friend WithEvents Control_Field_NextDate As MinoNix.control_Field
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents rbtn_Clear As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_ChangeOrAppend As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Done As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents CheckBoxNextStep As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxNextDate As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
End Namespace
