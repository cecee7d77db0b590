Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_Field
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
        Me.m_label = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx_ControlContainer = New DevComponents.DotNetBar.PanelEx()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.SuspendLayout()
        '
        'm_label
        '
        Me.m_label.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.m_label.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.m_label.Dock = System.Windows.Forms.DockStyle.Left
        Me.m_label.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.m_label.Location = New System.Drawing.Point(0, 0)
        Me.m_label.Name = "m_label"
        Me.m_label.PaddingLeft = 3
        Me.m_label.PaddingTop = 3
        Me.m_label.Size = New System.Drawing.Size(81, 28)
        Me.m_label.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SuperTooltip1.SetSuperTooltip(Me.m_label, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.m_label.TabIndex = 0
        Me.m_label.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'PanelEx_ControlContainer
        '
        Me.PanelEx_ControlContainer.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_ControlContainer.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx_ControlContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_ControlContainer.Location = New System.Drawing.Point(81, 0)
        Me.PanelEx_ControlContainer.Name = "PanelEx_ControlContainer"
        Me.PanelEx_ControlContainer.Size = New System.Drawing.Size(138, 28)
        Me.PanelEx_ControlContainer.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_ControlContainer.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_ControlContainer.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_ControlContainer.Style.GradientAngle = 90
        Me.PanelEx_ControlContainer.TabIndex = 1
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        '
        'control_Field
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.PanelEx_ControlContainer)
        Me.Controls.Add(Me.m_label)
        Me.MinimumSize = New System.Drawing.Size(0, 25)
        Me.Name = "control_Field"
        Me.Size = New System.Drawing.Size(219, 28)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents PanelEx_ControlContainer As DevComponents.DotNetBar.PanelEx
    Private WithEvents m_label As DevComponents.DotNetBar.LabelX
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip

End Class
End Namespace
