Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_Dial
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
        Me.KnobControl1 = New DevComponents.Instrumentation.KnobControl
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.panLabelContainer = New DevComponents.DotNetBar.PanelEx
        Me.PanelExBackground.SuspendLayout()
        Me.PanelEx_Controls.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelExBackground
        '
        Me.PanelExBackground.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExBackground.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelExBackground.Controls.Add(Me.PanelEx_Controls)
        Me.PanelExBackground.Controls.Add(Me.panLabelContainer)
        Me.PanelExBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExBackground.Location = New System.Drawing.Point(0, 0)
        Me.PanelExBackground.Name = "PanelExBackground"
        Me.PanelExBackground.Size = New System.Drawing.Size(140, 155)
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
        Me.PanelEx_Controls.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx_Controls.Controls.Add(Me.KnobControl1)
        Me.PanelEx_Controls.Controls.Add(Me.ProgressBarX1)
        Me.PanelEx_Controls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Controls.Location = New System.Drawing.Point(0, 31)
        Me.PanelEx_Controls.Name = "PanelEx_Controls"
        Me.PanelEx_Controls.Size = New System.Drawing.Size(140, 124)
        Me.PanelEx_Controls.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Controls.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Controls.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Controls.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Controls.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Controls.Style.GradientAngle = 90
        Me.PanelEx_Controls.TabIndex = 15
        '
        'KnobControl1
        '
        Me.KnobControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KnobControl1.KnobStyle = DevComponents.Instrumentation.eKnobStyle.Style3
        Me.KnobControl1.Location = New System.Drawing.Point(0, 15)
        Me.KnobControl1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.KnobControl1.Name = "KnobControl1"
        Me.KnobControl1.ShowTickLabels = False
        Me.KnobControl1.Size = New System.Drawing.Size(140, 109)
        Me.KnobControl1.TabIndex = 0
        Me.KnobControl1.Text = "KnobControl1"
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.BackgroundStyle.Class = ""
        Me.ProgressBarX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBarX1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressBarX1.Location = New System.Drawing.Point(0, 0)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(140, 15)
        Me.ProgressBarX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ProgressBarX1.TabIndex = 1
        Me.ProgressBarX1.Text = "ProgressBarX1"
        '
        'panLabelContainer
        '
        Me.panLabelContainer.CanvasColor = System.Drawing.SystemColors.Control
        Me.panLabelContainer.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.panLabelContainer.Dock = System.Windows.Forms.DockStyle.Top
        Me.panLabelContainer.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panLabelContainer.Location = New System.Drawing.Point(0, 0)
        Me.panLabelContainer.Margin = New System.Windows.Forms.Padding(0)
        Me.panLabelContainer.Name = "panLabelContainer"
        Me.panLabelContainer.Size = New System.Drawing.Size(140, 31)
        Me.panLabelContainer.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panLabelContainer.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panLabelContainer.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.panLabelContainer.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.panLabelContainer.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.panLabelContainer.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.panLabelContainer.Style.CornerDiameter = 3
        Me.panLabelContainer.Style.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panLabelContainer.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.panLabelContainer.Style.GradientAngle = 90
        Me.panLabelContainer.Style.MarginLeft = 1
        Me.panLabelContainer.Style.MarginRight = 1
        Me.panLabelContainer.Style.TextTrimming = System.Drawing.StringTrimming.Character
        Me.panLabelContainer.Style.WordWrap = True
        Me.panLabelContainer.TabIndex = 12
        '
        'control_Knob
        '
        Me.Controls.Add(Me.PanelExBackground)
        Me.Name = "control_Knob"
        Me.Size = New System.Drawing.Size(140, 155)
        Me.PanelExBackground.ResumeLayout(False)
        Me.PanelEx_Controls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents PanelExBackground As DevComponents.DotNetBar.PanelEx
    Private WithEvents panLabelContainer As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx_Controls As DevComponents.DotNetBar.PanelEx
    Friend WithEvents KnobControl1 As DevComponents.Instrumentation.KnobControl
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX

End Class
End Namespace
