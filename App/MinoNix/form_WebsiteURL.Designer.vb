Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_WebsiteURL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_WebsiteURL))
        Me.Label_WebsiteLinks = New DevComponents.DotNetBar.LabelX()
        Me.LabelX_Fields = New DevComponents.DotNetBar.LabelX()
        Me.cbo_EmailWebsiteLink = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cbo_EmailWebsiteField = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TextBox_URL = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_Continue = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_WebsiteLinks
        '
        Me.Label_WebsiteLinks.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Label_WebsiteLinks.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_WebsiteLinks.Enabled = False
        Me.Label_WebsiteLinks.Location = New System.Drawing.Point(41, 153)
        Me.Label_WebsiteLinks.Name = "Label_WebsiteLinks"
        Me.Label_WebsiteLinks.Size = New System.Drawing.Size(225, 16)
        Me.Label_WebsiteLinks.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Label_WebsiteLinks.TabIndex = 27
        Me.Label_WebsiteLinks.Text = "This might help - The domain is in this link:"
        Me.Label_WebsiteLinks.WordWrap = True
        '
        'LabelX_Fields
        '
        Me.LabelX_Fields.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX_Fields.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX_Fields.Enabled = False
        Me.LabelX_Fields.Location = New System.Drawing.Point(41, 104)
        Me.LabelX_Fields.Name = "LabelX_Fields"
        Me.LabelX_Fields.Size = New System.Drawing.Size(250, 16)
        Me.LabelX_Fields.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX_Fields.TabIndex = 26
        Me.LabelX_Fields.Text = "This might help - The domain is in this field:"
        Me.LabelX_Fields.WordWrap = True
        '
        'cbo_EmailWebsiteLink
        '
        Me.cbo_EmailWebsiteLink.DisplayMember = "Text"
        Me.cbo_EmailWebsiteLink.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_EmailWebsiteLink.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_EmailWebsiteLink.Enabled = False
        Me.cbo_EmailWebsiteLink.FormattingEnabled = True
        Me.cbo_EmailWebsiteLink.Location = New System.Drawing.Point(41, 175)
        Me.cbo_EmailWebsiteLink.Name = "cbo_EmailWebsiteLink"
        Me.cbo_EmailWebsiteLink.Size = New System.Drawing.Size(175, 21)
        Me.cbo_EmailWebsiteLink.TabIndex = 24
        Me.cbo_EmailWebsiteLink.WatermarkText = "Choose a link..."
        '
        'cbo_EmailWebsiteField
        '
        Me.cbo_EmailWebsiteField.DisplayMember = "Text"
        Me.cbo_EmailWebsiteField.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_EmailWebsiteField.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_EmailWebsiteField.Enabled = False
        Me.cbo_EmailWebsiteField.FormattingEnabled = True
        Me.cbo_EmailWebsiteField.Location = New System.Drawing.Point(41, 126)
        Me.cbo_EmailWebsiteField.Name = "cbo_EmailWebsiteField"
        Me.cbo_EmailWebsiteField.Size = New System.Drawing.Size(175, 21)
        Me.cbo_EmailWebsiteField.TabIndex = 23
        Me.cbo_EmailWebsiteField.WatermarkText = "Choose a field..."
        '
        'TextBox_URL
        '
        '
        '
        '
        Me.TextBox_URL.Border.Class = "TextBoxBorder"
        Me.TextBox_URL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_URL.Location = New System.Drawing.Point(12, 41)
        Me.TextBox_URL.Name = "TextBox_URL"
        Me.TextBox_URL.Size = New System.Drawing.Size(305, 20)
        Me.TextBox_URL.TabIndex = 28
        Me.TextBox_URL.WatermarkText = "www.MyCompany.com"
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = "Bar1 (Bar1)"
        Me.Bar1.AccessibleName = "Bar1"
        Me.Bar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.Bar1.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCancel, Me.rbtn_Continue})
        Me.Bar1.Location = New System.Drawing.Point(0, 218)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(334, 26)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 44
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'btnCancel
        '
        Me.btnCancel.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCancel.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Color
        Me.btnCancel.HoverImage = CType(resources.GetObject("btnCancel.HoverImage"), System.Drawing.Image)
        Me.btnCancel.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Text = "Cancel"
        '
        'rbtn_Continue
        '
        Me.rbtn_Continue.Name = "rbtn_Continue"
        Me.rbtn_Continue.Text = "Continue"
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(12, 67)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(305, 31)
        Me.LabelX3.TabIndex = 45
        Me.LabelX3.Text = "Enter, copy, or paste the domain to be used in this search. Examples: <b>www.mycom" &
    "pany.com</b> or <b>gmail.com</b>"
        Me.LabelX3.WordWrap = True
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(12, 12)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(296, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX1.TabIndex = 46
        Me.LabelX1.Text = "What is the domain of this email address?"
        '
        'form_WebsiteURL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 244)
        Me.Controls.Add(Me.cbo_EmailWebsiteLink)
        Me.Controls.Add(Me.cbo_EmailWebsiteField)
        Me.Controls.Add(Me.LabelX_Fields)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.Label_WebsiteLinks)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.TextBox_URL)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "form_WebsiteURL"
        Me.ShowIcon = False
        Me.Text = "Search for an email address..."
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_WebsiteLinks As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX_Fields As DevComponents.DotNetBar.LabelX
    Friend WithEvents cbo_EmailWebsiteLink As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbo_EmailWebsiteField As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TextBox_URL As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Public WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents rbtn_Continue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
End Class
End Namespace
