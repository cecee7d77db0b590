Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_Browser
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RibbonBarMergeContainer_Buttons = New DevComponents.DotNetBar.RibbonBarMergeContainer()
        Me.RibbonBar_Browse = New DevComponents.DotNetBar.RibbonBar()
        Me.rbtn_Back = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Forward = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Refresh = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar_Help = New DevComponents.DotNetBar.RibbonBar()
        Me.rbtn_Help = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Learning = New DevComponents.DotNetBar.ButtonItem()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.RibbonBarMergeContainer_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'RibbonBarMergeContainer_Buttons
        '
        Me.RibbonBarMergeContainer_Buttons.Controls.Add(Me.RibbonBar_Help)
        Me.RibbonBarMergeContainer_Buttons.Controls.Add(Me.RibbonBar_Browse)
        Me.RibbonBarMergeContainer_Buttons.Location = New System.Drawing.Point(10, 10)
        Me.RibbonBarMergeContainer_Buttons.Name = "RibbonBarMergeContainer_Buttons"
        Me.RibbonBarMergeContainer_Buttons.Size = New System.Drawing.Size(300, 100)
        Me.RibbonBarMergeContainer_Buttons.TabIndex = 1
        Me.RibbonBarMergeContainer_Buttons.Visible = False
        '
        'RibbonBar_Browse
        '
        Me.RibbonBar_Browse.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Browse.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Back, Me.rbtn_Forward, Me.rbtn_Refresh})
        Me.RibbonBar_Browse.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar_Browse.Name = "RibbonBar_Browse"
        Me.RibbonBar_Browse.Size = New System.Drawing.Size(160, 100)
        Me.RibbonBar_Browse.TabIndex = 0
        Me.RibbonBar_Browse.Text = "Browse"
        '
        'rbtn_Back
        '
        Me.rbtn_Back.Name = "rbtn_Back"
        Me.rbtn_Back.Text = "Back"
        '
        'rbtn_Forward
        '
        Me.rbtn_Forward.Name = "rbtn_Forward"
        Me.rbtn_Forward.Text = "Forward"
        '
        'rbtn_Refresh
        '
        Me.rbtn_Refresh.Name = "rbtn_Refresh"
        Me.rbtn_Refresh.Text = "Refresh"
        '
        'RibbonBar_Help
        '
        Me.RibbonBar_Help.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Help.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Help, Me.rbtn_Learning})
        Me.RibbonBar_Help.Location = New System.Drawing.Point(160, 0)
        Me.RibbonBar_Help.Name = "RibbonBar_Help"
        Me.RibbonBar_Help.Size = New System.Drawing.Size(120, 100)
        Me.RibbonBar_Help.TabIndex = 1
        Me.RibbonBar_Help.Text = "Help"
        '
        'rbtn_Help
        '
        Me.rbtn_Help.Name = "rbtn_Help"
        Me.rbtn_Help.Text = "User Guides"
        '
        'rbtn_Learning
        '
        Me.rbtn_Learning.Name = "rbtn_Learning"
        Me.rbtn_Learning.Text = "Learning"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(600, 400)
        Me.WebBrowser1.TabIndex = 0
        '
        'control_Browser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RibbonBarMergeContainer_Buttons)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Name = "control_Browser"
        Me.Size = New System.Drawing.Size(600, 400)
        Me.RibbonBarMergeContainer_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents RibbonBarMergeContainer_Buttons As DevComponents.DotNetBar.RibbonBarMergeContainer
    Friend WithEvents RibbonBar_Browse As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Back As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Forward As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Refresh As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar_Help As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Help As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Learning As DevComponents.DotNetBar.ButtonItem
    Public WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
End Class
End Namespace
