Imports DevComponents.DotNetBar
Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Contact_Change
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
        Me.RibbonBarProgress = New DevComponents.DotNetBar.RibbonBar()
        Me.SliderItemFrom = New DevComponents.DotNetBar.SliderItem()
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_Progress_Change = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar()
        Me.txt_Field = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbo_Fields = New DevComponents.DotNetBar.ComboBoxItem()
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_Field_Change = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar5 = New DevComponents.DotNetBar.RibbonBar()
        Me.txtJournalEntry = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbo_Journal = New DevComponents.DotNetBar.ComboBoxItem()
        Me.ControlContainerItem2 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_Journal_AddEntry = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar6 = New DevComponents.DotNetBar.RibbonBar()
        Me.RatingItem1 = New DevComponents.DotNetBar.RatingItem()
        Me.ItemContainer10 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_Rating_Change = New DevComponents.DotNetBar.ButtonItem()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.rbtn_Continue = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelExBottom = New DevComponents.DotNetBar.PanelEx()
        Me.PanelExTop = New DevComponents.DotNetBar.PanelEx()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.RibbonBar3.SuspendLayout()
        Me.RibbonBar5.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelExBottom.SuspendLayout()
        Me.PanelExTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonBarProgress
        '
        Me.RibbonBarProgress.AutoOverflowEnabled = True
        Me.RibbonBarProgress.ContainerControlProcessDialogKey = True
        Me.RibbonBarProgress.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBarProgress.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.RibbonBarProgress.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SliderItemFrom, Me.ItemContainer5})
        Me.RibbonBarProgress.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.RibbonBarProgress.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBarProgress.Location = New System.Drawing.Point(104, 0)
        Me.RibbonBarProgress.Name = "RibbonBarProgress"
        Me.RibbonBarProgress.Size = New System.Drawing.Size(123, 139)
        Me.RibbonBarProgress.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.RibbonBarProgress.TabIndex = 0
        Me.RibbonBarProgress.Text = "Progress"
        '
        'SliderItemFrom
        '
        Me.SliderItemFrom.LabelPosition = DevComponents.DotNetBar.eSliderLabelPosition.Top
        Me.SliderItemFrom.LabelWidth = 35
        Me.SliderItemFrom.Name = "SliderItemFrom"
        Me.SliderItemFrom.Step = 5
        Me.SliderItemFrom.Text = "Progress: 0%"
        Me.SliderItemFrom.Value = 0
        Me.SliderItemFrom.Width = 100
        '
        'ItemContainer5
        '
        Me.ItemContainer5.BeginGroup = True
        Me.ItemContainer5.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Progress_Change})
        '
        'rbtn_Progress_Change
        '
        Me.rbtn_Progress_Change.Name = "rbtn_Progress_Change"
        Me.rbtn_Progress_Change.Text = "Apply"
        '
        'RibbonBar3
        '
        Me.RibbonBar3.AutoOverflowEnabled = True
        Me.RibbonBar3.ContainerControlProcessDialogKey = True
        Me.RibbonBar3.Controls.Add(Me.txt_Field)
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonBar3.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1, Me.ControlContainerItem1, Me.ItemContainer6})
        Me.RibbonBar3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.RibbonBar3.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar3.Location = New System.Drawing.Point(227, 0)
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Size = New System.Drawing.Size(205, 139)
        Me.RibbonBar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.RibbonBar3.TabIndex = 16
        Me.RibbonBar3.Text = "Data Field"
        '
        'txt_Field
        '
        Me.txt_Field.AcceptsReturn = True
        Me.txt_Field.AcceptsTab = True
        '
        '
        '
        Me.txt_Field.Border.Class = "TextBoxBorder"
        Me.txt_Field.Location = New System.Drawing.Point(5, 25)
        Me.txt_Field.Multiline = True
        Me.txt_Field.Name = "txt_Field"
        Me.txt_Field.Size = New System.Drawing.Size(193, 59)
        Me.txt_Field.TabIndex = 0
        Me.txt_Field.WatermarkText = "Replace field contents with..."
        '
        'cbo_Fields
        '
        Me.cbo_Fields.ComboWidth = 190
        Me.cbo_Fields.DropDownHeight = 109
        Me.cbo_Fields.DropDownWidth = 190
        Me.cbo_Fields.Name = "cbo_Fields"
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = False
        Me.ControlContainerItem1.Control = Me.txt_Field
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        '
        'ItemContainer6
        '
        Me.ItemContainer6.BeginGroup = True
        Me.ItemContainer6.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Field_Change})
        '
        'rbtn_Field_Change
        '
        Me.rbtn_Field_Change.Name = "rbtn_Field_Change"
        Me.rbtn_Field_Change.Text = "Apply"
        '
        'RibbonBar5
        '
        Me.RibbonBar5.AutoOverflowEnabled = True
        Me.RibbonBar5.ContainerControlProcessDialogKey = True
        Me.RibbonBar5.Controls.Add(Me.txtJournalEntry)
        Me.RibbonBar5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonBar5.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.RibbonBar5.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cbo_Journal, Me.ControlContainerItem2, Me.ItemContainer9})
        Me.RibbonBar5.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.RibbonBar5.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar5.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar5.Name = "RibbonBar5"
        Me.RibbonBar5.Size = New System.Drawing.Size(432, 121)
        Me.RibbonBar5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.RibbonBar5.TabIndex = 19
        Me.RibbonBar5.Text = "Journal"
        '
        'txtJournalEntry
        '
        Me.txtJournalEntry.AcceptsReturn = True
        Me.txtJournalEntry.AcceptsTab = True
        '
        '
        '
        Me.txtJournalEntry.Border.Class = "TextBoxBorder"
        Me.txtJournalEntry.Location = New System.Drawing.Point(15, 25)
        Me.txtJournalEntry.Multiline = True
        Me.txtJournalEntry.Name = "txtJournalEntry"
        Me.txtJournalEntry.Size = New System.Drawing.Size(399, 59)
        Me.txtJournalEntry.TabIndex = 0
        Me.txtJournalEntry.WatermarkText = "New Journal entry..."
        '
        'cbo_Journal
        '
        Me.cbo_Journal.ComboWidth = 128
        Me.cbo_Journal.DropDownHeight = 106
        Me.cbo_Journal.Name = "cbo_Journal"
        '
        'ControlContainerItem2
        '
        Me.ControlContainerItem2.AllowItemResize = False
        Me.ControlContainerItem2.Control = Me.txtJournalEntry
        Me.ControlContainerItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem2.Name = "ControlContainerItem2"
        '
        'ItemContainer9
        '
        Me.ItemContainer9.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemContainer9.Name = "ItemContainer9"
        Me.ItemContainer9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Journal_AddEntry})
        '
        'rbtn_Journal_AddEntry
        '
        Me.rbtn_Journal_AddEntry.Name = "rbtn_Journal_AddEntry"
        Me.rbtn_Journal_AddEntry.Text = "Add Entry"
        '
        'RibbonBar6
        '
        Me.RibbonBar6.AutoOverflowEnabled = True
        Me.RibbonBar6.ContainerControlProcessDialogKey = True
        Me.RibbonBar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar6.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.RibbonBar6.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RatingItem1, Me.ItemContainer10})
        Me.RibbonBar6.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.RibbonBar6.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar6.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar6.Name = "RibbonBar6"
        Me.RibbonBar6.Size = New System.Drawing.Size(104, 139)
        Me.RibbonBar6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.RibbonBar6.TabIndex = 20
        Me.RibbonBar6.Text = "Rating"
        '
        'RatingItem1
        '
        Me.RatingItem1.Name = "RatingItem1"
        '
        'ItemContainer10
        '
        Me.ItemContainer10.BeginGroup = True
        Me.ItemContainer10.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemContainer10.Name = "ItemContainer10"
        Me.ItemContainer10.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Rating_Change})
        '
        'rbtn_Rating_Change
        '
        Me.rbtn_Rating_Change.Name = "rbtn_Rating_Change"
        Me.rbtn_Rating_Change.Text = "Apply"
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Continue})
        Me.Bar1.Location = New System.Drawing.Point(0, 260)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(432, 32)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Bar1.TabIndex = 22
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'rbtn_Continue
        '
        Me.rbtn_Continue.HoverImage = My.Resources.Resources.Button_Continue_Hover
        Me.rbtn_Continue.Image = My.Resources.Resources.Button_Continue
        Me.rbtn_Continue.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_Continue.Name = "rbtn_Continue"
        Me.rbtn_Continue.Text = "ButtonItem1"
        '
        'PanelExBottom
        '
        Me.PanelExBottom.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExBottom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelExBottom.Controls.Add(Me.RibbonBar5)
        Me.PanelExBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExBottom.Location = New System.Drawing.Point(0, 139)
        Me.PanelExBottom.Name = "PanelExBottom"
        Me.PanelExBottom.Size = New System.Drawing.Size(432, 121)
        Me.PanelExBottom.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExBottom.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.PanelExBottom.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.PanelExBottom.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExBottom.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.PanelExBottom.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelExBottom.Style.GradientAngle = 90
        Me.PanelExBottom.TabIndex = 23
        '
        'PanelExTop
        '
        Me.PanelExTop.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExTop.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelExTop.Controls.Add(Me.RibbonBar3)
        Me.PanelExTop.Controls.Add(Me.RibbonBarProgress)
        Me.PanelExTop.Controls.Add(Me.RibbonBar6)
        Me.PanelExTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelExTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelExTop.Name = "PanelExTop"
        Me.PanelExTop.Size = New System.Drawing.Size(432, 139)
        Me.PanelExTop.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExTop.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.PanelExTop.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.PanelExTop.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExTop.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
        Me.PanelExTop.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelExTop.Style.GradientAngle = 90
        Me.PanelExTop.TabIndex = 24
        '
        'ItemContainer1
        '
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cbo_Fields})
        '
        'form_Contact_Change
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 292)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelExBottom)
        Me.Controls.Add(Me.PanelExTop)
        Me.Controls.Add(Me.Bar1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_Contact_Change"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change..."
        Me.TopMost = True
        Me.RibbonBar3.ResumeLayout(False)
        Me.RibbonBar5.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelExBottom.ResumeLayout(False)
        Me.PanelExTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonBarProgress As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents SliderItemFrom As DevComponents.DotNetBar.SliderItem
    Friend WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Progress_Change As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar3 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents cbo_Fields As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents txt_Field As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents ItemContainer6 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Field_Change As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar5 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents txtJournalEntry As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbo_Journal As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ControlContainerItem2 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents ItemContainer9 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Journal_AddEntry As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar6 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer10 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Rating_Change As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents rbtn_Continue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelExBottom As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelExTop As DevComponents.DotNetBar.PanelEx
    Friend WithEvents RatingItem1 As DevComponents.DotNetBar.RatingItem
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
End Class
End Namespace
