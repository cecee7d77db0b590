Namespace MinoNix
Partial Public Class control_Bar
    Inherits System.Windows.Forms.UserControl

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    Private WithEvents Panel_Revenue As DevComponents.DotNetBar.PanelEx
    Private WithEvents Panel_Pipeline As DevComponents.DotNetBar.PanelEx
    Public WithEvents PanelBarBackground As DevComponents.DotNetBar.PanelEx
    Public WithEvents PanelBar As DevComponents.DotNetBar.PanelEx
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel_Revenue = New DevComponents.DotNetBar.PanelEx
        Me.Panel_Pipeline = New DevComponents.DotNetBar.PanelEx
        Me.PanelBarBackground = New DevComponents.DotNetBar.PanelEx
        Me.PanelBar = New DevComponents.DotNetBar.PanelEx
        Me.PanelBarBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Revenue
        '
        Me.Panel_Revenue.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Revenue.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Panel_Revenue.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel_Revenue.Location = New System.Drawing.Point(208, 0)
        Me.Panel_Revenue.Name = "Panel_Revenue"
        Me.Panel_Revenue.Size = New System.Drawing.Size(104, 24)
        Me.Panel_Revenue.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_Revenue.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Panel_Revenue.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_Revenue.Style.GradientAngle = 90
        Me.Panel_Revenue.TabIndex = 2
        Me.Panel_Revenue.Text = "Revenue"
        '
        'Panel_Pipeline
        '
        Me.Panel_Pipeline.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Pipeline.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Panel_Pipeline.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_Pipeline.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Pipeline.Name = "Panel_Pipeline"
        Me.Panel_Pipeline.Size = New System.Drawing.Size(125, 24)
        Me.Panel_Pipeline.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Panel_Pipeline.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_Pipeline.Style.GradientAngle = 90
        Me.Panel_Pipeline.Style.MarginLeft = 5
        Me.Panel_Pipeline.TabIndex = 3
        Me.Panel_Pipeline.Text = "Leads"
        '
        'PanelBarBackground
        '
        Me.PanelBarBackground.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelBarBackground.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.PanelBarBackground.Controls.Add(Me.PanelBar)
        Me.PanelBarBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBarBackground.DockPadding.All = 4
        Me.PanelBarBackground.Location = New System.Drawing.Point(125, 0)
        Me.PanelBarBackground.Name = "PanelBarBackground"
        Me.PanelBarBackground.Size = New System.Drawing.Size(83, 24)
        Me.PanelBarBackground.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelBarBackground.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelBarBackground.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelBarBackground.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelBarBackground.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelBarBackground.Style.CornerDiameter = 3
        Me.PanelBarBackground.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelBarBackground.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelBarBackground.Style.GradientAngle = 90
        Me.PanelBarBackground.TabIndex = 4
        '
        'PanelBar
        '
        Me.PanelBar.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelBar.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.PanelBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelBar.Location = New System.Drawing.Point(4, 4)
        Me.PanelBar.Name = "PanelBar"
        Me.PanelBar.Size = New System.Drawing.Size(30, 16)
        Me.PanelBar.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelBar.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(255, Byte), CType(192, Byte), CType(128, Byte))
        Me.PanelBar.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(128, Byte))
        Me.PanelBar.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelBar.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelBar.Style.CornerDiameter = 3
        Me.PanelBar.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelBar.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelBar.TabIndex = 0
        '
        'control_Bar
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.PanelBarBackground)
        Me.Controls.Add(Me.Panel_Pipeline)
        Me.Controls.Add(Me.Panel_Revenue)
        Me.Name = "control_Bar"
        Me.Size = New System.Drawing.Size(312, 24)
        Me.PanelBarBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
