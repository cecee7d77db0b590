Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_NameField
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
        Me.PanelEx_Name = New DevComponents.DotNetBar.PanelEx
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.txt_First = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_Last = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.txt_Middle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_Suffix = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx_Salutation = New DevComponents.DotNetBar.PanelEx
        Me.cbo_Salutation = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.ComboItem5 = New DevComponents.Editors.ComboItem
        Me.ComboItem6 = New DevComponents.Editors.ComboItem
        Me.ComboItem7 = New DevComponents.Editors.ComboItem
        Me.ComboItem8 = New DevComponents.Editors.ComboItem
        Me.ComboItem9 = New DevComponents.Editors.ComboItem
        Me.ComboItem10 = New DevComponents.Editors.ComboItem
        Me.ComboItem11 = New DevComponents.Editors.ComboItem
        Me.ComboItem12 = New DevComponents.Editors.ComboItem
        Me.ComboItem13 = New DevComponents.Editors.ComboItem
        Me.ComboItem14 = New DevComponents.Editors.ComboItem
        Me.ComboItem15 = New DevComponents.Editors.ComboItem
        Me.ComboItem16 = New DevComponents.Editors.ComboItem
        Me.PanelEx_Name.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.PanelEx_Salutation.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx_Name
        '
        Me.PanelEx_Name.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Name.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx_Name.Controls.Add(Me.SplitContainer1)
        Me.PanelEx_Name.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Name.Location = New System.Drawing.Point(41, 0)
        Me.PanelEx_Name.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelEx_Name.Name = "PanelEx_Name"
        Me.PanelEx_Name.Size = New System.Drawing.Size(397, 27)
        Me.PanelEx_Name.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Name.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Name.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Name.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Name.Style.BorderWidth = 0
        Me.PanelEx_Name.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Name.Style.GradientAngle = 90
        Me.PanelEx_Name.TabIndex = 2
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(1)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.txt_First)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.txt_Last)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Splitter2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Splitter1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txt_Middle)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txt_Suffix)
        Me.SplitContainer1.Size = New System.Drawing.Size(397, 27)
        Me.SplitContainer1.SplitterDistance = 105
        Me.SplitContainer1.SplitterWidth = 2
        Me.SplitContainer1.TabIndex = 0
        Me.SplitContainer1.TabStop = False
        '
        'txt_First
        '
        Me.txt_First.Border.Class = "TextBoxBorder"
        Me.txt_First.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_First.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_First.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_First.Location = New System.Drawing.Point(0, 0)
        Me.txt_First.Name = "txt_First"
        Me.txt_First.Size = New System.Drawing.Size(105, 24)
        Me.txt_First.TabIndex = 1
        Me.txt_First.WatermarkText = "First"
        '
        'txt_Last
        '
        Me.txt_Last.Border.Class = "TextBoxBorder"
        Me.txt_Last.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Last.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_Last.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Last.Location = New System.Drawing.Point(52, 0)
        Me.txt_Last.Name = "txt_Last"
        Me.txt_Last.Size = New System.Drawing.Size(212, 24)
        Me.txt_Last.TabIndex = 3
        Me.txt_Last.WatermarkText = "Surname"
        '
        'Splitter2
        '
        Me.Splitter2.Location = New System.Drawing.Point(50, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(2, 27)
        Me.Splitter2.TabIndex = 6
        Me.Splitter2.TabStop = False
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(264, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(2, 27)
        Me.Splitter1.TabIndex = 5
        Me.Splitter1.TabStop = False
        '
        'txt_Middle
        '
        Me.txt_Middle.Border.Class = "TextBoxBorder"
        Me.txt_Middle.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Middle.Dock = System.Windows.Forms.DockStyle.Left
        Me.txt_Middle.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Middle.Location = New System.Drawing.Point(0, 0)
        Me.txt_Middle.Name = "txt_Middle"
        Me.txt_Middle.Size = New System.Drawing.Size(50, 24)
        Me.txt_Middle.TabIndex = 2
        Me.txt_Middle.WatermarkText = "Middle"
        '
        'txt_Suffix
        '
        Me.txt_Suffix.Border.Class = "TextBoxBorder"
        Me.txt_Suffix.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Suffix.Dock = System.Windows.Forms.DockStyle.Right
        Me.txt_Suffix.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Suffix.Location = New System.Drawing.Point(266, 0)
        Me.txt_Suffix.Name = "txt_Suffix"
        Me.txt_Suffix.Size = New System.Drawing.Size(24, 24)
        Me.txt_Suffix.TabIndex = 4
        '
        'PanelEx_Salutation
        '
        Me.PanelEx_Salutation.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Salutation.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx_Salutation.Controls.Add(Me.cbo_Salutation)
        Me.PanelEx_Salutation.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx_Salutation.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx_Salutation.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelEx_Salutation.Name = "PanelEx_Salutation"
        Me.PanelEx_Salutation.Size = New System.Drawing.Size(41, 27)
        Me.PanelEx_Salutation.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Salutation.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Salutation.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Salutation.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Salutation.Style.BorderWidth = 0
        Me.PanelEx_Salutation.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Salutation.Style.GradientAngle = 90
        Me.PanelEx_Salutation.TabIndex = 0
        '
        'cbo_Salutation
        '
        Me.cbo_Salutation.DisplayMember = "Text"
        Me.cbo_Salutation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbo_Salutation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_Salutation.DropDownWidth = 128
        Me.cbo_Salutation.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo_Salutation.FormattingEnabled = True
        Me.cbo_Salutation.ItemHeight = 15
        Me.cbo_Salutation.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem4, Me.ComboItem5, Me.ComboItem6, Me.ComboItem7, Me.ComboItem8, Me.ComboItem9, Me.ComboItem10, Me.ComboItem11, Me.ComboItem12, Me.ComboItem13, Me.ComboItem14, Me.ComboItem15, Me.ComboItem16})
        Me.cbo_Salutation.Location = New System.Drawing.Point(0, 0)
        Me.cbo_Salutation.Margin = New System.Windows.Forms.Padding(0)
        Me.cbo_Salutation.Name = "cbo_Salutation"
        Me.cbo_Salutation.Size = New System.Drawing.Size(41, 21)
        Me.cbo_Salutation.TabIndex = 0
        Me.cbo_Salutation.TabStop = False
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Mr."
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Mrs."
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "Ms."
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "Madam"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Miss"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "Dr."
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "Rev."
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "Hon."
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "The Honourable"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "His Excellency"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "Her Excellency"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "Gen."
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "Adm."
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "Sir"
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "Lord"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "Dame"
        '
        'control_NameField
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelEx_Name)
        Me.Controls.Add(Me.PanelEx_Salutation)
        Me.Name = "control_NameField"
        Me.Size = New System.Drawing.Size(438, 27)
        Me.PanelEx_Name.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.PanelEx_Salutation.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents PanelEx_Name As DevComponents.DotNetBar.PanelEx
    Private WithEvents PanelEx_Salutation As DevComponents.DotNetBar.PanelEx
    Private WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Private WithEvents txt_First As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents txt_Last As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbo_Salutation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem15 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Private WithEvents txt_Middle As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents txt_Suffix As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter

End Class
End Namespace
