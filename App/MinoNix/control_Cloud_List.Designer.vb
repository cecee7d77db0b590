Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_Cloud_List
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_Cloud_List))
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.ColumnHeaderName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader_Rating = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader_Progress = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader_Owner = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RibbonBarMergeContainer1 = New DevComponents.DotNetBar.RibbonBarMergeContainer()
        Me.RibbonBar_Display = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.lbl_Count = New DevComponents.DotNetBar.LabelItem()
        Me.chk_Enabled = New DevComponents.DotNetBar.CheckBoxItem()
        Me.rbtn_Display_Refresh = New DevComponents.DotNetBar.ButtonItem()
        Me.images_Columns = New System.Windows.Forms.ImageList(Me.components)
        Me.RibbonBarMergeContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListViewEx1
        '
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderName, Me.ColumnHeader_Rating, Me.ColumnHeader_Progress, Me.ColumnHeader_Owner})
        Me.ListViewEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewEx1.Location = New System.Drawing.Point(0, 0)
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.ListViewEx1.Size = New System.Drawing.Size(769, 496)
        Me.ListViewEx1.SmallImageList = Me.images_Columns
        Me.ListViewEx1.TabIndex = 0
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderName
        '
        Me.ColumnHeaderName.Text = "Name"
        Me.ColumnHeaderName.Width = 166
        '
        'ColumnHeader_Rating
        '
        Me.ColumnHeader_Rating.Text = "Rating"
        '
        'ColumnHeader_Progress
        '
        Me.ColumnHeader_Progress.Text = "Progress"
        '
        'ColumnHeader_Owner
        '
        Me.ColumnHeader_Owner.Text = "Owner"
        Me.ColumnHeader_Owner.Width = 97
        '
        'RibbonBarMergeContainer1
        '
        Me.RibbonBarMergeContainer1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBarMergeContainer1.Controls.Add(Me.RibbonBar_Display)
        Me.RibbonBarMergeContainer1.Location = New System.Drawing.Point(116, 300)
        Me.RibbonBarMergeContainer1.Name = "RibbonBarMergeContainer1"
        Me.RibbonBarMergeContainer1.Size = New System.Drawing.Size(616, 100)
        '
        '
        '
        Me.RibbonBarMergeContainer1.Style.Class = ""
        Me.RibbonBarMergeContainer1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBarMergeContainer1.StyleMouseDown.Class = ""
        Me.RibbonBarMergeContainer1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBarMergeContainer1.StyleMouseOver.Class = ""
        Me.RibbonBarMergeContainer1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBarMergeContainer1.TabIndex = 1
        Me.RibbonBarMergeContainer1.Visible = False
        '
        'RibbonBar_Display
        '
        Me.RibbonBar_Display.AutoOverflowEnabled = True
        '
        '
        '
        Me.RibbonBar_Display.BackgroundMouseOverStyle.Class = ""
        Me.RibbonBar_Display.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar_Display.BackgroundStyle.Class = ""
        Me.RibbonBar_Display.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar_Display.ContainerControlProcessDialogKey = True
        Me.RibbonBar_Display.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Display.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.RibbonBar_Display.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar_Display.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar_Display.Name = "RibbonBar_Display"
        Me.RibbonBar_Display.Size = New System.Drawing.Size(97, 100)
        Me.RibbonBar_Display.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar_Display.TabIndex = 0
        Me.RibbonBar_Display.Text = "Contact Display"
        '
        '
        '
        Me.RibbonBar_Display.TitleStyle.Class = ""
        Me.RibbonBar_Display.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.RibbonBar_Display.TitleStyleMouseOver.Class = ""
        Me.RibbonBar_Display.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer1
        '
        '
        '
        '
        Me.ItemContainer1.BackgroundStyle.Class = ""
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lbl_Count, Me.chk_Enabled, Me.rbtn_Display_Refresh})
        '
        'lbl_Count
        '
        Me.lbl_Count.GlobalItem = False
        Me.lbl_Count.Name = "lbl_Count"
        Me.lbl_Count.Width = 90
        '
        'chk_Enabled
        '
        Me.chk_Enabled.GlobalItem = False
        Me.chk_Enabled.Name = "chk_Enabled"
        Me.chk_Enabled.Text = "Enabled"
        '
        'rbtn_Display_Refresh
        '
        Me.rbtn_Display_Refresh.GlobalItem = False
        Me.rbtn_Display_Refresh.Name = "rbtn_Display_Refresh"
        Me.rbtn_Display_Refresh.SubItemsExpandWidth = 14
        Me.rbtn_Display_Refresh.Text = "Refresh"
        '
        'images_Columns
        '
        Me.images_Columns.ImageStream = CType(resources.GetObject("images_Columns.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.images_Columns.TransparentColor = System.Drawing.Color.Transparent
        Me.images_Columns.Images.SetKeyName(0, "1.png")
        Me.images_Columns.Images.SetKeyName(1, "up.png")
        Me.images_Columns.Images.SetKeyName(2, "down.png")
        '
        'control_Cloud_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RibbonBarMergeContainer1)
        Me.Controls.Add(Me.ListViewEx1)
        Me.Name = "control_Cloud_List"
        Me.Size = New System.Drawing.Size(769, 496)
        Me.RibbonBarMergeContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents ColumnHeaderName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Rating As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Progress As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader_Owner As System.Windows.Forms.ColumnHeader
    Friend WithEvents RibbonBar_Display As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents chk_Enabled As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rbtn_Display_Refresh As DevComponents.DotNetBar.ButtonItem
    Public WithEvents RibbonBarMergeContainer1 As DevComponents.DotNetBar.RibbonBarMergeContainer
    Friend WithEvents lbl_Count As DevComponents.DotNetBar.LabelItem
    Friend WithEvents images_Columns As System.Windows.Forms.ImageList

End Class
End Namespace
