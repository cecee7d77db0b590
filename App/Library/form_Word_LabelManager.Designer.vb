Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Word_LabelManager
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_Word_LabelManager))
        Me.PanelEx_All = New DevComponents.DotNetBar.PanelEx
        Me.ExpandablePanel3 = New DevComponents.DotNetBar.ExpandablePanel
        Me.ControlUpDown_FirstLabel = New MinoNix.controlUpDown
        Me.ControlUpDown_Columns = New MinoNix.controlUpDown
        Me.ControlUpDown_Rows = New MinoNix.controlUpDown
        Me.ControlUpDown_Label_Vertz = New MinoNix.controlUpDown
        Me.ControlUpDown_Label_Horz = New MinoNix.controlUpDown
        Me.ExpandablePanel2 = New DevComponents.DotNetBar.ExpandablePanel
        Me.ControlUpDown_SheetHeight = New MinoNix.controlUpDown
        Me.ControlUpDown_SheetWidth = New MinoNix.controlUpDown
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel
        Me.ControlUpDown_SheetTopMargin = New MinoNix.controlUpDown
        Me.ControlUpDown_SheetBottomMargin = New MinoNix.controlUpDown
        Me.ControlUpDown_SheetLeftMargin = New MinoNix.controlUpDown
        Me.ControlUpDown_SheetRightMargin = New MinoNix.controlUpDown
        Me.ControlUpDown_LabelHeight = New MinoNix.controlUpDown
        Me.ControlUpDown_LabelWidth = New MinoNix.controlUpDown
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.RibbonBar_LabelGallery = New DevComponents.DotNetBar.RibbonBar
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.GalleryContainer_Addresses = New DevComponents.DotNetBar.GalleryContainer
        Me.B1 = New DevComponents.DotNetBar.ButtonItem
        Me.B2 = New DevComponents.DotNetBar.ButtonItem
        Me.B3 = New DevComponents.DotNetBar.ButtonItem
        Me.B4 = New DevComponents.DotNetBar.ButtonItem
        Me.B7 = New DevComponents.DotNetBar.ButtonItem
        Me.B8 = New DevComponents.DotNetBar.ButtonItem
        Me.B9 = New DevComponents.DotNetBar.ButtonItem
        Me.B16 = New DevComponents.DotNetBar.ButtonItem
        Me.B17 = New DevComponents.DotNetBar.ButtonItem
        Me.B18 = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.GalleryContainer3 = New DevComponents.DotNetBar.GalleryContainer
        Me.B6 = New DevComponents.DotNetBar.ButtonItem
        Me.B14 = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem
        Me.GalleryContainer1 = New DevComponents.DotNetBar.GalleryContainer
        Me.B10 = New DevComponents.DotNetBar.ButtonItem
        Me.B11 = New DevComponents.DotNetBar.ButtonItem
        Me.B12 = New DevComponents.DotNetBar.ButtonItem
        Me.B13 = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem
        Me.GalleryContainer_Other = New DevComponents.DotNetBar.GalleryContainer
        Me.B5 = New DevComponents.DotNetBar.ButtonItem
        Me.B15 = New DevComponents.DotNetBar.ButtonItem
        Me.B19 = New DevComponents.DotNetBar.ButtonItem
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.LabelItem_Inches_or_Cm = New DevComponents.DotNetBar.LabelItem
        Me.rbtn_Cancel = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Continue = New DevComponents.DotNetBar.ButtonItem
        Me.PanelEx_All.SuspendLayout()
        Me.ExpandablePanel3.SuspendLayout()
        Me.ExpandablePanel2.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx_All
        '
        Me.PanelEx_All.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_All.ColorScheme.BarBackground = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.PanelEx_All.ColorScheme.BarBackground2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.PanelEx_All.ColorScheme.BarCaptionBackground = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.PanelEx_All.ColorScheme.BarCaptionBackground2 = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.PanelEx_All.ColorScheme.BarCaptionInactiveBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelEx_All.ColorScheme.BarCaptionInactiveBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.PanelEx_All.ColorScheme.BarCaptionInactiveText = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.PanelEx_All.ColorScheme.BarDockedBorder = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.PanelEx_All.ColorScheme.BarFloatingBorder = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.PanelEx_All.ColorScheme.BarPopupBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelEx_All.ColorScheme.BarStripeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.PanelEx_All.ColorScheme.CustomizeBackground = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.PanelEx_All.ColorScheme.CustomizeBackground2 = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.PanelEx_All.ColorScheme.DockSiteBackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.PanelEx_All.ColorScheme.ExplorerBarBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelEx_All.ColorScheme.ExplorerBarBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.PanelEx_All.ColorScheme.ItemCheckedBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.PanelEx_All.ColorScheme.ItemDesignTimeBorder = System.Drawing.Color.Black
        Me.PanelEx_All.ColorScheme.ItemExpandedBackground = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelEx_All.ColorScheme.ItemExpandedBackground2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.PanelEx_All.ColorScheme.ItemExpandedBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelEx_All.ColorScheme.ItemSeparator = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelEx_All.ColorScheme.ItemSeparatorShade = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx_All.ColorScheme.MenuBarBackground = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.PanelEx_All.ColorScheme.MenuBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelEx_All.ColorScheme.MenuSide = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PanelEx_All.ColorScheme.MenuUnusedSide = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.PanelEx_All.ColorScheme.PanelBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelEx_All.ColorScheme.PanelBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.PanelEx_All.ColorScheme.PanelBorder = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.PanelEx_All.ColorScheme.PanelText = System.Drawing.Color.Black
        Me.PanelEx_All.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_All.Controls.Add(Me.ExpandablePanel3)
        Me.PanelEx_All.Controls.Add(Me.ExpandablePanel2)
        Me.PanelEx_All.Controls.Add(Me.ExpandablePanel1)
        Me.PanelEx_All.Controls.Add(Me.ControlUpDown_LabelHeight)
        Me.PanelEx_All.Controls.Add(Me.ControlUpDown_LabelWidth)
        Me.PanelEx_All.Controls.Add(Me.PictureBox1)
        Me.PanelEx_All.Controls.Add(Me.Label9)
        Me.PanelEx_All.Controls.Add(Me.TextBox1)
        Me.PanelEx_All.Controls.Add(Me.RibbonBar_LabelGallery)
        Me.PanelEx_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_All.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx_All.Name = "PanelEx_All"
        Me.PanelEx_All.Size = New System.Drawing.Size(728, 392)
        Me.PanelEx_All.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_All.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_All.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_All.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_All.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_All.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_All.Style.GradientAngle = 90
        Me.PanelEx_All.TabIndex = 1
        '
        'ExpandablePanel3
        '
        Me.ExpandablePanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel3.Controls.Add(Me.ControlUpDown_FirstLabel)
        Me.ExpandablePanel3.Controls.Add(Me.ControlUpDown_Columns)
        Me.ExpandablePanel3.Controls.Add(Me.ControlUpDown_Rows)
        Me.ExpandablePanel3.Controls.Add(Me.ControlUpDown_Label_Vertz)
        Me.ExpandablePanel3.Controls.Add(Me.ControlUpDown_Label_Horz)
        Me.ExpandablePanel3.ExpandButtonVisible = False
        Me.ExpandablePanel3.Location = New System.Drawing.Point(16, 176)
        Me.ExpandablePanel3.Name = "ExpandablePanel3"
        Me.ExpandablePanel3.Size = New System.Drawing.Size(176, 160)
        '
        '
        '
        Me.ExpandablePanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel3.Style.GradientAngle = 90
        Me.ExpandablePanel3.TabIndex = 49
        Me.ExpandablePanel3.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel3.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel3.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel3.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel3.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel3.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel3.TitleText = "Label Layout"
        '
        'ControlUpDown_FirstLabel
        '
        Me.ControlUpDown_FirstLabel.Amount = 0.0!
        Me.ControlUpDown_FirstLabel.Decimal_Digits = 0
        Me.ControlUpDown_FirstLabel.Label_Text = "1st Label"
        Me.ControlUpDown_FirstLabel.Label_Width = 75.0!
        Me.ControlUpDown_FirstLabel.Location = New System.Drawing.Point(8, 128)
        Me.ControlUpDown_FirstLabel.Maximum = 100.0!
        Me.ControlUpDown_FirstLabel.Minimum = 0.0!
        Me.ControlUpDown_FirstLabel.Name = "ControlUpDown_FirstLabel"
        Me.ControlUpDown_FirstLabel.Nudge_Centimeters = 1.0!
        Me.ControlUpDown_FirstLabel.Nudge_Inches = 1.0!
        Me.ControlUpDown_FirstLabel.Size = New System.Drawing.Size(160, 24)
        Me.ControlUpDown_FirstLabel.TabIndex = 40
        '
        'ControlUpDown_Columns
        '
        Me.ControlUpDown_Columns.Amount = 0.0!
        Me.ControlUpDown_Columns.Decimal_Digits = 0
        Me.ControlUpDown_Columns.Label_Text = "Columns"
        Me.ControlUpDown_Columns.Label_Width = 75.0!
        Me.ControlUpDown_Columns.Location = New System.Drawing.Point(8, 104)
        Me.ControlUpDown_Columns.Maximum = 100.0!
        Me.ControlUpDown_Columns.Minimum = 0.0!
        Me.ControlUpDown_Columns.Name = "ControlUpDown_Columns"
        Me.ControlUpDown_Columns.Nudge_Centimeters = 1.0!
        Me.ControlUpDown_Columns.Nudge_Inches = 1.0!
        Me.ControlUpDown_Columns.Size = New System.Drawing.Size(160, 24)
        Me.ControlUpDown_Columns.TabIndex = 39
        '
        'ControlUpDown_Rows
        '
        Me.ControlUpDown_Rows.Amount = 0.0!
        Me.ControlUpDown_Rows.Decimal_Digits = 0
        Me.ControlUpDown_Rows.Label_Text = "Rows"
        Me.ControlUpDown_Rows.Label_Width = 75.0!
        Me.ControlUpDown_Rows.Location = New System.Drawing.Point(8, 80)
        Me.ControlUpDown_Rows.Maximum = 100.0!
        Me.ControlUpDown_Rows.Minimum = 0.0!
        Me.ControlUpDown_Rows.Name = "ControlUpDown_Rows"
        Me.ControlUpDown_Rows.Nudge_Centimeters = 1.0!
        Me.ControlUpDown_Rows.Nudge_Inches = 1.0!
        Me.ControlUpDown_Rows.Size = New System.Drawing.Size(160, 24)
        Me.ControlUpDown_Rows.TabIndex = 38
        '
        'ControlUpDown_Label_Vertz
        '
        Me.ControlUpDown_Label_Vertz.Amount = 0.0!
        Me.ControlUpDown_Label_Vertz.Decimal_Digits = 2
        Me.ControlUpDown_Label_Vertz.Label_Text = "Vertical"
        Me.ControlUpDown_Label_Vertz.Label_Width = 75.0!
        Me.ControlUpDown_Label_Vertz.Location = New System.Drawing.Point(8, 56)
        Me.ControlUpDown_Label_Vertz.Maximum = 100.0!
        Me.ControlUpDown_Label_Vertz.Minimum = 0.0!
        Me.ControlUpDown_Label_Vertz.Name = "ControlUpDown_Label_Vertz"
        Me.ControlUpDown_Label_Vertz.Nudge_Centimeters = 0.1!
        Me.ControlUpDown_Label_Vertz.Nudge_Inches = 0.125!
        Me.ControlUpDown_Label_Vertz.Size = New System.Drawing.Size(160, 24)
        Me.ControlUpDown_Label_Vertz.TabIndex = 37
        '
        'ControlUpDown_Label_Horz
        '
        Me.ControlUpDown_Label_Horz.Amount = 0.0!
        Me.ControlUpDown_Label_Horz.Decimal_Digits = 2
        Me.ControlUpDown_Label_Horz.Label_Text = "Horizontal"
        Me.ControlUpDown_Label_Horz.Label_Width = 75.0!
        Me.ControlUpDown_Label_Horz.Location = New System.Drawing.Point(8, 32)
        Me.ControlUpDown_Label_Horz.Maximum = 100.0!
        Me.ControlUpDown_Label_Horz.Minimum = 0.0!
        Me.ControlUpDown_Label_Horz.Name = "ControlUpDown_Label_Horz"
        Me.ControlUpDown_Label_Horz.Nudge_Centimeters = 0.1!
        Me.ControlUpDown_Label_Horz.Nudge_Inches = 0.125!
        Me.ControlUpDown_Label_Horz.Size = New System.Drawing.Size(160, 24)
        Me.ControlUpDown_Label_Horz.TabIndex = 36
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel2.Controls.Add(Me.ControlUpDown_SheetHeight)
        Me.ExpandablePanel2.Controls.Add(Me.ControlUpDown_SheetWidth)
        Me.ExpandablePanel2.ExpandButtonVisible = False
        Me.ExpandablePanel2.Location = New System.Drawing.Point(544, 104)
        Me.ExpandablePanel2.Name = "ExpandablePanel2"
        Me.ExpandablePanel2.Size = New System.Drawing.Size(176, 88)
        '
        '
        '
        Me.ExpandablePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TabIndex = 48
        Me.ExpandablePanel2.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel2.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel2.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel2.TitleText = "Page Size"
        '
        'ControlUpDown_SheetHeight
        '
        Me.ControlUpDown_SheetHeight.Amount = 0.0!
        Me.ControlUpDown_SheetHeight.Decimal_Digits = 2
        Me.ControlUpDown_SheetHeight.Label_Text = "Height"
        Me.ControlUpDown_SheetHeight.Label_Width = 75.0!
        Me.ControlUpDown_SheetHeight.Location = New System.Drawing.Point(8, 56)
        Me.ControlUpDown_SheetHeight.Maximum = 100.0!
        Me.ControlUpDown_SheetHeight.Minimum = 0.0!
        Me.ControlUpDown_SheetHeight.Name = "ControlUpDown_SheetHeight"
        Me.ControlUpDown_SheetHeight.Nudge_Centimeters = 0.1!
        Me.ControlUpDown_SheetHeight.Nudge_Inches = 0.125!
        Me.ControlUpDown_SheetHeight.Size = New System.Drawing.Size(160, 24)
        Me.ControlUpDown_SheetHeight.TabIndex = 42
        '
        'ControlUpDown_SheetWidth
        '
        Me.ControlUpDown_SheetWidth.Amount = 0.0!
        Me.ControlUpDown_SheetWidth.Decimal_Digits = 2
        Me.ControlUpDown_SheetWidth.Label_Text = "Width"
        Me.ControlUpDown_SheetWidth.Label_Width = 75.0!
        Me.ControlUpDown_SheetWidth.Location = New System.Drawing.Point(8, 32)
        Me.ControlUpDown_SheetWidth.Maximum = 100.0!
        Me.ControlUpDown_SheetWidth.Minimum = 0.0!
        Me.ControlUpDown_SheetWidth.Name = "ControlUpDown_SheetWidth"
        Me.ControlUpDown_SheetWidth.Nudge_Centimeters = 0.1!
        Me.ControlUpDown_SheetWidth.Nudge_Inches = 0.125!
        Me.ControlUpDown_SheetWidth.Size = New System.Drawing.Size(160, 24)
        Me.ControlUpDown_SheetWidth.TabIndex = 41
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel1.Controls.Add(Me.ControlUpDown_SheetTopMargin)
        Me.ExpandablePanel1.Controls.Add(Me.ControlUpDown_SheetBottomMargin)
        Me.ExpandablePanel1.Controls.Add(Me.ControlUpDown_SheetLeftMargin)
        Me.ExpandablePanel1.Controls.Add(Me.ControlUpDown_SheetRightMargin)
        Me.ExpandablePanel1.ExpandButtonVisible = False
        Me.ExpandablePanel1.Location = New System.Drawing.Point(544, 192)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(176, 136)
        '
        '
        '
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 47
        Me.ExpandablePanel1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleText = "Page Margins"
        '
        'ControlUpDown_SheetTopMargin
        '
        Me.ControlUpDown_SheetTopMargin.Amount = 0.0!
        Me.ControlUpDown_SheetTopMargin.Decimal_Digits = 2
        Me.ControlUpDown_SheetTopMargin.Label_Text = "Top"
        Me.ControlUpDown_SheetTopMargin.Label_Width = 75.0!
        Me.ControlUpDown_SheetTopMargin.Location = New System.Drawing.Point(8, 80)
        Me.ControlUpDown_SheetTopMargin.Maximum = 100.0!
        Me.ControlUpDown_SheetTopMargin.Minimum = 0.0!
        Me.ControlUpDown_SheetTopMargin.Name = "ControlUpDown_SheetTopMargin"
        Me.ControlUpDown_SheetTopMargin.Nudge_Centimeters = 0.1!
        Me.ControlUpDown_SheetTopMargin.Nudge_Inches = 0.125!
        Me.ControlUpDown_SheetTopMargin.Size = New System.Drawing.Size(160, 24)
        Me.ControlUpDown_SheetTopMargin.TabIndex = 45
        '
        'ControlUpDown_SheetBottomMargin
        '
        Me.ControlUpDown_SheetBottomMargin.Amount = 0.0!
        Me.ControlUpDown_SheetBottomMargin.Decimal_Digits = 2
        Me.ControlUpDown_SheetBottomMargin.Label_Text = "Bottom"
        Me.ControlUpDown_SheetBottomMargin.Label_Width = 75.0!
        Me.ControlUpDown_SheetBottomMargin.Location = New System.Drawing.Point(8, 104)
        Me.ControlUpDown_SheetBottomMargin.Maximum = 100.0!
        Me.ControlUpDown_SheetBottomMargin.Minimum = 0.0!
        Me.ControlUpDown_SheetBottomMargin.Name = "ControlUpDown_SheetBottomMargin"
        Me.ControlUpDown_SheetBottomMargin.Nudge_Centimeters = 0.1!
        Me.ControlUpDown_SheetBottomMargin.Nudge_Inches = 0.125!
        Me.ControlUpDown_SheetBottomMargin.Size = New System.Drawing.Size(160, 24)
        Me.ControlUpDown_SheetBottomMargin.TabIndex = 46
        '
        'ControlUpDown_SheetLeftMargin
        '
        Me.ControlUpDown_SheetLeftMargin.Amount = 0.0!
        Me.ControlUpDown_SheetLeftMargin.Decimal_Digits = 2
        Me.ControlUpDown_SheetLeftMargin.Label_Text = "Left"
        Me.ControlUpDown_SheetLeftMargin.Label_Width = 75.0!
        Me.ControlUpDown_SheetLeftMargin.Location = New System.Drawing.Point(8, 32)
        Me.ControlUpDown_SheetLeftMargin.Maximum = 100.0!
        Me.ControlUpDown_SheetLeftMargin.Minimum = 0.0!
        Me.ControlUpDown_SheetLeftMargin.Name = "ControlUpDown_SheetLeftMargin"
        Me.ControlUpDown_SheetLeftMargin.Nudge_Centimeters = 0.1!
        Me.ControlUpDown_SheetLeftMargin.Nudge_Inches = 0.125!
        Me.ControlUpDown_SheetLeftMargin.Size = New System.Drawing.Size(160, 24)
        Me.ControlUpDown_SheetLeftMargin.TabIndex = 43
        '
        'ControlUpDown_SheetRightMargin
        '
        Me.ControlUpDown_SheetRightMargin.Amount = 0.0!
        Me.ControlUpDown_SheetRightMargin.Decimal_Digits = 2
        Me.ControlUpDown_SheetRightMargin.Label_Text = "Right"
        Me.ControlUpDown_SheetRightMargin.Label_Width = 75.0!
        Me.ControlUpDown_SheetRightMargin.Location = New System.Drawing.Point(8, 56)
        Me.ControlUpDown_SheetRightMargin.Maximum = 100.0!
        Me.ControlUpDown_SheetRightMargin.Minimum = 0.0!
        Me.ControlUpDown_SheetRightMargin.Name = "ControlUpDown_SheetRightMargin"
        Me.ControlUpDown_SheetRightMargin.Nudge_Centimeters = 0.1!
        Me.ControlUpDown_SheetRightMargin.Nudge_Inches = 0.125!
        Me.ControlUpDown_SheetRightMargin.Size = New System.Drawing.Size(160, 24)
        Me.ControlUpDown_SheetRightMargin.TabIndex = 44
        '
        'ControlUpDown_LabelHeight
        '
        Me.ControlUpDown_LabelHeight.Amount = 0.0!
        Me.ControlUpDown_LabelHeight.Decimal_Digits = 2
        Me.ControlUpDown_LabelHeight.Enabled = False
        Me.ControlUpDown_LabelHeight.Label_Text = "Height"
        Me.ControlUpDown_LabelHeight.Label_Width = 75.0!
        Me.ControlUpDown_LabelHeight.Location = New System.Drawing.Point(24, 144)
        Me.ControlUpDown_LabelHeight.Maximum = 100.0!
        Me.ControlUpDown_LabelHeight.Minimum = 0.0!
        Me.ControlUpDown_LabelHeight.Name = "ControlUpDown_LabelHeight"
        Me.ControlUpDown_LabelHeight.Nudge_Centimeters = 0.1!
        Me.ControlUpDown_LabelHeight.Nudge_Inches = 0.125!
        Me.ControlUpDown_LabelHeight.Size = New System.Drawing.Size(160, 24)
        Me.ControlUpDown_LabelHeight.TabIndex = 35
        '
        'ControlUpDown_LabelWidth
        '
        Me.ControlUpDown_LabelWidth.Amount = 0.0!
        Me.ControlUpDown_LabelWidth.Decimal_Digits = 2
        Me.ControlUpDown_LabelWidth.Enabled = False
        Me.ControlUpDown_LabelWidth.Label_Text = "Width"
        Me.ControlUpDown_LabelWidth.Label_Width = 75.0!
        Me.ControlUpDown_LabelWidth.Location = New System.Drawing.Point(24, 120)
        Me.ControlUpDown_LabelWidth.Maximum = 100.0!
        Me.ControlUpDown_LabelWidth.Minimum = 0.0!
        Me.ControlUpDown_LabelWidth.Name = "ControlUpDown_LabelWidth"
        Me.ControlUpDown_LabelWidth.Nudge_Centimeters = 0.1!
        Me.ControlUpDown_LabelWidth.Nudge_Inches = 0.125!
        Me.ControlUpDown_LabelWidth.Size = New System.Drawing.Size(160, 24)
        Me.ControlUpDown_LabelWidth.TabIndex = 34
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(208, 104)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(328, 232)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 344)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 16)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Caption/Return Address"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(8, 368)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(544, 14)
        Me.TextBox1.TabIndex = 19
        '
        'RibbonBar_LabelGallery
        '
        Me.RibbonBar_LabelGallery.AutoOverflowEnabled = True
        Me.RibbonBar_LabelGallery.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonBar_LabelGallery.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1, Me.ItemContainer2, Me.ItemContainer3, Me.ItemContainer4})
        Me.RibbonBar_LabelGallery.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_LabelGallery.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar_LabelGallery.Name = "RibbonBar_LabelGallery"
        Me.RibbonBar_LabelGallery.Size = New System.Drawing.Size(728, 96)
        Me.RibbonBar_LabelGallery.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_LabelGallery.TabIndex = 16
        Me.RibbonBar_LabelGallery.Text = "Label Gallery"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.GalleryContainer_Addresses})
        '
        'LabelItem1
        '
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Text = "Avery Address"
        '
        'GalleryContainer_Addresses
        '
        '
        '
        '
        Me.GalleryContainer_Addresses.BackgroundStyle.Class = "RibbonGalleryContainer"
        Me.GalleryContainer_Addresses.MinimumSize = New System.Drawing.Size(58, 58)
        Me.GalleryContainer_Addresses.Name = "GalleryContainer_Addresses"
        Me.GalleryContainer_Addresses.StretchGallery = True
        Me.GalleryContainer_Addresses.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.B1, Me.B2, Me.B3, Me.B4, Me.B7, Me.B8, Me.B9, Me.B16, Me.B17, Me.B18})
        '
        'B1
        '
        Me.B1.Image = CType(resources.GetObject("B1.Image"), System.Drawing.Image)
        Me.B1.ImagePaddingHorizontal = 8
        Me.B1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.B1.Name = "B1"
        Me.B1.Tag = "1"
        Me.B1.Text = "5160..."
        Me.B1.Tooltip = "Avery 15160, 18160, 18660, 5160, 5260, 5520, 5960, 8160, 8250, 8460, 8660"
        '
        'B2
        '
        Me.B2.Image = CType(resources.GetObject("B2.Image"), System.Drawing.Image)
        Me.B2.ImagePaddingHorizontal = 8
        Me.B2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.B2.Name = "B2"
        Me.B2.Tag = "2"
        Me.B2.Text = "5161..."
        Me.B2.Tooltip = "Avery 5161, 5261, 5961, 8161, 8461"
        '
        'B3
        '
        Me.B3.Image = CType(resources.GetObject("B3.Image"), System.Drawing.Image)
        Me.B3.ImagePaddingHorizontal = 8
        Me.B3.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.B3.Name = "B3"
        Me.B3.Tag = "3"
        Me.B3.Text = "5162..."
        Me.B3.Tooltip = "Avery 15162, 18162, 18662, 5162, 5262, 5522, 5962, 8162, 8252, 8462, 8662"
        '
        'B4
        '
        Me.B4.Image = CType(resources.GetObject("B4.Image"), System.Drawing.Image)
        Me.B4.ImagePaddingHorizontal = 8
        Me.B4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.B4.Name = "B4"
        Me.B4.Tag = "4"
        Me.B4.Text = "5163..."
        Me.B4.Tooltip = "Avery 15163, 18163, 5163, 5263, 5523, 5963, 5978, 8163, 8253, 8463, 8663, 8763"
        '
        'B7
        '
        Me.B7.Image = CType(resources.GetObject("B7.Image"), System.Drawing.Image)
        Me.B7.ImagePaddingHorizontal = 8
        Me.B7.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.B7.Name = "B7"
        Me.B7.Tag = "7"
        Me.B7.Text = "5366..."
        Me.B7.Tooltip = "Avery 5366, 5378, 8066, 8366"
        '
        'B8
        '
        Me.B8.Image = CType(resources.GetObject("B8.Image"), System.Drawing.Image)
        Me.B8.ImagePaddingHorizontal = 8
        Me.B8.Name = "B8"
        Me.B8.Tag = "8"
        Me.B8.Text = "Avery 6871"
        Me.B8.Tooltip = "Avery 6871"
        '
        'B9
        '
        Me.B9.Image = CType(resources.GetObject("B9.Image"), System.Drawing.Image)
        Me.B9.ImagePaddingHorizontal = 8
        Me.B9.Name = "B9"
        Me.B9.Tag = "9"
        Me.B9.Text = "Avery 6879, 8769"
        Me.B9.Tooltip = "Avery 6879, 8769"
        '
        'B16
        '
        Me.B16.Image = CType(resources.GetObject("B16.Image"), System.Drawing.Image)
        Me.B16.ImagePaddingHorizontal = 8
        Me.B16.Name = "B16"
        Me.B16.Tag = "16"
        Me.B16.Text = "Avery 15660, 5630, 5660"
        Me.B16.Tooltip = "Avery 15660, 5630, 5660"
        '
        'B17
        '
        Me.B17.Image = CType(resources.GetObject("B17.Image"), System.Drawing.Image)
        Me.B17.ImagePaddingHorizontal = 8
        Me.B17.Name = "B17"
        Me.B17.Tag = "17"
        Me.B17.Text = "Avery 5661"
        Me.B17.Tooltip = "Avery 5661"
        '
        'B18
        '
        Me.B18.Image = CType(resources.GetObject("B18.Image"), System.Drawing.Image)
        Me.B18.ImagePaddingHorizontal = 8
        Me.B18.Name = "B18"
        Me.B18.Tag = "18"
        Me.B18.Text = "Avery 15662, 5662"
        Me.B18.Tooltip = "Avery 15662, 5662"
        '
        'ItemContainer2
        '
        Me.ItemContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer2.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.GalleryContainer3})
        '
        'LabelItem2
        '
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.Text = "Avery Return"
        '
        'GalleryContainer3
        '
        '
        '
        '
        Me.GalleryContainer3.BackgroundStyle.Class = "RibbonGalleryContainer"
        Me.GalleryContainer3.MinimumSize = New System.Drawing.Size(58, 58)
        Me.GalleryContainer3.Name = "GalleryContainer3"
        Me.GalleryContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.B6, Me.B14})
        '
        'B6
        '
        Me.B6.Image = CType(resources.GetObject("B6.Image"), System.Drawing.Image)
        Me.B6.ImagePaddingHorizontal = 8
        Me.B6.Name = "B6"
        Me.B6.Tag = "6"
        Me.B6.Text = "Avery 15267, 18167, 5167, 5267, 5667, 8167, 8667"
        Me.B6.Tooltip = "Avery 15267, 18167, 5167, 5267, 5667, 8167, 8667"
        '
        'B14
        '
        Me.B14.Image = CType(resources.GetObject("B14.Image"), System.Drawing.Image)
        Me.B14.ImagePaddingHorizontal = 8
        Me.B14.Name = "B14"
        Me.B14.Tag = "14"
        Me.B14.Text = "Avery 6870, 8257, 8760, 8985, 8986, 8987"
        Me.B14.Tooltip = "Avery 6870, 8257, 8760, 8985, 8986, 8987"
        '
        'ItemContainer3
        '
        Me.ItemContainer3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer3.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem3, Me.GalleryContainer1})
        '
        'LabelItem3
        '
        Me.LabelItem3.Name = "LabelItem3"
        Me.LabelItem3.Text = "Avery To / From"
        '
        'GalleryContainer1
        '
        '
        '
        '
        Me.GalleryContainer1.BackgroundStyle.Class = "RibbonGalleryContainer"
        Me.GalleryContainer1.MinimumSize = New System.Drawing.Size(58, 58)
        Me.GalleryContainer1.Name = "GalleryContainer1"
        Me.GalleryContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.B10, Me.B11, Me.B12, Me.B13})
        '
        'B10
        '
        Me.B10.Image = CType(resources.GetObject("B10.Image"), System.Drawing.Image)
        Me.B10.ImagePaddingHorizontal = 8
        Me.B10.Name = "B10"
        Me.B10.Tag = "10"
        Me.B10.Text = "Avery 5777, 8173"
        Me.B10.Tooltip = "Avery 5777, 8173"
        '
        'B11
        '
        Me.B11.Image = CType(resources.GetObject("B11.Image"), System.Drawing.Image)
        Me.B11.ImagePaddingHorizontal = 8
        Me.B11.Name = "B11"
        Me.B11.Tag = "11"
        Me.B11.Text = "Avery 5776, 8174"
        Me.B11.Tooltip = "Avery 5776, 8174"
        '
        'B12
        '
        Me.B12.Image = CType(resources.GetObject("B12.Image"), System.Drawing.Image)
        Me.B12.ImagePaddingHorizontal = 8
        Me.B12.Name = "B12"
        Me.B12.Tag = "12"
        Me.B12.Text = "Avery 5779"
        Me.B12.Tooltip = "Avery 5779"
        '
        'B13
        '
        Me.B13.Image = CType(resources.GetObject("B13.Image"), System.Drawing.Image)
        Me.B13.ImagePaddingHorizontal = 8
        Me.B13.Name = "B13"
        Me.B13.Tag = "13"
        Me.B13.Text = "Avery 5778"
        Me.B13.Tooltip = "Avery 5778"
        '
        'ItemContainer4
        '
        Me.ItemContainer4.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer4.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem4, Me.GalleryContainer_Other})
        '
        'LabelItem4
        '
        Me.LabelItem4.Name = "LabelItem4"
        Me.LabelItem4.Text = "Avery Other"
        '
        'GalleryContainer_Other
        '
        '
        '
        '
        Me.GalleryContainer_Other.BackgroundStyle.Class = "RibbonGalleryContainer"
        Me.GalleryContainer_Other.MinimumSize = New System.Drawing.Size(58, 58)
        Me.GalleryContainer_Other.Name = "GalleryContainer_Other"
        Me.GalleryContainer_Other.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.B5, Me.B15, Me.B19})
        '
        'B5
        '
        Me.B5.Image = CType(resources.GetObject("B5.Image"), System.Drawing.Image)
        Me.B5.ImagePaddingHorizontal = 8
        Me.B5.Name = "B5"
        Me.B5.Tag = "5"
        Me.B5.Text = "Avery  5164, 5264, 5524, 8164, 8254, 8464"
        Me.B5.Tooltip = "Avery  5164, 5264, 5524, 8164, 8254, 8464"
        '
        'B15
        '
        Me.B15.Image = CType(resources.GetObject("B15.Image"), System.Drawing.Image)
        Me.B15.ImagePaddingHorizontal = 8
        Me.B15.Name = "B15"
        Me.B15.Tag = "15"
        Me.B15.Text = "Avery 5735"
        Me.B15.Tooltip = "Avery 5735"
        '
        'B19
        '
        Me.B19.Image = CType(resources.GetObject("B19.Image"), System.Drawing.Image)
        Me.B19.ImagePaddingHorizontal = 8
        Me.B19.Name = "B19"
        Me.B19.Tag = "19"
        Me.B19.Text = "Avery 5197"
        Me.B19.Tooltip = "Avery 5197"
        '
        'Bar1
        '
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem_Inches_or_Cm, Me.rbtn_Cancel, Me.rbtn_Continue})
        Me.Bar1.Location = New System.Drawing.Point(0, 392)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(728, 32)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 2
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'LabelItem_Inches_or_Cm
        '
        Me.LabelItem_Inches_or_Cm.Name = "LabelItem_Inches_or_Cm"
        '
        'rbtn_Cancel
        '
        Me.rbtn_Cancel.HoverImage = CType(resources.GetObject("rbtn_Cancel.HoverImage"), System.Drawing.Image)
        Me.rbtn_Cancel.Image = CType(resources.GetObject("rbtn_Cancel.Image"), System.Drawing.Image)
        Me.rbtn_Cancel.ImagePaddingHorizontal = 8
        Me.rbtn_Cancel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.rbtn_Cancel.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.rbtn_Cancel.Name = "rbtn_Cancel"
        Me.rbtn_Cancel.Text = "Cancel"
        Me.rbtn_Cancel.Tooltip = "Cancel without printing"
        '
        'rbtn_Continue
        '
        Me.rbtn_Continue.HoverImage = CType(resources.GetObject("rbtn_Continue.HoverImage"), System.Drawing.Image)
        Me.rbtn_Continue.Image = CType(resources.GetObject("rbtn_Continue.Image"), System.Drawing.Image)
        Me.rbtn_Continue.ImagePaddingHorizontal = 8
        Me.rbtn_Continue.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.rbtn_Continue.Name = "rbtn_Continue"
        Me.rbtn_Continue.Text = "Continue"
        '
        'form_Word_LabelManager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(728, 424)
        Me.Controls.Add(Me.PanelEx_All)
        Me.Controls.Add(Me.Bar1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_Word_LabelManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "L a b e l   M a n a g e r"
        Me.PanelEx_All.ResumeLayout(False)
        Me.PanelEx_All.PerformLayout()
        Me.ExpandablePanel3.ResumeLayout(False)
        Me.ExpandablePanel2.ResumeLayout(False)
        Me.ExpandablePanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx_All As DevComponents.DotNetBar.PanelEx
    Friend WithEvents RibbonBar_LabelGallery As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents GalleryContainer1 As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents GalleryContainer3 As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents ItemContainer4 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem4 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents B1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GalleryContainer_Addresses As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents B4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents B11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B14 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B15 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B16 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B17 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents B18 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rbtn_Cancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GalleryContainer_Other As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents B19 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ControlUpDown_LabelWidth As MinoNix.controlUpDown
    Friend WithEvents ControlUpDown_LabelHeight As MinoNix.controlUpDown
    Friend WithEvents ControlUpDown_Label_Horz As MinoNix.controlUpDown
    Friend WithEvents ControlUpDown_Label_Vertz As MinoNix.controlUpDown
    Friend WithEvents ControlUpDown_Rows As MinoNix.controlUpDown
    Friend WithEvents ControlUpDown_Columns As MinoNix.controlUpDown
    Friend WithEvents ControlUpDown_FirstLabel As MinoNix.controlUpDown
    Friend WithEvents ControlUpDown_SheetWidth As MinoNix.controlUpDown
    Friend WithEvents ControlUpDown_SheetHeight As MinoNix.controlUpDown
    Friend WithEvents ControlUpDown_SheetBottomMargin As MinoNix.controlUpDown
    Friend WithEvents ControlUpDown_SheetTopMargin As MinoNix.controlUpDown
    Friend WithEvents ControlUpDown_SheetRightMargin As MinoNix.controlUpDown
    Friend WithEvents ControlUpDown_SheetLeftMargin As MinoNix.controlUpDown
    Friend WithEvents LabelItem_Inches_or_Cm As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ExpandablePanel2 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ExpandablePanel3 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents rbtn_Continue As DevComponents.DotNetBar.ButtonItem
End Class
End Namespace
