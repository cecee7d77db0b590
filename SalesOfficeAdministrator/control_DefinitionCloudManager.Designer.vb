<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_DefinitionCloudManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_DefinitionCloudManager))
        Me.RibbonBarMergeContainer_Definition = New DevComponents.DotNetBar.RibbonBarMergeContainer()
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar()
        Me.rbtn_OpenDefinition1 = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Delete = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar()
        Me.rbtn_SaveDefinition1 = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Install_Definition1 = New DevComponents.DotNetBar.ButtonItem()
        Me.AdvTree1 = New DevComponents.AdvTree.AdvTree()
        Me.ColumnHeader1 = New DevComponents.AdvTree.ColumnHeader()
        Me.ColumnHeader2 = New DevComponents.AdvTree.ColumnHeader()
        Me.ColumnHeader3 = New DevComponents.AdvTree.ColumnHeader()
        Me.Node_Instructions = New DevComponents.AdvTree.Node()
        Me.ElementStyle2 = New DevComponents.DotNetBar.ElementStyle()
        Me.Node_Cloud_Templates = New DevComponents.AdvTree.Node()
        Me.Node_Public_Template = New DevComponents.AdvTree.Node()
        Me.Cell2 = New DevComponents.AdvTree.Cell()
        Me.Cell3 = New DevComponents.AdvTree.Cell()
        Me.ElementStyle4 = New DevComponents.DotNetBar.ElementStyle()
        Me.Node_Private_Template = New DevComponents.AdvTree.Node()
        Me.Cell4 = New DevComponents.AdvTree.Cell()
        Me.Cell5 = New DevComponents.AdvTree.Cell()
        Me.Node_Cloud_Campaigns = New DevComponents.AdvTree.Node()
        Me.Node_Public_Campaign = New DevComponents.AdvTree.Node()
        Me.Cell10 = New DevComponents.AdvTree.Cell()
        Me.Cell11 = New DevComponents.AdvTree.Cell()
        Me.Node_Private_Campaign = New DevComponents.AdvTree.Node()
        Me.Cell12 = New DevComponents.AdvTree.Cell()
        Me.Cell13 = New DevComponents.AdvTree.Cell()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle3 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle5 = New DevComponents.DotNetBar.ElementStyle()
        Me.Cell6 = New DevComponents.AdvTree.Cell()
        Me.Cell7 = New DevComponents.AdvTree.Cell()
        Me.Cell8 = New DevComponents.AdvTree.Cell()
        Me.Cell9 = New DevComponents.AdvTree.Cell()
        Me.Cell1 = New DevComponents.AdvTree.Cell()
        Me.rbtn_Cloud_Ping = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBarMergeContainer_Definition.SuspendLayout()
        CType(Me.AdvTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AdvTree1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonBarMergeContainer_Definition
        '
        Me.RibbonBarMergeContainer_Definition.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBarMergeContainer_Definition.Controls.Add(Me.RibbonBar1)
        Me.RibbonBarMergeContainer_Definition.Controls.Add(Me.RibbonBar2)
        Me.RibbonBarMergeContainer_Definition.Location = New System.Drawing.Point(64, 215)
        Me.RibbonBarMergeContainer_Definition.Name = "RibbonBarMergeContainer_Definition"
        Me.RibbonBarMergeContainer_Definition.Size = New System.Drawing.Size(496, 100)
        '
        '
        '
        Me.RibbonBarMergeContainer_Definition.Style.Class = ""
        Me.RibbonBarMergeContainer_Definition.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBarMergeContainer_Definition.StyleMouseDown.Class = ""
        Me.RibbonBarMergeContainer_Definition.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBarMergeContainer_Definition.StyleMouseOver.Class = ""
        Me.RibbonBarMergeContainer_Definition.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarMergeContainer_Definition.TabIndex = 4
        Me.RibbonBarMergeContainer_Definition.Visible = False
        '
        'RibbonBar1
        '
        Me.RibbonBar1.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar1.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar1.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar1.BackgroundStyle.Class = ""
        Me.RibbonBar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar1.ContainerControlProcessDialogKey = True
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_OpenDefinition1, Me.rbtn_Delete, Me.rbtn_Cloud_Ping})
        Me.RibbonBar1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar1.Location = New System.Drawing.Point(122, 0)
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(180, 100)
        Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar1.TabIndex = 0
        Me.RibbonBar1.Text = "@Cloud"
        '
        '
        '
        Me.RibbonBar1.TitleStyle.Class = ""
        Me.RibbonBar1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar1.TitleStyleMouseOver.Class = ""
        Me.RibbonBar1.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_OpenDefinition1
        '
        Me.rbtn_OpenDefinition1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_OpenDefinition1.Image = CType(resources.GetObject("rbtn_OpenDefinition1.Image"), System.Drawing.Image)
        Me.rbtn_OpenDefinition1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_OpenDefinition1.Name = "rbtn_OpenDefinition1"
        Me.rbtn_OpenDefinition1.Text = "Download"
        '
        'rbtn_Delete
        '
        Me.rbtn_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Delete.Image = CType(resources.GetObject("rbtn_Delete.Image"), System.Drawing.Image)
        Me.rbtn_Delete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Delete.Name = "rbtn_Delete"
        Me.rbtn_Delete.SubItemsExpandWidth = 14
        Me.rbtn_Delete.Text = "Delete"
        '
        'RibbonBar2
        '
        Me.RibbonBar2.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar2.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar2.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar2.BackgroundStyle.Class = ""
        Me.RibbonBar2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar2.ContainerControlProcessDialogKey = True
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_SaveDefinition1, Me.rbtn_Install_Definition1})
        Me.RibbonBar2.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar2.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Size = New System.Drawing.Size(122, 100)
        Me.RibbonBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar2.TabIndex = 1
        Me.RibbonBar2.Text = "Computer"
        '
        '
        '
        Me.RibbonBar2.TitleStyle.Class = ""
        Me.RibbonBar2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar2.TitleStyleMouseOver.Class = ""
        Me.RibbonBar2.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_SaveDefinition1
        '
        Me.rbtn_SaveDefinition1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_SaveDefinition1.Image = CType(resources.GetObject("rbtn_SaveDefinition1.Image"), System.Drawing.Image)
        Me.rbtn_SaveDefinition1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_SaveDefinition1.Name = "rbtn_SaveDefinition1"
        Me.rbtn_SaveDefinition1.Text = "Save"
        '
        'rbtn_Install_Definition1
        '
        Me.rbtn_Install_Definition1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Install_Definition1.Image = CType(resources.GetObject("rbtn_Install_Definition1.Image"), System.Drawing.Image)
        Me.rbtn_Install_Definition1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Install_Definition1.Name = "rbtn_Install_Definition1"
        Me.rbtn_Install_Definition1.Text = "Install"
        '
        'AdvTree1
        '
        Me.AdvTree1.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTree1.AllowDrop = True
        Me.AdvTree1.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.AdvTree1.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTree1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTree1.Columns.Add(Me.ColumnHeader1)
        Me.AdvTree1.Columns.Add(Me.ColumnHeader2)
        Me.AdvTree1.Columns.Add(Me.ColumnHeader3)
        Me.AdvTree1.Controls.Add(Me.RibbonBarMergeContainer_Definition)
        Me.AdvTree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree1.ExpandButtonType = DevComponents.AdvTree.eExpandButtonType.Triangle
        Me.AdvTree1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.AdvTree1.Location = New System.Drawing.Point(0, 0)
        Me.AdvTree1.Name = "AdvTree1"
        Me.AdvTree1.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.Node_Instructions, Me.Node_Cloud_Templates, Me.Node_Cloud_Campaigns})
        Me.AdvTree1.NodeStyle = Me.ElementStyle1
        Me.AdvTree1.PathSeparator = ";"
        Me.AdvTree1.Size = New System.Drawing.Size(785, 428)
        Me.AdvTree1.Styles.Add(Me.ElementStyle1)
        Me.AdvTree1.Styles.Add(Me.ElementStyle3)
        Me.AdvTree1.Styles.Add(Me.ElementStyle4)
        Me.AdvTree1.Styles.Add(Me.ElementStyle2)
        Me.AdvTree1.Styles.Add(Me.ElementStyle5)
        Me.AdvTree1.TabIndex = 1
        Me.AdvTree1.Text = "AdvTree1"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Editable = False
        Me.ColumnHeader1.Name = "ColumnHeader1"
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width.Relative = 40
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Editable = False
        Me.ColumnHeader2.Name = "ColumnHeader2"
        Me.ColumnHeader2.Text = "Version"
        Me.ColumnHeader2.Width.Relative = 10
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Editable = False
        Me.ColumnHeader3.Name = "ColumnHeader3"
        Me.ColumnHeader3.Text = "Description"
        Me.ColumnHeader3.Width.Relative = 50
        '
        'Node_Instructions
        '
        Me.Node_Instructions.Expanded = True
        Me.Node_Instructions.Name = "Node_Instructions"
        Me.Node_Instructions.Selectable = False
        Me.Node_Instructions.Style = Me.ElementStyle2
        Me.Node_Instructions.Text = "Check to view items"
        '
        'ElementStyle2
        '
        Me.ElementStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ElementStyle2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ElementStyle2.BackColorGradientAngle = 90
        Me.ElementStyle2.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderBottomWidth = 1
        Me.ElementStyle2.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle2.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderLeftWidth = 1
        Me.ElementStyle2.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderRightWidth = 1
        Me.ElementStyle2.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderTopWidth = 1
        Me.ElementStyle2.Class = ""
        Me.ElementStyle2.CornerDiameter = 4
        Me.ElementStyle2.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle2.Description = "BlueLight"
        Me.ElementStyle2.Name = "ElementStyle2"
        Me.ElementStyle2.PaddingBottom = 1
        Me.ElementStyle2.PaddingLeft = 1
        Me.ElementStyle2.PaddingRight = 1
        Me.ElementStyle2.PaddingTop = 1
        Me.ElementStyle2.TextColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(115, Byte), Integer))
        '
        'Node_Cloud_Templates
        '
        Me.Node_Cloud_Templates.Expanded = True
        Me.Node_Cloud_Templates.Image = CType(resources.GetObject("Node_Cloud_Templates.Image"), System.Drawing.Image)
        Me.Node_Cloud_Templates.Name = "Node_Cloud_Templates"
        Me.Node_Cloud_Templates.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.Node_Public_Template, Me.Node_Private_Template})
        Me.Node_Cloud_Templates.Selectable = False
        Me.Node_Cloud_Templates.Text = "<b>@Cloud Templates</b>"
        '
        'Node_Public_Template
        '
        Me.Node_Public_Template.Cells.Add(Me.Cell2)
        Me.Node_Public_Template.Cells.Add(Me.Cell3)
        Me.Node_Public_Template.CheckBoxVisible = True
        Me.Node_Public_Template.Expanded = True
        Me.Node_Public_Template.Image = CType(resources.GetObject("Node_Public_Template.Image"), System.Drawing.Image)
        Me.Node_Public_Template.Name = "Node_Public_Template"
        Me.Node_Public_Template.Selectable = False
        Me.Node_Public_Template.Style = Me.ElementStyle4
        Me.Node_Public_Template.StyleExpanded = Me.ElementStyle4
        Me.Node_Public_Template.Text = "<b>Public Templates</b>"
        '
        'Cell2
        '
        Me.Cell2.Name = "Cell2"
        Me.Cell2.StyleMouseOver = Nothing
        '
        'Cell3
        '
        Me.Cell3.Name = "Cell3"
        Me.Cell3.StyleMouseOver = Nothing
        '
        'ElementStyle4
        '
        Me.ElementStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ElementStyle4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ElementStyle4.BackColorGradientAngle = 90
        Me.ElementStyle4.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle4.BorderBottomWidth = 1
        Me.ElementStyle4.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle4.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle4.BorderLeftWidth = 1
        Me.ElementStyle4.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle4.BorderRightWidth = 1
        Me.ElementStyle4.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle4.BorderTopWidth = 1
        Me.ElementStyle4.Class = ""
        Me.ElementStyle4.CornerDiameter = 4
        Me.ElementStyle4.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle4.Description = "BlueLight"
        Me.ElementStyle4.Name = "ElementStyle4"
        Me.ElementStyle4.PaddingBottom = 1
        Me.ElementStyle4.PaddingLeft = 1
        Me.ElementStyle4.PaddingRight = 1
        Me.ElementStyle4.PaddingTop = 1
        Me.ElementStyle4.TextColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(115, Byte), Integer))
        '
        'Node_Private_Template
        '
        Me.Node_Private_Template.Cells.Add(Me.Cell4)
        Me.Node_Private_Template.Cells.Add(Me.Cell5)
        Me.Node_Private_Template.CheckBoxVisible = True
        Me.Node_Private_Template.Expanded = True
        Me.Node_Private_Template.Image = CType(resources.GetObject("Node_Private_Template.Image"), System.Drawing.Image)
        Me.Node_Private_Template.Name = "Node_Private_Template"
        Me.Node_Private_Template.Selectable = False
        Me.Node_Private_Template.Style = Me.ElementStyle2
        Me.Node_Private_Template.StyleExpanded = Me.ElementStyle2
        Me.Node_Private_Template.Text = "<b>Private Templates</b>"
        '
        'Cell4
        '
        Me.Cell4.Name = "Cell4"
        Me.Cell4.StyleMouseOver = Nothing
        '
        'Cell5
        '
        Me.Cell5.Name = "Cell5"
        Me.Cell5.StyleMouseOver = Nothing
        '
        'Node_Cloud_Campaigns
        '
        Me.Node_Cloud_Campaigns.Expanded = True
        Me.Node_Cloud_Campaigns.Image = CType(resources.GetObject("Node_Cloud_Campaigns.Image"), System.Drawing.Image)
        Me.Node_Cloud_Campaigns.Name = "Node_Cloud_Campaigns"
        Me.Node_Cloud_Campaigns.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.Node_Public_Campaign, Me.Node_Private_Campaign})
        Me.Node_Cloud_Campaigns.Selectable = False
        Me.Node_Cloud_Campaigns.Text = "<b>@Cloud Campaigns</b>"
        '
        'Node_Public_Campaign
        '
        Me.Node_Public_Campaign.Cells.Add(Me.Cell10)
        Me.Node_Public_Campaign.Cells.Add(Me.Cell11)
        Me.Node_Public_Campaign.CheckBoxVisible = True
        Me.Node_Public_Campaign.Expanded = True
        Me.Node_Public_Campaign.Image = CType(resources.GetObject("Node_Public_Campaign.Image"), System.Drawing.Image)
        Me.Node_Public_Campaign.Name = "Node_Public_Campaign"
        Me.Node_Public_Campaign.Selectable = False
        Me.Node_Public_Campaign.Style = Me.ElementStyle2
        Me.Node_Public_Campaign.StyleExpanded = Me.ElementStyle2
        Me.Node_Public_Campaign.Text = "<b>Public Campaigns</b>"
        '
        'Cell10
        '
        Me.Cell10.Name = "Cell10"
        Me.Cell10.StyleMouseOver = Nothing
        '
        'Cell11
        '
        Me.Cell11.Name = "Cell11"
        Me.Cell11.StyleMouseOver = Nothing
        '
        'Node_Private_Campaign
        '
        Me.Node_Private_Campaign.Cells.Add(Me.Cell12)
        Me.Node_Private_Campaign.Cells.Add(Me.Cell13)
        Me.Node_Private_Campaign.CheckBoxVisible = True
        Me.Node_Private_Campaign.Expanded = True
        Me.Node_Private_Campaign.Image = CType(resources.GetObject("Node_Private_Campaign.Image"), System.Drawing.Image)
        Me.Node_Private_Campaign.Name = "Node_Private_Campaign"
        Me.Node_Private_Campaign.Selectable = False
        Me.Node_Private_Campaign.Style = Me.ElementStyle2
        Me.Node_Private_Campaign.StyleExpanded = Me.ElementStyle2
        Me.Node_Private_Campaign.Text = "<b>Private Campaigns</b>"
        '
        'Cell12
        '
        Me.Cell12.Name = "Cell12"
        Me.Cell12.StyleMouseOver = Nothing
        '
        'Cell13
        '
        Me.Cell13.Name = "Cell13"
        Me.Cell13.StyleMouseOver = Nothing
        '
        'ElementStyle1
        '
        Me.ElementStyle1.Class = ""
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle3
        '
        Me.ElementStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.ElementStyle3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ElementStyle3.BackColorGradientAngle = 90
        Me.ElementStyle3.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderBottomWidth = 1
        Me.ElementStyle3.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle3.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderLeftWidth = 1
        Me.ElementStyle3.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderRightWidth = 1
        Me.ElementStyle3.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderTopWidth = 1
        Me.ElementStyle3.Class = ""
        Me.ElementStyle3.CornerDiameter = 4
        Me.ElementStyle3.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle3.Description = "OrangeLight"
        Me.ElementStyle3.Name = "ElementStyle3"
        Me.ElementStyle3.PaddingBottom = 1
        Me.ElementStyle3.PaddingLeft = 1
        Me.ElementStyle3.PaddingRight = 1
        Me.ElementStyle3.PaddingTop = 1
        Me.ElementStyle3.TextColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(2, Byte), Integer))
        '
        'ElementStyle5
        '
        Me.ElementStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.ElementStyle5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(132, Byte), Integer))
        Me.ElementStyle5.BackColorGradientAngle = 90
        Me.ElementStyle5.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderBottomWidth = 1
        Me.ElementStyle5.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle5.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderLeftWidth = 1
        Me.ElementStyle5.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderRightWidth = 1
        Me.ElementStyle5.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderTopWidth = 1
        Me.ElementStyle5.Class = ""
        Me.ElementStyle5.CornerDiameter = 4
        Me.ElementStyle5.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle5.Description = "OrangeLight"
        Me.ElementStyle5.Name = "ElementStyle5"
        Me.ElementStyle5.PaddingBottom = 1
        Me.ElementStyle5.PaddingLeft = 1
        Me.ElementStyle5.PaddingRight = 1
        Me.ElementStyle5.PaddingTop = 1
        Me.ElementStyle5.TextColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(2, Byte), Integer))
        '
        'Cell6
        '
        Me.Cell6.Editable = False
        Me.Cell6.Name = "Cell6"
        Me.Cell6.StyleMouseOver = Nothing
        '
        'Cell7
        '
        Me.Cell7.Editable = False
        Me.Cell7.Name = "Cell7"
        Me.Cell7.StyleMouseOver = Nothing
        Me.Cell7.Text = "Check Public and press View to see items"
        '
        'Cell8
        '
        Me.Cell8.Name = "Cell8"
        Me.Cell8.StyleMouseOver = Nothing
        '
        'Cell9
        '
        Me.Cell9.Name = "Cell9"
        Me.Cell9.StyleMouseOver = Nothing
        Me.Cell9.Text = "Check Private and select View to see items"
        '
        'Cell1
        '
        Me.Cell1.Name = "Cell1"
        Me.Cell1.StyleMouseOver = Nothing
        Me.Cell1.Text = "1.2"
        '
        'rbtn_Cloud_Ping
        '
        Me.rbtn_Cloud_Ping.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Cloud_Ping.Image = CType(resources.GetObject("rbtn_Cloud_Ping.Image"), System.Drawing.Image)
        Me.rbtn_Cloud_Ping.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Cloud_Ping.Name = "rbtn_Cloud_Ping"
        Me.rbtn_Cloud_Ping.SubItemsExpandWidth = 14
        Me.rbtn_Cloud_Ping.Text = "Ping"
        '
        'control_DefinitionCloudManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.AdvTree1)
        Me.Name = "control_DefinitionCloudManager"
        Me.Size = New System.Drawing.Size(785, 428)
        Me.RibbonBarMergeContainer_Definition.ResumeLayout(False)
        CType(Me.AdvTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AdvTree1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonBarMergeContainer_Definition As DevComponents.DotNetBar.RibbonBarMergeContainer
    Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_OpenDefinition As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AdvTree1 As DevComponents.AdvTree.AdvTree
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents Cell1 As DevComponents.AdvTree.Cell
    Friend WithEvents ColumnHeader1 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents ColumnHeader2 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents ColumnHeader3 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents Cell6 As DevComponents.AdvTree.Cell
    Friend WithEvents Cell7 As DevComponents.AdvTree.Cell
    Friend WithEvents Cell8 As DevComponents.AdvTree.Cell
    Friend WithEvents Cell9 As DevComponents.AdvTree.Cell
    Friend WithEvents Node_Cloud_Templates As DevComponents.AdvTree.Node
    Friend WithEvents Node_Public_Template As DevComponents.AdvTree.Node
    Friend WithEvents Node_Private_Template As DevComponents.AdvTree.Node
    Friend WithEvents ElementStyle3 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle4 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle2 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents Cell2 As DevComponents.AdvTree.Cell
    Friend WithEvents Cell3 As DevComponents.AdvTree.Cell
    Friend WithEvents Cell4 As DevComponents.AdvTree.Cell
    Friend WithEvents Cell5 As DevComponents.AdvTree.Cell
    Friend WithEvents Node_Cloud_Campaigns As DevComponents.AdvTree.Node
    Friend WithEvents Node_Public_Campaign As DevComponents.AdvTree.Node
    Friend WithEvents Cell10 As DevComponents.AdvTree.Cell
    Friend WithEvents Cell11 As DevComponents.AdvTree.Cell
    Friend WithEvents ElementStyle5 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents Node_Private_Campaign As DevComponents.AdvTree.Node
    Friend WithEvents Cell12 As DevComponents.AdvTree.Cell
    Friend WithEvents Cell13 As DevComponents.AdvTree.Cell
    Friend WithEvents rbtn_OpenDefinition1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar2 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_SaveDefinition1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Install_Definition1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Node_Instructions As DevComponents.AdvTree.Node
    Friend WithEvents rbtn_Cloud_Ping As DevComponents.DotNetBar.ButtonItem

End Class
