<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_SaveDefinition
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_SaveDefinition))
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.txt_Keywords = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_Description = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.rbtn_Cancel = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Continue = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Reset = New DevComponents.DotNetBar.ButtonX
        Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.CheckBoxX2 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.lbl_Connection = New DevComponents.DotNetBar.LabelX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(18, 106)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Description"
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(18, 202)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "Keywords"
        '
        'txt_Keywords
        '
        '
        '
        '
        Me.txt_Keywords.Border.Class = "TextBoxBorder"
        Me.txt_Keywords.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Keywords.Location = New System.Drawing.Point(18, 227)
        Me.txt_Keywords.Multiline = True
        Me.txt_Keywords.Name = "txt_Keywords"
        Me.txt_Keywords.Size = New System.Drawing.Size(237, 65)
        Me.txt_Keywords.TabIndex = 2
        Me.txt_Keywords.WatermarkText = "Keywords"
        '
        'txt_Description
        '
        '
        '
        '
        Me.txt_Description.Border.Class = "TextBoxBorder"
        Me.txt_Description.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Description.Location = New System.Drawing.Point(18, 131)
        Me.txt_Description.Multiline = True
        Me.txt_Description.Name = "txt_Description"
        Me.txt_Description.Size = New System.Drawing.Size(237, 65)
        Me.txt_Description.TabIndex = 3
        Me.txt_Description.WatermarkText = "Description"
        '
        'rbtn_Cancel
        '
        Me.rbtn_Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Cancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Cancel.Location = New System.Drawing.Point(99, 298)
        Me.rbtn_Cancel.Name = "rbtn_Cancel"
        Me.rbtn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.rbtn_Cancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Cancel.TabIndex = 4
        Me.rbtn_Cancel.Text = "Cancel"
        '
        'rbtn_Continue
        '
        Me.rbtn_Continue.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Continue.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Continue.Location = New System.Drawing.Point(180, 298)
        Me.rbtn_Continue.Name = "rbtn_Continue"
        Me.rbtn_Continue.Size = New System.Drawing.Size(75, 23)
        Me.rbtn_Continue.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Continue.TabIndex = 5
        Me.rbtn_Continue.Text = "Continue"
        '
        'rbtn_Reset
        '
        Me.rbtn_Reset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Reset.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Reset.Location = New System.Drawing.Point(18, 298)
        Me.rbtn_Reset.Name = "rbtn_Reset"
        Me.rbtn_Reset.Size = New System.Drawing.Size(75, 23)
        Me.rbtn_Reset.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Reset.TabIndex = 6
        Me.rbtn_Reset.Text = "Reset"
        '
        'CheckBoxX1
        '
        '
        '
        '
        Me.CheckBoxX1.BackgroundStyle.Class = ""
        Me.CheckBoxX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckBoxX1.Location = New System.Drawing.Point(149, 12)
        Me.CheckBoxX1.Name = "CheckBoxX1"
        Me.CheckBoxX1.Size = New System.Drawing.Size(75, 23)
        Me.CheckBoxX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX1.TabIndex = 8
        Me.CheckBoxX1.Text = "Public"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(131, 50)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'CheckBoxX2
        '
        '
        '
        '
        Me.CheckBoxX2.BackgroundStyle.Class = ""
        Me.CheckBoxX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckBoxX2.Checked = True
        Me.CheckBoxX2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxX2.CheckValue = "Y"
        Me.CheckBoxX2.Location = New System.Drawing.Point(149, 39)
        Me.CheckBoxX2.Name = "CheckBoxX2"
        Me.CheckBoxX2.Size = New System.Drawing.Size(75, 23)
        Me.CheckBoxX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX2.TabIndex = 10
        Me.CheckBoxX2.Text = "Private"
        '
        'lbl_Connection
        '
        Me.lbl_Connection.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbl_Connection.BackgroundStyle.Class = ""
        Me.lbl_Connection.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Connection.Location = New System.Drawing.Point(12, 68)
        Me.lbl_Connection.Name = "lbl_Connection"
        Me.lbl_Connection.Size = New System.Drawing.Size(249, 36)
        Me.lbl_Connection.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lbl_Connection.TabIndex = 11
        Me.lbl_Connection.Text = "Public Only: You have not yet setup an @Cloud Database for Private uploads via Pr" & _
            "eferences."
        Me.lbl_Connection.WordWrap = True
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.PictureBox1)
        Me.PanelEx1.Controls.Add(Me.lbl_Connection)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.Controls.Add(Me.CheckBoxX2)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.txt_Keywords)
        Me.PanelEx1.Controls.Add(Me.CheckBoxX1)
        Me.PanelEx1.Controls.Add(Me.txt_Description)
        Me.PanelEx1.Controls.Add(Me.rbtn_Reset)
        Me.PanelEx1.Controls.Add(Me.rbtn_Cancel)
        Me.PanelEx1.Controls.Add(Me.rbtn_Continue)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(273, 329)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 12
        '
        'form_SaveDefinition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(273, 329)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_SaveDefinition"
        Me.ShowIcon = False
        Me.Text = "U p l o a d   @C l o u d..."
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Private WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Private WithEvents txt_Keywords As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents txt_Description As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents rbtn_Cancel As DevComponents.DotNetBar.ButtonX
    Private WithEvents rbtn_Continue As DevComponents.DotNetBar.ButtonX
    Private WithEvents rbtn_Reset As DevComponents.DotNetBar.ButtonX
    Private WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lbl_Connection As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
End Class
