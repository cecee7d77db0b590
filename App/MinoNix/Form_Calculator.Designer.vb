Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Calculator
    Inherits System.Windows.Forms.Form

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
        Me.rbtn_ClearEntry = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Clear = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_backspace = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_equal = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_plus = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_divide = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_times = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_subtract = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_point = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_0 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_8 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_9 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_7 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_5 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_6 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_4 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_2 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_3 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_1 = New DevComponents.DotNetBar.ButtonX
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.rbtn_Save = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.lbl_Sign = New DevComponents.DotNetBar.LabelItem
        Me.lbl_Display = New DevComponents.DotNetBar.LabelItem
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbtn_ClearEntry
        '
        Me.rbtn_ClearEntry.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_ClearEntry.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_ClearEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_ClearEntry.Location = New System.Drawing.Point(70, 24)
        Me.rbtn_ClearEntry.Name = "rbtn_ClearEntry"
        Me.rbtn_ClearEntry.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_ClearEntry.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_ClearEntry.TabIndex = 47
        Me.rbtn_ClearEntry.Tag = "CE"
        Me.rbtn_ClearEntry.Text = "C&E"
        '
        'rbtn_Clear
        '
        Me.rbtn_Clear.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Clear.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_Clear.Location = New System.Drawing.Point(35, 24)
        Me.rbtn_Clear.Name = "rbtn_Clear"
        Me.rbtn_Clear.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_Clear.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Clear.TabIndex = 46
        Me.rbtn_Clear.Tag = "C"
        Me.rbtn_Clear.Text = "&C"
        '
        'rbtn_backspace
        '
        Me.rbtn_backspace.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_backspace.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_backspace.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_backspace.Location = New System.Drawing.Point(0, 24)
        Me.rbtn_backspace.Name = "rbtn_backspace"
        Me.rbtn_backspace.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_backspace.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_backspace.TabIndex = 45
        Me.rbtn_backspace.Tag = "Back"
        Me.rbtn_backspace.Text = "←"
        '
        'rbtn_equal
        '
        Me.rbtn_equal.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_equal.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_equal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_equal.Location = New System.Drawing.Point(105, 124)
        Me.rbtn_equal.Name = "rbtn_equal"
        Me.rbtn_equal.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_equal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_equal.TabIndex = 44
        Me.rbtn_equal.Tag = "="
        Me.rbtn_equal.Text = "="
        '
        'rbtn_plus
        '
        Me.rbtn_plus.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_plus.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_plus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_plus.Location = New System.Drawing.Point(105, 99)
        Me.rbtn_plus.Name = "rbtn_plus"
        Me.rbtn_plus.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_plus.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_plus.TabIndex = 41
        Me.rbtn_plus.Tag = "+"
        Me.rbtn_plus.Text = "+"
        '
        'rbtn_divide
        '
        Me.rbtn_divide.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_divide.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_divide.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_divide.Location = New System.Drawing.Point(105, 24)
        Me.rbtn_divide.Name = "rbtn_divide"
        Me.rbtn_divide.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_divide.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_divide.TabIndex = 40
        Me.rbtn_divide.Tag = "/"
        Me.rbtn_divide.Text = "/"
        '
        'rbtn_times
        '
        Me.rbtn_times.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_times.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_times.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_times.Location = New System.Drawing.Point(105, 49)
        Me.rbtn_times.Name = "rbtn_times"
        Me.rbtn_times.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_times.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_times.TabIndex = 39
        Me.rbtn_times.Tag = "*"
        Me.rbtn_times.Text = "X"
        '
        'rbtn_subtract
        '
        Me.rbtn_subtract.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_subtract.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_subtract.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_subtract.Location = New System.Drawing.Point(105, 74)
        Me.rbtn_subtract.Name = "rbtn_subtract"
        Me.rbtn_subtract.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_subtract.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_subtract.TabIndex = 38
        Me.rbtn_subtract.Tag = "-"
        Me.rbtn_subtract.Text = "-"
        '
        'rbtn_point
        '
        Me.rbtn_point.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_point.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_point.FocusCuesEnabled = False
        Me.rbtn_point.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_point.Location = New System.Drawing.Point(70, 124)
        Me.rbtn_point.Name = "rbtn_point"
        Me.rbtn_point.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_point.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_point.TabIndex = 37
        Me.rbtn_point.Tag = "."
        Me.rbtn_point.Text = "."
        '
        'rbtn_0
        '
        Me.rbtn_0.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_0.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_0.FocusCuesEnabled = False
        Me.rbtn_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_0.Location = New System.Drawing.Point(0, 124)
        Me.rbtn_0.Name = "rbtn_0"
        Me.rbtn_0.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_0.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_0.TabIndex = 36
        Me.rbtn_0.Tag = "0"
        Me.rbtn_0.Text = " 0"
        '
        'rbtn_8
        '
        Me.rbtn_8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_8.FocusCuesEnabled = False
        Me.rbtn_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_8.Location = New System.Drawing.Point(35, 49)
        Me.rbtn_8.Name = "rbtn_8"
        Me.rbtn_8.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_8.TabIndex = 35
        Me.rbtn_8.Tag = "8"
        Me.rbtn_8.Text = "8"
        '
        'rbtn_9
        '
        Me.rbtn_9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_9.FocusCuesEnabled = False
        Me.rbtn_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_9.Location = New System.Drawing.Point(70, 49)
        Me.rbtn_9.Name = "rbtn_9"
        Me.rbtn_9.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_9.TabIndex = 34
        Me.rbtn_9.Tag = "9"
        Me.rbtn_9.Text = "9"
        '
        'rbtn_7
        '
        Me.rbtn_7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_7.FocusCuesEnabled = False
        Me.rbtn_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_7.Location = New System.Drawing.Point(0, 49)
        Me.rbtn_7.Name = "rbtn_7"
        Me.rbtn_7.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_7.TabIndex = 33
        Me.rbtn_7.Tag = "7"
        Me.rbtn_7.Text = "7"
        '
        'rbtn_5
        '
        Me.rbtn_5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_5.FocusCuesEnabled = False
        Me.rbtn_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_5.Location = New System.Drawing.Point(35, 74)
        Me.rbtn_5.Name = "rbtn_5"
        Me.rbtn_5.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_5.TabIndex = 32
        Me.rbtn_5.Tag = "5"
        Me.rbtn_5.Text = "5"
        '
        'rbtn_6
        '
        Me.rbtn_6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_6.FocusCuesEnabled = False
        Me.rbtn_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_6.Location = New System.Drawing.Point(70, 74)
        Me.rbtn_6.Name = "rbtn_6"
        Me.rbtn_6.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_6.TabIndex = 31
        Me.rbtn_6.Tag = "6"
        Me.rbtn_6.Text = "6"
        '
        'rbtn_4
        '
        Me.rbtn_4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_4.FocusCuesEnabled = False
        Me.rbtn_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_4.Location = New System.Drawing.Point(0, 74)
        Me.rbtn_4.Name = "rbtn_4"
        Me.rbtn_4.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_4.TabIndex = 30
        Me.rbtn_4.Tag = "4"
        Me.rbtn_4.Text = "4"
        '
        'rbtn_2
        '
        Me.rbtn_2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_2.FocusCuesEnabled = False
        Me.rbtn_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_2.Location = New System.Drawing.Point(35, 99)
        Me.rbtn_2.Name = "rbtn_2"
        Me.rbtn_2.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor
        Me.rbtn_2.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_2.TabIndex = 29
        Me.rbtn_2.Tag = "2"
        Me.rbtn_2.Text = "2"
        '
        'rbtn_3
        '
        Me.rbtn_3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_3.FocusCuesEnabled = False
        Me.rbtn_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_3.Location = New System.Drawing.Point(70, 99)
        Me.rbtn_3.Name = "rbtn_3"
        Me.rbtn_3.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_3.TabIndex = 28
        Me.rbtn_3.Tag = "3"
        Me.rbtn_3.Text = "3"
        '
        'rbtn_1
        '
        Me.rbtn_1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_1.FocusCuesEnabled = False
        Me.rbtn_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_1.Location = New System.Drawing.Point(0, 99)
        Me.rbtn_1.Name = "rbtn_1"
        Me.rbtn_1.Size = New System.Drawing.Size(35, 22)
        Me.rbtn_1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_1.TabIndex = 27
        Me.rbtn_1.Tag = "1"
        Me.rbtn_1.Text = "1"
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Save, Me.ButtonItem2})
        Me.Bar1.Location = New System.Drawing.Point(0, 153)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(146, 25)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 52
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'rbtn_Save
        '
        Me.rbtn_Save.Name = "rbtn_Save"
        Me.rbtn_Save.Stretch = True
        Me.rbtn_Save.Text = "Save"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Image = My.Resources.Resources.cancel__12_x_12_
        Me.ButtonItem2.Name = "ButtonItem2"
        '
        'Bar2
        '
        Me.Bar2.AntiAlias = True
        Me.Bar2.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.lbl_Sign, Me.lbl_Display})
        Me.Bar2.Location = New System.Drawing.Point(0, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(146, 18)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar2.TabIndex = 53
        Me.Bar2.TabStop = False
        Me.Bar2.Text = "Bar2"
        '
        'lbl_Sign
        '
        Me.lbl_Sign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Sign.Name = "lbl_Sign"
        Me.lbl_Sign.Width = 20
        '
        'lbl_Display
        '
        Me.lbl_Display.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Display.Name = "lbl_Display"
        Me.lbl_Display.PaddingRight = 5
        Me.lbl_Display.Stretch = True
        Me.lbl_Display.Text = "0"
        Me.lbl_Display.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'form_Calculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(146, 178)
        Me.Controls.Add(Me.Bar2)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.rbtn_ClearEntry)
        Me.Controls.Add(Me.rbtn_Clear)
        Me.Controls.Add(Me.rbtn_backspace)
        Me.Controls.Add(Me.rbtn_equal)
        Me.Controls.Add(Me.rbtn_plus)
        Me.Controls.Add(Me.rbtn_divide)
        Me.Controls.Add(Me.rbtn_times)
        Me.Controls.Add(Me.rbtn_subtract)
        Me.Controls.Add(Me.rbtn_point)
        Me.Controls.Add(Me.rbtn_0)
        Me.Controls.Add(Me.rbtn_8)
        Me.Controls.Add(Me.rbtn_9)
        Me.Controls.Add(Me.rbtn_7)
        Me.Controls.Add(Me.rbtn_5)
        Me.Controls.Add(Me.rbtn_6)
        Me.Controls.Add(Me.rbtn_4)
        Me.Controls.Add(Me.rbtn_2)
        Me.Controls.Add(Me.rbtn_3)
        Me.Controls.Add(Me.rbtn_1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "form_Calculator"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rbtn_ClearEntry As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Clear As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_backspace As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_equal As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_plus As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_divide As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_times As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_subtract As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_point As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_0 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_9 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents rbtn_Save As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents lbl_Sign As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lbl_Display As DevComponents.DotNetBar.LabelItem
End Class
End Namespace
