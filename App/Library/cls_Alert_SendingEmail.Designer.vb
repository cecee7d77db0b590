Namespace MinoNix
Partial Class cls_Alert_SendingEmail
    Inherits DevComponents.DotNetBar.Balloon

    'Form overrides dispose to clean up the component list.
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
    Public WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents panMessage As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(cls_Alert_SendingEmail))
        Me.pictureBox1 = New System.Windows.Forms.PictureBox
        Me.panMessage = New DevComponents.DotNetBar.PanelEx
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.panMessage.SuspendLayout()
        Me.SuspendLayout()
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.pictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pictureBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.pictureBox1.Image = CType(resources.GetObject("pictureBox1.Image"), System.Drawing.Image)
        Me.pictureBox1.Location = New System.Drawing.Point(12, 32)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(175, 100)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabIndex = 4
        Me.pictureBox1.TabStop = False
        '
        'panMessage
        '
        Me.panMessage.CanvasColor = System.Drawing.SystemColors.Control
        Me.panMessage.ColorScheme.BarBackground = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.panMessage.ColorScheme.BarBackground2 = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.panMessage.ColorScheme.BarCaptionBackground = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.panMessage.ColorScheme.BarCaptionBackground2 = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.panMessage.ColorScheme.BarCaptionInactiveBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.panMessage.ColorScheme.BarCaptionInactiveBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.panMessage.ColorScheme.BarCaptionInactiveText = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.panMessage.ColorScheme.BarDockedBorder = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.panMessage.ColorScheme.BarFloatingBorder = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.panMessage.ColorScheme.BarPopupBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.panMessage.ColorScheme.BarStripeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.panMessage.ColorScheme.CustomizeBackground = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.panMessage.ColorScheme.CustomizeBackground2 = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.panMessage.ColorScheme.DockSiteBackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.panMessage.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.panMessage.ColorScheme.ExplorerBarBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.panMessage.ColorScheme.ExplorerBarBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.panMessage.ColorScheme.ItemCheckedBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.panMessage.ColorScheme.ItemDesignTimeBorder = System.Drawing.Color.Black
        Me.panMessage.ColorScheme.ItemExpandedBackground = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.panMessage.ColorScheme.ItemExpandedBackground2 = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.panMessage.ColorScheme.ItemExpandedBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.panMessage.ColorScheme.ItemSeparator = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.panMessage.ColorScheme.ItemSeparatorShade = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.panMessage.ColorScheme.MenuBarBackground = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.panMessage.ColorScheme.MenuBorder = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.panMessage.ColorScheme.MenuSide = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.panMessage.ColorScheme.MenuUnusedSide = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.panMessage.ColorScheme.PanelBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.panMessage.ColorScheme.PanelBackground2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.panMessage.ColorScheme.PanelBorder = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.panMessage.ColorScheme.PanelText = System.Drawing.Color.Black
        Me.panMessage.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.panMessage.Controls.Add(Me.ButtonX1)
        Me.panMessage.Location = New System.Drawing.Point(192, 32)
        Me.panMessage.Name = "panMessage"
        Me.panMessage.Size = New System.Drawing.Size(176, 100)
        Me.panMessage.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panMessage.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panMessage.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.panMessage.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.panMessage.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.panMessage.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.panMessage.Style.GradientAngle = 90
        Me.panMessage.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.panMessage.TabIndex = 5
        Me.panMessage.Text = "To: Billings"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.ButtonX1.Location = New System.Drawing.Point(48, 72)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(75, 24)
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.Text = "Cancel"
        '
        'cls_Alert_SendingEmail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.BackColor2 = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.TopLeftCorner
        Me.CaptionColor = System.Drawing.Color.DimGray
        Me.CaptionFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionText = "Caption Text"
        Me.ClientSize = New System.Drawing.Size(380, 144)
        Me.Controls.Add(Me.panMessage)
        Me.Controls.Add(Me.pictureBox1)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "cls_Alert_SendingEmail"
        Me.Style = DevComponents.DotNetBar.eBallonStyle.Alert
        Me.panMessage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
