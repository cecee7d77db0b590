Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_JournalPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.LabelItem_Count = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbtn_InsertNote = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_InsertEmail = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_InsertCall = New DevComponents.DotNetBar.ButtonItem()
        Me.rbtn_InsertDocument = New DevComponents.DotNetBar.ButtonItem()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox
        '
        Me.TextBox.AcceptsReturn = True
        Me.TextBox.AcceptsTab = True
        Me.TextBox.AllowDrop = True
        '
        '
        '
        Me.TextBox.Border.Class = "TextBoxBorder"
        Me.TextBox.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox.Location = New System.Drawing.Point(0, 26)
        Me.TextBox.Multiline = True
        Me.TextBox.Name = "TextBox"
        Me.TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox.Size = New System.Drawing.Size(552, 350)
        Me.TextBox.TabIndex = 0
        '
        'Bar1
        '
        Me.Bar1.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem_Count, Me.ItemContainer1})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(552, 26)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.Bar1.TabIndex = 1
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'LabelItem_Count
        '
        Me.LabelItem_Count.Name = "LabelItem_Count"
        Me.LabelItem_Count.PaddingLeft = 10
        Me.LabelItem_Count.Stretch = True
        Me.LabelItem_Count.Text = "None"
        '
        'ItemContainer1
        '
        '
        '
        '
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.BeginGroup = True
        Me.ItemContainer1.ItemSpacing = 0
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_InsertNote, Me.rbtn_InsertEmail, Me.rbtn_InsertCall, Me.rbtn_InsertDocument})
        '
        '
        '
        Me.ItemContainer1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbtn_InsertNote
        '
        Me.rbtn_InsertNote.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_InsertNote.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.rbtn_InsertNote.Name = "rbtn_InsertNote"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_InsertNote, New DevComponents.DotNetBar.SuperTooltipInfo("Time Stamped Entry - Note", "The timestamp is inserted at the top of the journal.", "Create a date-and-time stamp for a new journal note. ", Global.My.Resources.Resources.appointment_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_InsertNote.Tag = "Note"
        Me.rbtn_InsertNote.Text = "Note"
        '
        'rbtn_InsertEmail
        '
        Me.rbtn_InsertEmail.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_InsertEmail.Name = "rbtn_InsertEmail"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_InsertEmail, New DevComponents.DotNetBar.SuperTooltipInfo("Time Stamped Entry - Email", "The timestamp is inserted at the top of the journal.", "Create a date-and-time stamp for an email you have sent.", Global.My.Resources.Resources.appointment_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.rbtn_InsertEmail.Tag = "Email"
        Me.rbtn_InsertEmail.Text = "Email"
        '
        'rbtn_InsertCall
        '
        Me.rbtn_InsertCall.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_InsertCall.Name = "rbtn_InsertCall"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_InsertCall, New DevComponents.DotNetBar.SuperTooltipInfo("Time Stamped Entry - Call", "The timestamp is inserted at the top of the journal.", "Create a date-and-time stamp for a call you have made.", Global.My.Resources.Resources.appointment_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_InsertCall.Tag = "Call"
        Me.rbtn_InsertCall.Text = "Call"
        '
        'rbtn_InsertDocument
        '
        Me.rbtn_InsertDocument.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_InsertDocument.Name = "rbtn_InsertDocument"
        Me.SuperTooltip1.SetSuperTooltip(Me.rbtn_InsertDocument, New DevComponents.DotNetBar.SuperTooltipInfo("Time Stamped Entry - Document", "The timestamp is inserted at the top of the journal.", "Create a date-and-time stamp for a document you have sent.", Global.My.Resources.Resources.appointment_32, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, False, New System.Drawing.Size(0, 0)))
        Me.rbtn_InsertDocument.Tag = "Document"
        Me.rbtn_InsertDocument.Text = "Document"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        '
        'control_JournalPanel
        '
        Me.Controls.Add(Me.TextBox)
        Me.Controls.Add(Me.Bar1)
        Me.Name = "control_JournalPanel"
        Me.Size = New System.Drawing.Size(552, 376)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents rbtn_InsertNote As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents rbtn_InsertCall As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_InsertEmail As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_InsertDocument As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents LabelItem_Count As DevComponents.DotNetBar.LabelItem
End Class
End Namespace
