Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_Slider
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
        Me.PanelExBackground = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx_Controls = New DevComponents.DotNetBar.PanelEx
        Me.Slider1 = New DevComponents.DotNetBar.Controls.Slider
        Me.panLabelContainer = New DevComponents.DotNetBar.PanelEx
        Me.PanelExBackground.SuspendLayout()
        Me.PanelEx_Controls.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelExBackground
        '
        Me.PanelExBackground.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExBackground.ColorScheme.ItemDesignTimeBorder = System.Drawing.Color.Black
        Me.PanelExBackground.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelExBackground.Controls.Add(Me.PanelEx_Controls)
        Me.PanelExBackground.Controls.Add(Me.panLabelContainer)
        Me.PanelExBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelExBackground.Name = "PanelExBackground"
        Me.PanelExBackground.Size = New System.Drawing.Size(337, 98)
        Me.PanelExBackground.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExBackground.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelExBackground.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelExBackground.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExBackground.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelExBackground.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelExBackground.Style.GradientAngle = 90
        Me.PanelExBackground.TabIndex = 0
        '
        'PanelEx_Controls
        '
        Me.PanelEx_Controls.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Controls.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx_Controls.Controls.Add(Me.Slider1)
        Me.PanelEx_Controls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Controls.Location = New System.Drawing.Point(58, 0)
        Me.PanelEx_Controls.Name = "PanelEx_Controls"
        Me.PanelEx_Controls.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.PanelEx_Controls.Size = New System.Drawing.Size(279, 98)
        Me.PanelEx_Controls.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Controls.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Controls.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Controls.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Controls.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Controls.Style.GradientAngle = 180
        Me.PanelEx_Controls.TabIndex = 15
        '
        'Slider1
        '
        Me.Slider1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Slider1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Slider1.LabelPosition = DevComponents.DotNetBar.eSliderLabelPosition.Top
        Me.Slider1.LabelWidth = 100
        Me.Slider1.Location = New System.Drawing.Point(5, 0)
        Me.Slider1.Name = "Slider1"
        Me.Slider1.Size = New System.Drawing.Size(269, 37)
        Me.Slider1.TabIndex = 14
        Me.Slider1.TabStop = False
        Me.Slider1.Text = "100%"
        Me.Slider1.Value = 0
        '
        'panLabelContainer
        '
        Me.panLabelContainer.CanvasColor = System.Drawing.SystemColors.Control
        Me.panLabelContainer.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.panLabelContainer.Dock = System.Windows.Forms.DockStyle.Left
        Me.panLabelContainer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panLabelContainer.Location = New System.Drawing.Point(0, 0)
        Me.panLabelContainer.Margin = New System.Windows.Forms.Padding(0)
        Me.panLabelContainer.Name = "panLabelContainer"
        Me.panLabelContainer.Size = New System.Drawing.Size(58, 98)
        Me.panLabelContainer.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panLabelContainer.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.panLabelContainer.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.panLabelContainer.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.panLabelContainer.Style.CornerDiameter = 3
        Me.panLabelContainer.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.panLabelContainer.Style.MarginLeft = 1
        Me.panLabelContainer.Style.MarginRight = 1
        Me.panLabelContainer.Style.TextTrimming = System.Drawing.StringTrimming.Character
        Me.panLabelContainer.Style.WordWrap = True
        Me.panLabelContainer.TabIndex = 12
        Me.panLabelContainer.Text = "PanelEx1"
        '
        'control_Slider
        '
        Me.Controls.Add(Me.PanelExBackground)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "control_Slider"
        Me.Size = New System.Drawing.Size(337, 98)
        Me.PanelExBackground.ResumeLayout(False)
        Me.PanelEx_Controls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents PanelExBackground As DevComponents.DotNetBar.PanelEx
    Private WithEvents Slider1 As DevComponents.DotNetBar.Controls.Slider
    Private WithEvents panLabelContainer As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx_Controls As DevComponents.DotNetBar.PanelEx
End Class
End Namespace
