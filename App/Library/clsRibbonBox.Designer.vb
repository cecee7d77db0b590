Namespace MinoNix
  Partial Public Class clsRibbonBox
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TopPanel As DevComponents.DotNetBar.PanelEx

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TopPanel = New DevComponents.DotNetBar.PanelEx
        Me.SuspendLayout()
        '
        'TopPanel
        '
        Me.TopPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.TopPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(150, 19)
        Me.TopPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.TopPanel.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.TopPanel.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TopPanel.Style.Border = DevComponents.DotNetBar.eBorderType.Etched
        Me.TopPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.TopPanel.Style.ForeColor.Color = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TopPanel.Style.GradientAngle = 90
        Me.TopPanel.TabIndex = 0
        '
        'clsRibbonBox
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Controls.Add(Me.TopPanel)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "clsRibbonBox"
        Me.ResumeLayout(False)

    End Sub

  End Class
End Namespace
