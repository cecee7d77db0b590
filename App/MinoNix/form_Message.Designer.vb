Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Message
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_Message))
        Me.cbo_Topic = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.txt_Email = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Message = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.rbtn_Contact = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Cancel = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Name = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.SuspendLayout()
        '
        'cbo_Topic
        '
        Me.cbo_Topic.DisplayMember = "Text"
        Me.cbo_Topic.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Topic.FormattingEnabled = True
        Me.Highlighter1.SetHighlightOnFocus(Me.cbo_Topic, True)
        Me.cbo_Topic.ItemHeight = 17
        Me.cbo_Topic.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem4, Me.ComboItem5, Me.ComboItem6})
        Me.cbo_Topic.Location = New System.Drawing.Point(136, 62)
        Me.cbo_Topic.Name = "cbo_Topic"
        Me.cbo_Topic.Size = New System.Drawing.Size(405, 23)
        Me.cbo_Topic.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbo_Topic.TabIndex = 0
        Me.cbo_Topic.WatermarkText = "Subject"
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Report A Problem"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Request A Feature"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "Feedback"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "Question"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Support"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "Other"
        '
        'txt_Email
        '
        '
        '
        '
        Me.txt_Email.Border.Class = "TextBoxBorder"
        Me.txt_Email.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_Email, True)
        Me.txt_Email.Location = New System.Drawing.Point(135, 120)
        Me.txt_Email.Name = "txt_Email"
        Me.txt_Email.Size = New System.Drawing.Size(406, 23)
        Me.txt_Email.TabIndex = 2
        Me.txt_Email.WatermarkText = "My email address is..."
        '
        'txt_Message
        '
        Me.txt_Message.AcceptsReturn = True
        '
        '
        '
        Me.txt_Message.Border.Class = "TextBoxBorder"
        Me.txt_Message.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Message.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_Message, True)
        Me.txt_Message.Location = New System.Drawing.Point(135, 149)
        Me.txt_Message.Multiline = True
        Me.txt_Message.Name = "txt_Message"
        Me.txt_Message.Size = New System.Drawing.Size(406, 200)
        Me.txt_Message.TabIndex = 3
        '
        'rbtn_Contact
        '
        Me.rbtn_Contact.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Contact.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Contact.Image = My.Resources.Resources.email_export__48_x_48_
        Me.rbtn_Contact.Location = New System.Drawing.Point(425, 355)
        Me.rbtn_Contact.Name = "rbtn_Contact"
        Me.rbtn_Contact.Size = New System.Drawing.Size(116, 66)
        Me.rbtn_Contact.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Contact.TabIndex = 4
        Me.rbtn_Contact.Text = "Send"
        '
        'rbtn_Cancel
        '
        Me.rbtn_Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Cancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Cancel.Location = New System.Drawing.Point(285, 355)
        Me.rbtn_Cancel.Name = "rbtn_Cancel"
        Me.rbtn_Cancel.Size = New System.Drawing.Size(115, 66)
        Me.rbtn_Cancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Cancel.TabIndex = 5
        Me.rbtn_Cancel.Text = "Cancel"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(38, 62)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(91, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX1.TabIndex = 5
        Me.LabelX1.Text = "Subject"
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.Class = ""
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Gray
        Me.LabelX2.Image = CType(resources.GetObject("LabelX2.Image"), System.Drawing.Image)
        Me.LabelX2.Location = New System.Drawing.Point(39, 1)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(502, 55)
        Me.LabelX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX2.TabIndex = 6
        Me.LabelX2.Text = "Contact Us"
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.Class = ""
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(37, 120)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(91, 23)
        Me.LabelX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX3.TabIndex = 7
        Me.LabelX3.Text = "Email"
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.Class = ""
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(38, 149)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(91, 24)
        Me.LabelX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX4.TabIndex = 8
        Me.LabelX4.Text = "Message"
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.Class = ""
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(37, 91)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(91, 23)
        Me.LabelX5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX5.TabIndex = 10
        Me.LabelX5.Text = "Name"
        '
        'txt_Name
        '
        '
        '
        '
        Me.txt_Name.Border.Class = "TextBoxBorder"
        Me.txt_Name.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Highlighter1.SetHighlightOnFocus(Me.txt_Name, True)
        Me.txt_Name.Location = New System.Drawing.Point(135, 91)
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.Size = New System.Drawing.Size(406, 23)
        Me.txt_Name.TabIndex = 1
        Me.txt_Name.WatermarkText = "My name is..."
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        Me.Highlighter1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'form_Message
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(556, 423)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.txt_Name)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.rbtn_Cancel)
        Me.Controls.Add(Me.rbtn_Contact)
        Me.Controls.Add(Me.txt_Message)
        Me.Controls.Add(Me.txt_Email)
        Me.Controls.Add(Me.cbo_Topic)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_Message"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbo_Topic As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents txt_Email As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_Message As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents rbtn_Contact As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Cancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_Name As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
End Class
End Namespace
