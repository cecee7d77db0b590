Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_Deal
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
        Me.components = New System.ComponentModel.Container
        Me.DotNetBarManager1 = New DevComponents.DotNetBar.DotNetBarManager(Me.components)
        Me.DockSite4 = New DevComponents.DotNetBar.DockSite
        Me.DockSite9 = New DevComponents.DotNetBar.DockSite
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.PanelDockContainer1 = New DevComponents.DotNetBar.PanelDockContainer
        Me.PanelDockContainer2 = New DevComponents.DotNetBar.PanelDockContainer
        Me.PanelDockContainer3 = New DevComponents.DotNetBar.PanelDockContainer
        Me.DockContainerItem_Group1 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem_Group2 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem_Group3 = New DevComponents.DotNetBar.DockContainerItem
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.PanelDockContainer5 = New DevComponents.DotNetBar.PanelDockContainer
        Me.PanelDockContainer4 = New DevComponents.DotNetBar.PanelDockContainer
        Me.PanelDockContainer8 = New DevComponents.DotNetBar.PanelDockContainer
        Me.PanelDockContainer7 = New DevComponents.DotNetBar.PanelDockContainer
        Me.PanelDockContainer6 = New DevComponents.DotNetBar.PanelDockContainer
        Me.DockContainerItem_Other = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem_Links = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem_Journal = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem_Journal1 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockContainerItem_Jorunal2 = New DevComponents.DotNetBar.DockContainerItem
        Me.DockSite1 = New DevComponents.DotNetBar.DockSite
        Me.DockSite2 = New DevComponents.DotNetBar.DockSite
        Me.DockSite8 = New DevComponents.DotNetBar.DockSite
        Me.DockSite5 = New DevComponents.DotNetBar.DockSite
        Me.DockSite6 = New DevComponents.DotNetBar.DockSite
        Me.DockSite7 = New DevComponents.DotNetBar.DockSite
        Me.DockSite3 = New DevComponents.DotNetBar.DockSite
        Me.MultiField1 = New MinoNix.multiField
        Me.MultiField2 = New MinoNix.multiField
        Me.MultiField3 = New MinoNix.multiField
        Me.MultiField4 = New MinoNix.multiField
        Me.MultiField5 = New MinoNix.multiField
        Me.MultiField6 = New MinoNix.multiField
        Me.MultiField7 = New MinoNix.multiField
        Me.MultiField8 = New MinoNix.multiField
        Me.MultiField9 = New MinoNix.multiField
        Me.MultiField10 = New MinoNix.multiField
        Me.MultiField11 = New MinoNix.multiField
        Me.MultiField12 = New MinoNix.multiField
        Me.MultiField13 = New MinoNix.multiField
        Me.MultiField14 = New MinoNix.multiField
        Me.MultiField15 = New MinoNix.multiField
        Me.MultiField16 = New MinoNix.multiField
        Me.MultiField17 = New MinoNix.multiField
        Me.MultiField18 = New MinoNix.multiField
        Me.Control_JournalPanel = New MinoNix.control_JournalPanel
        Me.Control_JournalPanel1 = New MinoNix.control_JournalPanel
        Me.Control_JournalPanel2 = New MinoNix.control_JournalPanel
        Me.DockSite9.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar1.SuspendLayout()
        Me.PanelDockContainer1.SuspendLayout()
        Me.PanelDockContainer2.SuspendLayout()
        Me.PanelDockContainer3.SuspendLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bar2.SuspendLayout()
        Me.PanelDockContainer8.SuspendLayout()
        Me.PanelDockContainer7.SuspendLayout()
        Me.PanelDockContainer6.SuspendLayout()
        Me.SuspendLayout()
        '
        'DotNetBarManager1
        '
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlC)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlV)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlX)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlZ)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlY)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.DotNetBarManager1.AutoDispatchShortcuts.Add(DevComponents.DotNetBar.eShortcut.Ins)
        Me.DotNetBarManager1.BottomDockSite = Me.DockSite4
        Me.DotNetBarManager1.DefinitionName = ""
        Me.DotNetBarManager1.EnableFullSizeDock = False
        Me.DotNetBarManager1.FillDockSite = Me.DockSite9
        Me.DotNetBarManager1.LeftDockSite = Me.DockSite1
        Me.DotNetBarManager1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.DotNetBarManager1.ParentForm = Nothing
        Me.DotNetBarManager1.ParentUserControl = Me
        Me.DotNetBarManager1.RightDockSite = Me.DockSite2
        Me.DotNetBarManager1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.DotNetBarManager1.ToolbarBottomDockSite = Me.DockSite8
        Me.DotNetBarManager1.ToolbarLeftDockSite = Me.DockSite5
        Me.DotNetBarManager1.ToolbarRightDockSite = Me.DockSite6
        Me.DotNetBarManager1.ToolbarTopDockSite = Me.DockSite7
        Me.DotNetBarManager1.TopDockSite = Me.DockSite3
        '
        'DockSite4
        '
        Me.DockSite4.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite4.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer()
        Me.DockSite4.Location = New System.Drawing.Point(0, 570)
        Me.DockSite4.Name = "DockSite4"
        Me.DockSite4.Size = New System.Drawing.Size(694, 0)
        Me.DockSite4.TabIndex = 3
        Me.DockSite4.TabStop = False
        '
        'DockSite9
        '
        Me.DockSite9.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite9.Controls.Add(Me.Bar1)
        Me.DockSite9.Controls.Add(Me.Bar2)
        Me.DockSite9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DockSite9.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer(New DevComponents.DotNetBar.DocumentBaseContainer() {New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar1, 694, 216), New DevComponents.DotNetBar.DocumentBarContainer(Me.Bar2, 694, 351)}, DevComponents.DotNetBar.eOrientation.Vertical)
        Me.DockSite9.Location = New System.Drawing.Point(0, 0)
        Me.DockSite9.Name = "DockSite9"
        Me.DockSite9.Size = New System.Drawing.Size(694, 570)
        Me.DockSite9.TabIndex = 8
        Me.DockSite9.TabStop = False
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "DotNetBar Bar (Bar1)"
        Me.Bar1.AccessibleName = "DotNetBar Bar"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.AlwaysDisplayDockTab = True
        Me.Bar1.CanCustomize = False
        Me.Bar1.CanDockBottom = False
        Me.Bar1.CanDockDocument = True
        Me.Bar1.CanDockLeft = False
        Me.Bar1.CanDockRight = False
        Me.Bar1.CanDockTop = False
        Me.Bar1.CanHide = True
        Me.Bar1.CanUndock = False
        Me.Bar1.Controls.Add(Me.PanelDockContainer1)
        Me.Bar1.Controls.Add(Me.PanelDockContainer2)
        Me.Bar1.Controls.Add(Me.PanelDockContainer3)
        Me.Bar1.DockTabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Top
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem_Group1, Me.DockContainerItem_Group2, Me.DockContainerItem_Group3})
        Me.Bar1.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.SelectedDockTab = 0
        Me.Bar1.Size = New System.Drawing.Size(694, 216)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar1.TabIndex = 0
        Me.Bar1.TabNavigation = True
        Me.Bar1.TabStop = False
        '
        'PanelDockContainer1
        '
        Me.PanelDockContainer1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer1.Controls.Add(Me.MultiField6)
        Me.PanelDockContainer1.Controls.Add(Me.MultiField5)
        Me.PanelDockContainer1.Controls.Add(Me.MultiField4)
        Me.PanelDockContainer1.Controls.Add(Me.MultiField3)
        Me.PanelDockContainer1.Controls.Add(Me.MultiField2)
        Me.PanelDockContainer1.Controls.Add(Me.MultiField1)
        Me.PanelDockContainer1.Location = New System.Drawing.Point(3, 28)
        Me.PanelDockContainer1.Name = "PanelDockContainer1"
        Me.PanelDockContainer1.Size = New System.Drawing.Size(688, 185)
        Me.PanelDockContainer1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer1.Style.GradientAngle = 90
        Me.PanelDockContainer1.TabIndex = 0
        '
        'PanelDockContainer2
        '
        Me.PanelDockContainer2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer2.Controls.Add(Me.MultiField10)
        Me.PanelDockContainer2.Controls.Add(Me.MultiField9)
        Me.PanelDockContainer2.Controls.Add(Me.MultiField8)
        Me.PanelDockContainer2.Controls.Add(Me.MultiField7)
        Me.PanelDockContainer2.Location = New System.Drawing.Point(3, 28)
        Me.PanelDockContainer2.Name = "PanelDockContainer2"
        Me.PanelDockContainer2.Size = New System.Drawing.Size(688, 185)
        Me.PanelDockContainer2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer2.Style.GradientAngle = 90
        Me.PanelDockContainer2.TabIndex = 2
        '
        'PanelDockContainer3
        '
        Me.PanelDockContainer3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer3.Controls.Add(Me.MultiField18)
        Me.PanelDockContainer3.Controls.Add(Me.MultiField17)
        Me.PanelDockContainer3.Controls.Add(Me.MultiField16)
        Me.PanelDockContainer3.Controls.Add(Me.MultiField15)
        Me.PanelDockContainer3.Controls.Add(Me.MultiField14)
        Me.PanelDockContainer3.Controls.Add(Me.MultiField13)
        Me.PanelDockContainer3.Controls.Add(Me.MultiField12)
        Me.PanelDockContainer3.Controls.Add(Me.MultiField11)
        Me.PanelDockContainer3.Location = New System.Drawing.Point(3, 28)
        Me.PanelDockContainer3.Name = "PanelDockContainer3"
        Me.PanelDockContainer3.Size = New System.Drawing.Size(688, 185)
        Me.PanelDockContainer3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer3.Style.GradientAngle = 90
        Me.PanelDockContainer3.TabIndex = 3
        '
        'DockContainerItem_Group1
        '
        Me.DockContainerItem_Group1.Control = Me.PanelDockContainer1
        Me.DockContainerItem_Group1.Name = "DockContainerItem_Group1"
        Me.DockContainerItem_Group1.Text = "Group1"
        '
        'DockContainerItem_Group2
        '
        Me.DockContainerItem_Group2.Control = Me.PanelDockContainer2
        Me.DockContainerItem_Group2.Name = "DockContainerItem_Group2"
        Me.DockContainerItem_Group2.Text = "Group2"
        '
        'DockContainerItem_Group3
        '
        Me.DockContainerItem_Group3.Control = Me.PanelDockContainer3
        Me.DockContainerItem_Group3.Name = "DockContainerItem_Group3"
        Me.DockContainerItem_Group3.Text = "Group3"
        '
        'Bar2
        '
        Me.Bar2.AccessibleDescription = "DotNetBar Bar (Bar2)"
        Me.Bar2.AccessibleName = "DotNetBar Bar"
        Me.Bar2.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar2.AlwaysDisplayDockTab = True
        Me.Bar2.CanDockBottom = False
        Me.Bar2.CanDockDocument = True
        Me.Bar2.CanDockLeft = False
        Me.Bar2.CanDockRight = False
        Me.Bar2.CanDockTop = False
        Me.Bar2.CanHide = True
        Me.Bar2.CanUndock = False
        Me.Bar2.Controls.Add(Me.PanelDockContainer6)
        Me.Bar2.Controls.Add(Me.PanelDockContainer5)
        Me.Bar2.Controls.Add(Me.PanelDockContainer4)
        Me.Bar2.Controls.Add(Me.PanelDockContainer8)
        Me.Bar2.Controls.Add(Me.PanelDockContainer7)
        Me.Bar2.DockTabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Top
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem_Other, Me.DockContainerItem_Links, Me.DockContainerItem_Journal, Me.DockContainerItem_Journal1, Me.DockContainerItem_Jorunal2})
        Me.Bar2.LayoutType = DevComponents.DotNetBar.eLayoutType.DockContainer
        Me.Bar2.Location = New System.Drawing.Point(0, 219)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.SelectedDockTab = 2
        Me.Bar2.Size = New System.Drawing.Size(694, 351)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar2.TabIndex = 1
        Me.Bar2.TabStop = False
        '
        'PanelDockContainer5
        '
        Me.PanelDockContainer5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer5.Location = New System.Drawing.Point(3, 28)
        Me.PanelDockContainer5.Name = "PanelDockContainer5"
        Me.PanelDockContainer5.Size = New System.Drawing.Size(688, 320)
        Me.PanelDockContainer5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer5.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer5.Style.GradientAngle = 90
        Me.PanelDockContainer5.TabIndex = 6
        '
        'PanelDockContainer4
        '
        Me.PanelDockContainer4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer4.Location = New System.Drawing.Point(3, 28)
        Me.PanelDockContainer4.Name = "PanelDockContainer4"
        Me.PanelDockContainer4.Size = New System.Drawing.Size(688, 320)
        Me.PanelDockContainer4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer4.Style.GradientAngle = 90
        Me.PanelDockContainer4.TabIndex = 4
        '
        'PanelDockContainer8
        '
        Me.PanelDockContainer8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer8.Controls.Add(Me.Control_JournalPanel2)
        Me.PanelDockContainer8.Location = New System.Drawing.Point(3, 28)
        Me.PanelDockContainer8.Name = "PanelDockContainer8"
        Me.PanelDockContainer8.Size = New System.Drawing.Size(688, 320)
        Me.PanelDockContainer8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer8.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer8.Style.GradientAngle = 90
        Me.PanelDockContainer8.TabIndex = 9
        '
        'PanelDockContainer7
        '
        Me.PanelDockContainer7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer7.Controls.Add(Me.Control_JournalPanel1)
        Me.PanelDockContainer7.Location = New System.Drawing.Point(3, 28)
        Me.PanelDockContainer7.Name = "PanelDockContainer7"
        Me.PanelDockContainer7.Size = New System.Drawing.Size(688, 320)
        Me.PanelDockContainer7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer7.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer7.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer7.Style.GradientAngle = 90
        Me.PanelDockContainer7.TabIndex = 8
        '
        'PanelDockContainer6
        '
        Me.PanelDockContainer6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelDockContainer6.Controls.Add(Me.Control_JournalPanel)
        Me.PanelDockContainer6.Location = New System.Drawing.Point(3, 28)
        Me.PanelDockContainer6.Name = "PanelDockContainer6"
        Me.PanelDockContainer6.Size = New System.Drawing.Size(688, 320)
        Me.PanelDockContainer6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelDockContainer6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelDockContainer6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelDockContainer6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelDockContainer6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelDockContainer6.Style.GradientAngle = 90
        Me.PanelDockContainer6.TabIndex = 7
        '
        'DockContainerItem_Other
        '
        Me.DockContainerItem_Other.Control = Me.PanelDockContainer4
        Me.DockContainerItem_Other.Name = "DockContainerItem_Other"
        Me.DockContainerItem_Other.Text = "Other"
        '
        'DockContainerItem_Links
        '
        Me.DockContainerItem_Links.Control = Me.PanelDockContainer5
        Me.DockContainerItem_Links.Name = "DockContainerItem_Links"
        Me.DockContainerItem_Links.Text = "Links"
        '
        'DockContainerItem_Journal
        '
        Me.DockContainerItem_Journal.Control = Me.PanelDockContainer6
        Me.DockContainerItem_Journal.Name = "DockContainerItem_Journal"
        Me.DockContainerItem_Journal.Text = "Journal"
        '
        'DockContainerItem_Journal1
        '
        Me.DockContainerItem_Journal1.Control = Me.PanelDockContainer7
        Me.DockContainerItem_Journal1.Name = "DockContainerItem_Journal1"
        Me.DockContainerItem_Journal1.Text = "Journal1"
        '
        'DockContainerItem_Jorunal2
        '
        Me.DockContainerItem_Jorunal2.Control = Me.PanelDockContainer8
        Me.DockContainerItem_Jorunal2.Name = "DockContainerItem_Jorunal2"
        Me.DockContainerItem_Jorunal2.Text = "Journal2"
        '
        'DockSite1
        '
        Me.DockSite1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite1.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer()
        Me.DockSite1.Location = New System.Drawing.Point(0, 0)
        Me.DockSite1.Name = "DockSite1"
        Me.DockSite1.Size = New System.Drawing.Size(0, 570)
        Me.DockSite1.TabIndex = 0
        Me.DockSite1.TabStop = False
        '
        'DockSite2
        '
        Me.DockSite2.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite2.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite2.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer()
        Me.DockSite2.Location = New System.Drawing.Point(694, 0)
        Me.DockSite2.Name = "DockSite2"
        Me.DockSite2.Size = New System.Drawing.Size(0, 570)
        Me.DockSite2.TabIndex = 1
        Me.DockSite2.TabStop = False
        '
        'DockSite8
        '
        Me.DockSite8.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockSite8.Location = New System.Drawing.Point(0, 570)
        Me.DockSite8.Name = "DockSite8"
        Me.DockSite8.Size = New System.Drawing.Size(694, 0)
        Me.DockSite8.TabIndex = 7
        Me.DockSite8.TabStop = False
        '
        'DockSite5
        '
        Me.DockSite5.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite5.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockSite5.Location = New System.Drawing.Point(0, 0)
        Me.DockSite5.Name = "DockSite5"
        Me.DockSite5.Size = New System.Drawing.Size(0, 570)
        Me.DockSite5.TabIndex = 4
        Me.DockSite5.TabStop = False
        '
        'DockSite6
        '
        Me.DockSite6.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite6.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockSite6.Location = New System.Drawing.Point(694, 0)
        Me.DockSite6.Name = "DockSite6"
        Me.DockSite6.Size = New System.Drawing.Size(0, 570)
        Me.DockSite6.TabIndex = 5
        Me.DockSite6.TabStop = False
        '
        'DockSite7
        '
        Me.DockSite7.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite7.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite7.Location = New System.Drawing.Point(0, 0)
        Me.DockSite7.Name = "DockSite7"
        Me.DockSite7.Size = New System.Drawing.Size(694, 0)
        Me.DockSite7.TabIndex = 6
        Me.DockSite7.TabStop = False
        '
        'DockSite3
        '
        Me.DockSite3.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.DockSite3.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockSite3.DocumentDockContainer = New DevComponents.DotNetBar.DocumentDockContainer()
        Me.DockSite3.Location = New System.Drawing.Point(0, 0)
        Me.DockSite3.Name = "DockSite3"
        Me.DockSite3.Size = New System.Drawing.Size(694, 0)
        Me.DockSite3.TabIndex = 2
        Me.DockSite3.TabStop = False
        '
        'MultiField1
        '
        Me.MultiField1.FirstName = ""
        Me.MultiField1.Surname = ""
        Me.MultiField1.Salutation = ""
        Me.MultiField1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField1.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField1.LabelIsAtTop = False
        Me.MultiField1.Location = New System.Drawing.Point(0, 0)
        Me.MultiField1.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField1.Label = "PanelEx1"
        Me.MultiField1.Name = "MultiField1"
        Me.MultiField1.Size = New System.Drawing.Size(688, 21)
        Me.MultiField1.SplitterPosition = 0.25
        Me.MultiField1.TabIndex = 0
        Me.MultiField1.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField2
        '
        Me.MultiField2.FirstName = ""
        Me.MultiField2.Surname = ""
        Me.MultiField2.Salutation = ""
        Me.MultiField2.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField2.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField2.LabelIsAtTop = False
        Me.MultiField2.Location = New System.Drawing.Point(0, 21)
        Me.MultiField2.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField2.Label = "PanelEx1"
        Me.MultiField2.Name = "MultiField2"
        Me.MultiField2.Size = New System.Drawing.Size(688, 21)
        Me.MultiField2.SplitterPosition = 0.25
        Me.MultiField2.TabIndex = 1
        Me.MultiField2.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField3
        '
        Me.MultiField3.FirstName = ""
        Me.MultiField3.Surname = ""
        Me.MultiField3.Salutation = ""
        Me.MultiField3.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField3.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField3.LabelIsAtTop = False
        Me.MultiField3.Location = New System.Drawing.Point(0, 42)
        Me.MultiField3.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField3.Label = "PanelEx1"
        Me.MultiField3.Name = "MultiField3"
        Me.MultiField3.Size = New System.Drawing.Size(688, 21)
        Me.MultiField3.SplitterPosition = 0.25
        Me.MultiField3.TabIndex = 2
        Me.MultiField3.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField4
        '
        Me.MultiField4.FirstName = ""
        Me.MultiField4.Surname = ""
        Me.MultiField4.Salutation = ""
        Me.MultiField4.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField4.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField4.LabelIsAtTop = False
        Me.MultiField4.Location = New System.Drawing.Point(0, 63)
        Me.MultiField4.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField4.Label = "PanelEx1"
        Me.MultiField4.Name = "MultiField4"
        Me.MultiField4.Size = New System.Drawing.Size(688, 21)
        Me.MultiField4.SplitterPosition = 0.25
        Me.MultiField4.TabIndex = 3
        Me.MultiField4.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField5
        '
        Me.MultiField5.FirstName = ""
        Me.MultiField5.Surname = ""
        Me.MultiField5.Salutation = ""
        Me.MultiField5.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField5.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField5.LabelIsAtTop = False
        Me.MultiField5.Location = New System.Drawing.Point(0, 84)
        Me.MultiField5.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField5.Label = "PanelEx1"
        Me.MultiField5.Name = "MultiField5"
        Me.MultiField5.Size = New System.Drawing.Size(688, 21)
        Me.MultiField5.SplitterPosition = 0.25
        Me.MultiField5.TabIndex = 4
        Me.MultiField5.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField6
        '
        Me.MultiField6.FirstName = ""
        Me.MultiField6.Surname = ""
        Me.MultiField6.Salutation = ""
        Me.MultiField6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MultiField6.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField6.LabelIsAtTop = False
        Me.MultiField6.Location = New System.Drawing.Point(0, 105)
        Me.MultiField6.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField6.Label = "PanelEx1"
        Me.MultiField6.Name = "MultiField6"
        Me.MultiField6.Size = New System.Drawing.Size(688, 80)
        Me.MultiField6.SplitterPosition = 0.25
        Me.MultiField6.TabIndex = 5
        Me.MultiField6.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField7
        '
        Me.MultiField7.FirstName = ""
        Me.MultiField7.Surname = ""
        Me.MultiField7.Salutation = ""
        Me.MultiField7.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField7.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField7.LabelIsAtTop = False
        Me.MultiField7.Location = New System.Drawing.Point(0, 0)
        Me.MultiField7.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField7.Label = "PanelEx1"
        Me.MultiField7.Name = "MultiField7"
        Me.MultiField7.Size = New System.Drawing.Size(688, 21)
        Me.MultiField7.SplitterPosition = 0.25
        Me.MultiField7.TabIndex = 1
        Me.MultiField7.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField8
        '
        Me.MultiField8.FirstName = ""
        Me.MultiField8.Surname = ""
        Me.MultiField8.Salutation = ""
        Me.MultiField8.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField8.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField8.LabelIsAtTop = False
        Me.MultiField8.Location = New System.Drawing.Point(0, 21)
        Me.MultiField8.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField8.Label = "PanelEx1"
        Me.MultiField8.Name = "MultiField8"
        Me.MultiField8.Size = New System.Drawing.Size(688, 21)
        Me.MultiField8.SplitterPosition = 0.25
        Me.MultiField8.TabIndex = 2
        Me.MultiField8.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField9
        '
        Me.MultiField9.FirstName = ""
        Me.MultiField9.Surname = ""
        Me.MultiField9.Salutation = ""
        Me.MultiField9.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField9.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField9.LabelIsAtTop = False
        Me.MultiField9.Location = New System.Drawing.Point(0, 42)
        Me.MultiField9.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField9.Label = "PanelEx1"
        Me.MultiField9.Name = "MultiField9"
        Me.MultiField9.Size = New System.Drawing.Size(688, 21)
        Me.MultiField9.SplitterPosition = 0.25
        Me.MultiField9.TabIndex = 3
        Me.MultiField9.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField10
        '
        Me.MultiField10.FirstName = ""
        Me.MultiField10.Surname = ""
        Me.MultiField10.Salutation = ""
        Me.MultiField10.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField10.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField10.LabelIsAtTop = False
        Me.MultiField10.Location = New System.Drawing.Point(0, 63)
        Me.MultiField10.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField10.Label = "PanelEx1"
        Me.MultiField10.Name = "MultiField10"
        Me.MultiField10.Size = New System.Drawing.Size(688, 21)
        Me.MultiField10.SplitterPosition = 0.25
        Me.MultiField10.TabIndex = 4
        Me.MultiField10.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField11
        '
        Me.MultiField11.FirstName = ""
        Me.MultiField11.Surname = ""
        Me.MultiField11.Salutation = ""
        Me.MultiField11.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField11.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField11.LabelIsAtTop = False
        Me.MultiField11.Location = New System.Drawing.Point(0, 0)
        Me.MultiField11.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField11.Label = "PanelEx1"
        Me.MultiField11.Name = "MultiField11"
        Me.MultiField11.Size = New System.Drawing.Size(688, 21)
        Me.MultiField11.SplitterPosition = 0.25
        Me.MultiField11.TabIndex = 1
        Me.MultiField11.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField12
        '
        Me.MultiField12.FirstName = ""
        Me.MultiField12.Surname = ""
        Me.MultiField12.Salutation = ""
        Me.MultiField12.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField12.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField12.LabelIsAtTop = False
        Me.MultiField12.Location = New System.Drawing.Point(0, 21)
        Me.MultiField12.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField12.Label = "PanelEx1"
        Me.MultiField12.Name = "MultiField12"
        Me.MultiField12.Size = New System.Drawing.Size(688, 21)
        Me.MultiField12.SplitterPosition = 0.25
        Me.MultiField12.TabIndex = 2
        Me.MultiField12.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField13
        '
        Me.MultiField13.FirstName = ""
        Me.MultiField13.Surname = ""
        Me.MultiField13.Salutation = ""
        Me.MultiField13.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField13.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField13.LabelIsAtTop = False
        Me.MultiField13.Location = New System.Drawing.Point(0, 42)
        Me.MultiField13.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField13.Label = "PanelEx1"
        Me.MultiField13.Name = "MultiField13"
        Me.MultiField13.Size = New System.Drawing.Size(688, 21)
        Me.MultiField13.SplitterPosition = 0.25
        Me.MultiField13.TabIndex = 3
        Me.MultiField13.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField14
        '
        Me.MultiField14.FirstName = ""
        Me.MultiField14.Surname = ""
        Me.MultiField14.Salutation = ""
        Me.MultiField14.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField14.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField14.LabelIsAtTop = False
        Me.MultiField14.Location = New System.Drawing.Point(0, 63)
        Me.MultiField14.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField14.Label = "PanelEx1"
        Me.MultiField14.Name = "MultiField14"
        Me.MultiField14.Size = New System.Drawing.Size(688, 21)
        Me.MultiField14.SplitterPosition = 0.25
        Me.MultiField14.TabIndex = 4
        Me.MultiField14.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField15
        '
        Me.MultiField15.FirstName = ""
        Me.MultiField15.Surname = ""
        Me.MultiField15.Salutation = ""
        Me.MultiField15.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField15.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField15.LabelIsAtTop = False
        Me.MultiField15.Location = New System.Drawing.Point(0, 84)
        Me.MultiField15.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField15.Label = "PanelEx1"
        Me.MultiField15.Name = "MultiField15"
        Me.MultiField15.Size = New System.Drawing.Size(688, 21)
        Me.MultiField15.SplitterPosition = 0.25
        Me.MultiField15.TabIndex = 5
        Me.MultiField15.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField16
        '
        Me.MultiField16.FirstName = ""
        Me.MultiField16.Surname = ""
        Me.MultiField16.Salutation = ""
        Me.MultiField16.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField16.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField16.LabelIsAtTop = False
        Me.MultiField16.Location = New System.Drawing.Point(0, 105)
        Me.MultiField16.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField16.Label = "PanelEx1"
        Me.MultiField16.Name = "MultiField16"
        Me.MultiField16.Size = New System.Drawing.Size(688, 21)
        Me.MultiField16.SplitterPosition = 0.25
        Me.MultiField16.TabIndex = 6
        Me.MultiField16.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField17
        '
        Me.MultiField17.FirstName = ""
        Me.MultiField17.Surname = ""
        Me.MultiField17.Salutation = ""
        Me.MultiField17.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField17.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField17.LabelIsAtTop = False
        Me.MultiField17.Location = New System.Drawing.Point(0, 126)
        Me.MultiField17.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField17.Label = "PanelEx1"
        Me.MultiField17.Name = "MultiField17"
        Me.MultiField17.Size = New System.Drawing.Size(688, 21)
        Me.MultiField17.SplitterPosition = 0.25
        Me.MultiField17.TabIndex = 7
        Me.MultiField17.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'MultiField18
        '
        Me.MultiField18.FirstName = ""
        Me.MultiField18.Surname = ""
        Me.MultiField18.Salutation = ""
        Me.MultiField18.Dock = System.Windows.Forms.DockStyle.Top
        Me.MultiField18.Type = cls_FieldProperty.TypeOfField.Text
        Me.MultiField18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MultiField18.LabelIsAtTop = False
        Me.MultiField18.Location = New System.Drawing.Point(0, 147)
        Me.MultiField18.Margin = New System.Windows.Forms.Padding(0)
        Me.MultiField18.Label = "PanelEx1"
        Me.MultiField18.Name = "MultiField18"
        Me.MultiField18.Size = New System.Drawing.Size(688, 21)
        Me.MultiField18.SplitterPosition = 0.25
        Me.MultiField18.TabIndex = 8
        Me.MultiField18.Validation = cls_FieldProperty.ValidationMethod.TextType
        '
        'Control_JournalPanel
        '
        Me.Control_JournalPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_JournalPanel.Location = New System.Drawing.Point(0, 0)
        Me.Control_JournalPanel.Name = "Control_JournalPanel"
        Me.Control_JournalPanel.Size = New System.Drawing.Size(688, 320)
        Me.Control_JournalPanel.TabIndex = 0
        '
        'Control_JournalPanel1
        '
        Me.Control_JournalPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_JournalPanel1.Location = New System.Drawing.Point(0, 0)
        Me.Control_JournalPanel1.Name = "Control_JournalPanel1"
        Me.Control_JournalPanel1.Size = New System.Drawing.Size(688, 320)
        Me.Control_JournalPanel1.TabIndex = 0
        '
        'Control_JournalPanel2
        '
        Me.Control_JournalPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_JournalPanel2.Location = New System.Drawing.Point(0, 0)
        Me.Control_JournalPanel2.Name = "Control_JournalPanel2"
        Me.Control_JournalPanel2.Size = New System.Drawing.Size(688, 320)
        Me.Control_JournalPanel2.TabIndex = 0
        '
        'control_Deal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DockSite9)
        Me.Controls.Add(Me.DockSite2)
        Me.Controls.Add(Me.DockSite1)
        Me.Controls.Add(Me.DockSite3)
        Me.Controls.Add(Me.DockSite4)
        Me.Controls.Add(Me.DockSite5)
        Me.Controls.Add(Me.DockSite6)
        Me.Controls.Add(Me.DockSite7)
        Me.Controls.Add(Me.DockSite8)
        Me.Name = "control_Deal"
        Me.Size = New System.Drawing.Size(694, 570)
        Me.DockSite9.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar1.ResumeLayout(False)
        Me.PanelDockContainer1.ResumeLayout(False)
        Me.PanelDockContainer2.ResumeLayout(False)
        Me.PanelDockContainer3.ResumeLayout(False)
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bar2.ResumeLayout(False)
        Me.PanelDockContainer8.ResumeLayout(False)
        Me.PanelDockContainer7.ResumeLayout(False)
        Me.PanelDockContainer6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DockSite4 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite1 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite2 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite3 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite5 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite6 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite7 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite8 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite9 As DevComponents.DotNetBar.DockSite
    Friend WithEvents PanelDockContainer1 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents DockContainerItem_Group1 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents PanelDockContainer3 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents PanelDockContainer4 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents PanelDockContainer2 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents DockContainerItem_Group2 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockContainerItem_Group3 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockContainerItem_Other As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents PanelDockContainer5 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents PanelDockContainer6 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents PanelDockContainer7 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents PanelDockContainer8 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents DockContainerItem_Links As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockContainerItem_Journal As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockContainerItem_Journal1 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockContainerItem_Jorunal2 As DevComponents.DotNetBar.DockContainerItem
    Public WithEvents DotNetBarManager1 As DevComponents.DotNetBar.DotNetBarManager
    Public WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Public WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Public WithEvents MultiField6 As MinoNix.multiField
    Public WithEvents MultiField5 As MinoNix.multiField
    Public WithEvents MultiField4 As MinoNix.multiField
    Public WithEvents MultiField3 As MinoNix.multiField
    Public WithEvents MultiField2 As MinoNix.multiField
    Public WithEvents MultiField1 As MinoNix.multiField
    Public WithEvents MultiField10 As MinoNix.multiField
    Public WithEvents MultiField9 As MinoNix.multiField
    Public WithEvents MultiField8 As MinoNix.multiField
    Public WithEvents MultiField7 As MinoNix.multiField
    Public WithEvents MultiField18 As MinoNix.multiField
    Public WithEvents MultiField17 As MinoNix.multiField
    Public WithEvents MultiField16 As MinoNix.multiField
    Public WithEvents MultiField15 As MinoNix.multiField
    Public WithEvents MultiField14 As MinoNix.multiField
    Public WithEvents MultiField13 As MinoNix.multiField
    Public WithEvents MultiField12 As MinoNix.multiField
    Public WithEvents MultiField11 As MinoNix.multiField
    Public WithEvents Control_JournalPanel As MinoNix.control_JournalPanel
    Public WithEvents Control_JournalPanel2 As MinoNix.control_JournalPanel
    Friend WithEvents Control_JournalPanel1 As MinoNix.control_JournalPanel

End Class
End Namespace
