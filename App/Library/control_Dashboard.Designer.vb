Namespace MinoNix
Partial Class control_Dashboard
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Public WithEvents ProgressBarItem1 As DevComponents.DotNetBar.ProgressBarItem
    Public WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Public WithEvents ProgressBarItem2 As DevComponents.DotNetBar.ProgressBarItem
    Public WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Public WithEvents ProgressBarItem3 As DevComponents.DotNetBar.ProgressBarItem
    Public WithEvents ExpandablePanel As DevComponents.DotNetBar.ExpandablePanel
    Public WithEvents PanelExMainBars As DevComponents.DotNetBar.PanelEx
    Public WithEvents Control_Bar_Won As MinoNix.control_Bar
    Public WithEvents Control_Bar_Lost As MinoNix.control_Bar
    Public WithEvents Control_Bar_Leads As MinoNix.control_Bar
    Public WithEvents Control_Bar_Developing As MinoNix.control_Bar
    Public WithEvents Control_Bar_Completed As MinoNix.control_Bar
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ExpandablePanel = New DevComponents.DotNetBar.ExpandablePanel()
        Me.PanelExMainBars = New DevComponents.DotNetBar.PanelEx()
        Me.Control_Bar_Lost = New MinoNix.control_Bar()
        Me.Control_Bar_Won = New MinoNix.control_Bar()
        Me.Control_Bar_Completed = New MinoNix.control_Bar()
        Me.Control_Bar_Developing = New MinoNix.control_Bar()
        Me.Control_Bar_Leads = New MinoNix.control_Bar()
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem()
        Me.ProgressBarItem3 = New DevComponents.DotNetBar.ProgressBarItem()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.ProgressBarItem2 = New DevComponents.DotNetBar.ProgressBarItem()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.ProgressBarItem1 = New DevComponents.DotNetBar.ProgressBarItem()
        Me.ExpandablePanel.SuspendLayout()
        Me.PanelExMainBars.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExpandablePanel
        '
        '
        '
        '
        Me.ExpandablePanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel.ColorScheme.BarBackground = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.BarBackground2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.BarCaptionBackground = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.BarCaptionBackground2 = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.BarCaptionInactiveBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.BarCaptionInactiveBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.BarCaptionInactiveText = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.BarDockedBorder = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.BarFloatingBorder = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.BarPopupBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.BarStripeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.CustomizeBackground = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.CustomizeBackground2 = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.DockSiteBackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.ExpandablePanel.ColorScheme.ExplorerBarBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.ExplorerBarBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.ItemCheckedBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.ItemDesignTimeBorder = System.Drawing.Color.Black
        Me.ExpandablePanel.ColorScheme.ItemExpandedBackground = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.ItemExpandedBackground2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.ItemExpandedBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.ItemSeparator = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.ItemSeparatorShade = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.MenuBarBackground = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.MenuBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.MenuSide = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.MenuUnusedSide = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.PanelBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.PanelBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.PanelBorder = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.ExpandablePanel.ColorScheme.PanelText = System.Drawing.Color.Black
        Me.ExpandablePanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel.Controls.Add(Me.PanelExMainBars)
        Me.ExpandablePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExpandablePanel.DockPadding.All = 5
        Me.ExpandablePanel.ExpandButtonVisible = False
        Me.ExpandablePanel.Location = New System.Drawing.Point(0, 0)
        Me.ExpandablePanel.Name = "ExpandablePanel"
        Me.ExpandablePanel.Size = New System.Drawing.Size(328, 160)
        '
        '
        '
        Me.ExpandablePanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel.Style.GradientAngle = 90
        Me.ExpandablePanel.TabIndex = 1
        '
        '
        '
        Me.ExpandablePanel.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel.TitleStyle.CornerDiameter = 3
        Me.ExpandablePanel.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ExpandablePanel.TitleStyle.ForeColor.Color = System.Drawing.SystemColors.ControlText
        Me.ExpandablePanel.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel.TitleText = "Pipeline Information"
        '
        'PanelExMainBars
        '
        '
        '
        '
        Me.PanelExMainBars.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExMainBars.ColorScheme.BarBackground = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.BarBackground2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.BarCaptionBackground = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.BarCaptionBackground2 = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.BarCaptionInactiveBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.BarCaptionInactiveBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.BarCaptionInactiveText = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.BarDockedBorder = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.BarFloatingBorder = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.BarPopupBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.BarStripeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.CustomizeBackground = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.CustomizeBackground2 = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.DockSiteBackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.PanelExMainBars.ColorScheme.ExplorerBarBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.ExplorerBarBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.ItemCheckedBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.ItemDesignTimeBorder = System.Drawing.Color.Black
        Me.PanelExMainBars.ColorScheme.ItemExpandedBackground = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.ItemExpandedBackground2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.ItemExpandedBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.ItemSeparator = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.ItemSeparatorShade = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.MenuBarBackground = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.MenuBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.MenuSide = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.MenuUnusedSide = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.PanelBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.PanelBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.PanelBorder = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.PanelExMainBars.ColorScheme.PanelText = System.Drawing.Color.Black
        Me.PanelExMainBars.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelExMainBars.Controls.Add(Me.Control_Bar_Lost)
        Me.PanelExMainBars.Controls.Add(Me.Control_Bar_Won)
        Me.PanelExMainBars.Controls.Add(Me.Control_Bar_Completed)
        Me.PanelExMainBars.Controls.Add(Me.Control_Bar_Developing)
        Me.PanelExMainBars.Controls.Add(Me.Control_Bar_Leads)
        Me.PanelExMainBars.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExMainBars.DockPadding.All = 3
        Me.PanelExMainBars.Location = New System.Drawing.Point(5, 31)
        Me.PanelExMainBars.Name = "PanelExMainBars"
        Me.PanelExMainBars.Size = New System.Drawing.Size(318, 124)
        '
        '
        '
        Me.PanelExMainBars.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExMainBars.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelExMainBars.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelExMainBars.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExMainBars.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelExMainBars.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelExMainBars.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelExMainBars.Style.GradientAngle = 90
        Me.PanelExMainBars.TabIndex = 20
        '
        'Control_Bar_Lost
        '
        Me.Control_Bar_Lost.Amount = CType(60, Double)
        Me.Control_Bar_Lost.BackColor = System.Drawing.Color.White
        Me.Control_Bar_Lost.BarColor1 = System.Drawing.Color.Red
        Me.Control_Bar_Lost.BarColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Control_Bar_Lost.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_Bar_Lost.DockPadding.All = 3
        Me.Control_Bar_Lost.Label_With_Percent = "Lost"
        Me.Control_Bar_Lost.Location = New System.Drawing.Point(3, 99)
        Me.Control_Bar_Lost.Mode = MinoNix.control_Bar.DisplayMode.Revenue
        Me.Control_Bar_Lost.Name = "Control_Bar_Lost"
        Me.Control_Bar_Lost.Size = New System.Drawing.Size(312, 24)
        Me.Control_Bar_Lost.TabIndex = 22
        Me.Control_Bar_Lost.Total = CType(100, Double)
        '
        'Control_Bar_Won
        '
        Me.Control_Bar_Won.Amount = CType(90, Double)
        Me.Control_Bar_Won.BackColor = System.Drawing.Color.White
        Me.Control_Bar_Won.BarColor1 = System.Drawing.Color.ForestGreen
        Me.Control_Bar_Won.BarColor2 = System.Drawing.Color.Yellow
        Me.Control_Bar_Won.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_Bar_Won.DockPadding.All = 3
        Me.Control_Bar_Won.Label_With_Percent = "Won"
        Me.Control_Bar_Won.Location = New System.Drawing.Point(3, 75)
        Me.Control_Bar_Won.Mode = MinoNix.control_Bar.DisplayMode.Count
        Me.Control_Bar_Won.Name = "Control_Bar_Won"
        Me.Control_Bar_Won.Size = New System.Drawing.Size(312, 24)
        Me.Control_Bar_Won.TabIndex = 21
        Me.Control_Bar_Won.Total = CType(100, Double)
        '
        'Control_Bar_Completed
        '
        Me.Control_Bar_Completed.Amount = CType(80, Double)
        Me.Control_Bar_Completed.BackColor = System.Drawing.Color.White
        Me.Control_Bar_Completed.BarColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Control_Bar_Completed.BarColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Control_Bar_Completed.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_Bar_Completed.DockPadding.All = 3
        Me.Control_Bar_Completed.Label_With_Percent = "Completed"
        Me.Control_Bar_Completed.Location = New System.Drawing.Point(3, 51)
        Me.Control_Bar_Completed.Mode = MinoNix.control_Bar.DisplayMode.Revenue
        Me.Control_Bar_Completed.Name = "Control_Bar_Completed"
        Me.Control_Bar_Completed.Size = New System.Drawing.Size(312, 24)
        Me.Control_Bar_Completed.TabIndex = 25
        Me.Control_Bar_Completed.Total = CType(100, Double)
        '
        'Control_Bar_Developing
        '
        Me.Control_Bar_Developing.Amount = CType(100, Double)
        Me.Control_Bar_Developing.BackColor = System.Drawing.Color.White
        Me.Control_Bar_Developing.BarColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Control_Bar_Developing.BarColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Control_Bar_Developing.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_Bar_Developing.DockPadding.All = 3
        Me.Control_Bar_Developing.Label_With_Percent = "Developing"
        Me.Control_Bar_Developing.Location = New System.Drawing.Point(3, 27)
        Me.Control_Bar_Developing.Mode = MinoNix.control_Bar.DisplayMode.Revenue
        Me.Control_Bar_Developing.Name = "Control_Bar_Developing"
        Me.Control_Bar_Developing.Size = New System.Drawing.Size(312, 24)
        Me.Control_Bar_Developing.TabIndex = 24
        Me.Control_Bar_Developing.Total = CType(100, Double)
        '
        'Control_Bar_Leads
        '
        Me.Control_Bar_Leads.Amount = CType(60, Double)
        Me.Control_Bar_Leads.BackColor = System.Drawing.Color.White
        Me.Control_Bar_Leads.BarColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Control_Bar_Leads.BarColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Control_Bar_Leads.Dock = System.Windows.Forms.DockStyle.Top
        Me.Control_Bar_Leads.DockPadding.All = 3
        Me.Control_Bar_Leads.Label_With_Percent = "Leads"
        Me.Control_Bar_Leads.Location = New System.Drawing.Point(3, 3)
        Me.Control_Bar_Leads.Mode = MinoNix.control_Bar.DisplayMode.Revenue
        Me.Control_Bar_Leads.Name = "Control_Bar_Leads"
        Me.Control_Bar_Leads.Size = New System.Drawing.Size(312, 24)
        Me.Control_Bar_Leads.TabIndex = 23
        Me.Control_Bar_Leads.Total = CType(100, Double)
        '
        'LabelItem3
        '
        Me.LabelItem3.BorderType = DevComponents.DotNetBar.eBorderType.None
        Me.LabelItem3.Name = "LabelItem3"
        Me.LabelItem3.Text = "Leads"
        Me.LabelItem3.Width = 100
        '
        'ProgressBarItem3
        '
        Me.ProgressBarItem3.ChunkColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.ProgressBarItem3.ChunkColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.ProgressBarItem3.ChunkGradientAngle = 90.0!
        Me.ProgressBarItem3.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ProgressBarItem3.Name = "ProgressBarItem3"
        Me.ProgressBarItem3.RecentlyUsed = False
        Me.ProgressBarItem3.Stretch = True
        Me.ProgressBarItem3.Value = 100
        Me.ProgressBarItem3.Width = 100
        '
        'LabelItem2
        '
        Me.LabelItem2.BorderType = DevComponents.DotNetBar.eBorderType.None
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.Text = "Developing"
        Me.LabelItem2.Width = 100
        '
        'ProgressBarItem2
        '
        Me.ProgressBarItem2.ChunkColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.ProgressBarItem2.ChunkColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.ProgressBarItem2.ChunkGradientAngle = 90.0!
        Me.ProgressBarItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ProgressBarItem2.Name = "ProgressBarItem2"
        Me.ProgressBarItem2.RecentlyUsed = False
        Me.ProgressBarItem2.Stretch = True
        Me.ProgressBarItem2.Value = 100
        Me.ProgressBarItem2.Width = 200
        '
        'LabelItem1
        '
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.None
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Text = "Completed - Won"
        Me.LabelItem1.Width = 100
        '
        'ProgressBarItem1
        '
        Me.ProgressBarItem1.ChunkColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.ProgressBarItem1.ChunkColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.ProgressBarItem1.ChunkGradientAngle = 90.0!
        Me.ProgressBarItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ProgressBarItem1.Name = "ProgressBarItem1"
        Me.ProgressBarItem1.RecentlyUsed = False
        Me.ProgressBarItem1.Stretch = True
        Me.ProgressBarItem1.Value = 100
        Me.ProgressBarItem1.Width = 200
        '
        'control_Dashboard
        '
        Me.Controls.Add(Me.ExpandablePanel)
        Me.Name = "control_Dashboard"
        Me.Size = New System.Drawing.Size(328, 160)
        Me.ExpandablePanel.ResumeLayout(False)
        Me.PanelExMainBars.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
