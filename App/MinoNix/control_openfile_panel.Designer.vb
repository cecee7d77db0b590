Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_openfile_panel
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_openfile_panel))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ListView_Files = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.CrumbBar1 = New DevComponents.DotNetBar.CrumbBar()
        Me.PanelEx_top = New DevComponents.DotNetBar.PanelEx()
        Me.rbtn_Open = New DevComponents.DotNetBar.ButtonX()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.PanelEx_top.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 42)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListView_Files)
        Me.SplitContainer1.Size = New System.Drawing.Size(654, 442)
        Me.SplitContainer1.SplitterDistance = 468
        Me.SplitContainer1.TabIndex = 1
        '
        'ListView_Files
        '
        Me.ListView_Files.Border.Class = "ListViewBorder"
        Me.ListView_Files.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ListView_Files.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView_Files.Location = New System.Drawing.Point(0, 0)
        Me.ListView_Files.Name = "ListView_Files"
        Me.ListView_Files.Size = New System.Drawing.Size(468, 442)
        Me.ListView_Files.TabIndex = 0
        Me.ListView_Files.UseCompatibleStateImageBehavior = False
        '
        'CrumbBar1
        '
        Me.CrumbBar1.AutoSize = True
        '
        '
        '
        Me.CrumbBar1.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.CrumbBar1.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CrumbBar1.BackgroundStyle.BorderBottomWidth = 1
        Me.CrumbBar1.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.CrumbBar1.BackgroundStyle.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.CrumbBar1.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CrumbBar1.BackgroundStyle.BorderLeftWidth = 1
        Me.CrumbBar1.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CrumbBar1.BackgroundStyle.BorderRightWidth = 1
        Me.CrumbBar1.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CrumbBar1.BackgroundStyle.BorderTopWidth = 1
        Me.CrumbBar1.BackgroundStyle.Class = ""
        Me.CrumbBar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CrumbBar1.ContainerControlProcessDialogKey = True
        Me.CrumbBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrumbBar1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.CrumbBar1.Location = New System.Drawing.Point(10, 10)
        Me.CrumbBar1.Name = "CrumbBar1"
        Me.CrumbBar1.Size = New System.Drawing.Size(634, 22)
        Me.CrumbBar1.TabIndex = 2
        '
        'PanelEx_top
        '
        Me.PanelEx_top.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_top.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2012
        Me.PanelEx_top.Controls.Add(Me.rbtn_Open)
        Me.PanelEx_top.Controls.Add(Me.CrumbBar1)
        Me.PanelEx_top.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx_top.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx_top.Name = "PanelEx_top"
        Me.PanelEx_top.Padding = New System.Windows.Forms.Padding(10)
        Me.PanelEx_top.Size = New System.Drawing.Size(654, 42)
        Me.PanelEx_top.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_top.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx_top.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx_top.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_top.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx_top.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx_top.Style.GradientAngle = 90
        Me.PanelEx_top.TabIndex = 3
        '
        'rbtn_Open
        '
        Me.rbtn_Open.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Open.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Open.Dock = System.Windows.Forms.DockStyle.Right
        Me.rbtn_Open.Location = New System.Drawing.Point(569, 10)
        Me.rbtn_Open.Name = "rbtn_Open"
        Me.rbtn_Open.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.rbtn_Open.Size = New System.Drawing.Size(75, 22)
        Me.rbtn_Open.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2012
        Me.rbtn_Open.TabIndex = 3
        Me.rbtn_Open.Text = "Open"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Icon11.png")
        Me.ImageList1.Images.SetKeyName(1, "Icon09.png")
        Me.ImageList1.Images.SetKeyName(2, "FolderClosed.png")
        Me.ImageList1.Images.SetKeyName(3, "FolderOpen.png")
        '
        'control_openfile_panel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.PanelEx_top)
        Me.Name = "control_openfile_panel"
        Me.Size = New System.Drawing.Size(654, 484)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.PanelEx_top.ResumeLayout(False)
        Me.PanelEx_top.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CrumbBar1 As DevComponents.DotNetBar.CrumbBar
    Private WithEvents PanelEx_top As DevComponents.DotNetBar.PanelEx
    Private WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Private WithEvents ListView_Files As DevComponents.DotNetBar.Controls.ListViewEx
    Private WithEvents rbtn_Open As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

End Class
End Namespace
