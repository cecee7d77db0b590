Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_Calculator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_Calculator))
        Me.rbtn_1 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_3 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_2 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_5 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_6 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_4 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_8 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_9 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_7 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_point = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_0 = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_plus = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_divide = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_times = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_add = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_equal = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Percent = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_one_over = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_close = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_switchsign = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_CE = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_Clear = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_backspace = New DevComponents.DotNetBar.ButtonX
        Me.lbl_Display = New DevComponents.DotNetBar.LabelX
        Me.lbl_sign = New DevComponents.DotNetBar.LabelX
        Me.SuspendLayout()
        '
        'rbtn_1
        '
        Me.rbtn_1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_1.Location = New System.Drawing.Point(3, 148)
        Me.rbtn_1.Name = "rbtn_1"
        Me.rbtn_1.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_1.TabIndex = 0
        Me.rbtn_1.Tag = "1"
        Me.rbtn_1.Text = "1"
        '
        'rbtn_3
        '
        Me.rbtn_3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_3.Location = New System.Drawing.Point(85, 148)
        Me.rbtn_3.Name = "rbtn_3"
        Me.rbtn_3.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_3.TabIndex = 2
        Me.rbtn_3.Tag = "3"
        Me.rbtn_3.Text = "3"
        '
        'rbtn_2
        '
        Me.rbtn_2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_2.Location = New System.Drawing.Point(44, 148)
        Me.rbtn_2.Name = "rbtn_2"
        Me.rbtn_2.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_2.TabIndex = 3
        Me.rbtn_2.Tag = "2"
        Me.rbtn_2.Text = "2"
        '
        'rbtn_5
        '
        Me.rbtn_5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_5.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_5.Location = New System.Drawing.Point(44, 112)
        Me.rbtn_5.Name = "rbtn_5"
        Me.rbtn_5.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_5.TabIndex = 6
        Me.rbtn_5.Tag = "5"
        Me.rbtn_5.Text = "5"
        '
        'rbtn_6
        '
        Me.rbtn_6.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_6.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_6.Location = New System.Drawing.Point(85, 112)
        Me.rbtn_6.Name = "rbtn_6"
        Me.rbtn_6.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_6.TabIndex = 5
        Me.rbtn_6.Tag = "6"
        Me.rbtn_6.Text = "6"
        '
        'rbtn_4
        '
        Me.rbtn_4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_4.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_4.Location = New System.Drawing.Point(3, 112)
        Me.rbtn_4.Name = "rbtn_4"
        Me.rbtn_4.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_4.TabIndex = 4
        Me.rbtn_4.Tag = "4"
        Me.rbtn_4.Text = "4"
        '
        'rbtn_8
        '
        Me.rbtn_8.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_8.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_8.Location = New System.Drawing.Point(44, 76)
        Me.rbtn_8.Name = "rbtn_8"
        Me.rbtn_8.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_8.TabIndex = 9
        Me.rbtn_8.Tag = "8"
        Me.rbtn_8.Text = "8"
        '
        'rbtn_9
        '
        Me.rbtn_9.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_9.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_9.Location = New System.Drawing.Point(85, 76)
        Me.rbtn_9.Name = "rbtn_9"
        Me.rbtn_9.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_9.TabIndex = 8
        Me.rbtn_9.Tag = "9"
        Me.rbtn_9.Text = "9"
        '
        'rbtn_7
        '
        Me.rbtn_7.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_7.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_7.Location = New System.Drawing.Point(3, 76)
        Me.rbtn_7.Name = "rbtn_7"
        Me.rbtn_7.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_7.TabIndex = 7
        Me.rbtn_7.Tag = "7"
        Me.rbtn_7.Text = "7"
        '
        'rbtn_point
        '
        Me.rbtn_point.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_point.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_point.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_point.Location = New System.Drawing.Point(85, 184)
        Me.rbtn_point.Name = "rbtn_point"
        Me.rbtn_point.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_point.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_point.TabIndex = 11
        Me.rbtn_point.Tag = "."
        Me.rbtn_point.Text = "."
        '
        'rbtn_0
        '
        Me.rbtn_0.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_0.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_0.Location = New System.Drawing.Point(3, 184)
        Me.rbtn_0.Name = "rbtn_0"
        Me.rbtn_0.Size = New System.Drawing.Size(76, 30)
        Me.rbtn_0.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_0.TabIndex = 10
        Me.rbtn_0.Tag = "0"
        Me.rbtn_0.Text = "0"
        '
        'rbtn_plus
        '
        Me.rbtn_plus.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_plus.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_plus.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_plus.Location = New System.Drawing.Point(126, 184)
        Me.rbtn_plus.Name = "rbtn_plus"
        Me.rbtn_plus.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_plus.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_plus.TabIndex = 15
        Me.rbtn_plus.Tag = "+"
        Me.rbtn_plus.Text = "+"
        '
        'rbtn_divide
        '
        Me.rbtn_divide.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_divide.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_divide.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_divide.Location = New System.Drawing.Point(126, 76)
        Me.rbtn_divide.Name = "rbtn_divide"
        Me.rbtn_divide.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_divide.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_divide.TabIndex = 14
        Me.rbtn_divide.Tag = "/"
        Me.rbtn_divide.Text = "/"
        '
        'rbtn_times
        '
        Me.rbtn_times.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_times.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_times.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_times.Location = New System.Drawing.Point(126, 112)
        Me.rbtn_times.Name = "rbtn_times"
        Me.rbtn_times.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_times.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_times.TabIndex = 13
        Me.rbtn_times.Tag = "*"
        Me.rbtn_times.Text = "*"
        '
        'rbtn_add
        '
        Me.rbtn_add.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_add.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_add.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_add.Location = New System.Drawing.Point(126, 148)
        Me.rbtn_add.Name = "rbtn_add"
        Me.rbtn_add.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_add.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_add.TabIndex = 12
        Me.rbtn_add.Tag = "-"
        Me.rbtn_add.Text = "-"
        '
        'rbtn_equal
        '
        Me.rbtn_equal.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_equal.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_equal.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_equal.Location = New System.Drawing.Point(167, 148)
        Me.rbtn_equal.Name = "rbtn_equal"
        Me.rbtn_equal.Size = New System.Drawing.Size(35, 66)
        Me.rbtn_equal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_equal.TabIndex = 19
        Me.rbtn_equal.Tag = "="
        Me.rbtn_equal.Text = "="
        '
        'rbtn_Percent
        '
        Me.rbtn_Percent.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Percent.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_Percent.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_Percent.Location = New System.Drawing.Point(167, 76)
        Me.rbtn_Percent.Name = "rbtn_Percent"
        Me.rbtn_Percent.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_Percent.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Percent.TabIndex = 18
        Me.rbtn_Percent.Tag = "%"
        Me.rbtn_Percent.Text = "%"
        '
        'rbtn_one_over
        '
        Me.rbtn_one_over.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_one_over.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_one_over.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_one_over.Location = New System.Drawing.Point(167, 112)
        Me.rbtn_one_over.Name = "rbtn_one_over"
        Me.rbtn_one_over.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_one_over.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_one_over.TabIndex = 17
        Me.rbtn_one_over.Tag = "OneOver"
        Me.rbtn_one_over.Text = "1/x"
        '
        'rbtn_close
        '
        Me.rbtn_close.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_close.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_close.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_close.Image = CType(resources.GetObject("rbtn_close.Image"), System.Drawing.Image)
        Me.rbtn_close.Location = New System.Drawing.Point(167, 40)
        Me.rbtn_close.Name = "rbtn_close"
        Me.rbtn_close.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_close.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_close.TabIndex = 24
        Me.rbtn_close.Tag = "Close"
        '
        'rbtn_switchsign
        '
        Me.rbtn_switchsign.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_switchsign.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_switchsign.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_switchsign.Location = New System.Drawing.Point(126, 40)
        Me.rbtn_switchsign.Name = "rbtn_switchsign"
        Me.rbtn_switchsign.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_switchsign.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_switchsign.TabIndex = 23
        Me.rbtn_switchsign.Text = "±"
        '
        'rbtn_CE
        '
        Me.rbtn_CE.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_CE.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_CE.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_CE.Location = New System.Drawing.Point(44, 40)
        Me.rbtn_CE.Name = "rbtn_CE"
        Me.rbtn_CE.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_CE.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_CE.TabIndex = 22
        Me.rbtn_CE.Tag = "CE"
        Me.rbtn_CE.Text = "CE"
        '
        'rbtn_Clear
        '
        Me.rbtn_Clear.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Clear.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_Clear.Location = New System.Drawing.Point(85, 40)
        Me.rbtn_Clear.Name = "rbtn_Clear"
        Me.rbtn_Clear.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_Clear.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Clear.TabIndex = 21
        Me.rbtn_Clear.Tag = "C"
        Me.rbtn_Clear.Text = "C"
        '
        'rbtn_backspace
        '
        Me.rbtn_backspace.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_backspace.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_backspace.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_backspace.Location = New System.Drawing.Point(3, 40)
        Me.rbtn_backspace.Name = "rbtn_backspace"
        Me.rbtn_backspace.Size = New System.Drawing.Size(35, 30)
        Me.rbtn_backspace.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_backspace.TabIndex = 20
        Me.rbtn_backspace.Tag = "Back"
        Me.rbtn_backspace.Text = "←"
        '
        'lbl_Display
        '
        Me.lbl_Display.BackgroundStyle.Class = ""
        Me.lbl_Display.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_Display.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Display.Location = New System.Drawing.Point(44, 3)
        Me.lbl_Display.Name = "lbl_Display"
        Me.lbl_Display.Size = New System.Drawing.Size(154, 31)
        Me.lbl_Display.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lbl_Display.TabIndex = 25
        Me.lbl_Display.Text = "0"
        Me.lbl_Display.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lbl_Display.WordWrap = True
        '
        'lbl_sign
        '
        Me.lbl_sign.BackgroundStyle.Class = ""
        Me.lbl_sign.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_sign.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sign.Location = New System.Drawing.Point(3, 3)
        Me.lbl_sign.Name = "lbl_sign"
        Me.lbl_sign.Size = New System.Drawing.Size(33, 31)
        Me.lbl_sign.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lbl_sign.TabIndex = 26
        Me.lbl_sign.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lbl_sign.WordWrap = True
        '
        'control_Calculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.lbl_sign)
        Me.Controls.Add(Me.lbl_Display)
        Me.Controls.Add(Me.rbtn_close)
        Me.Controls.Add(Me.rbtn_switchsign)
        Me.Controls.Add(Me.rbtn_CE)
        Me.Controls.Add(Me.rbtn_Clear)
        Me.Controls.Add(Me.rbtn_backspace)
        Me.Controls.Add(Me.rbtn_equal)
        Me.Controls.Add(Me.rbtn_Percent)
        Me.Controls.Add(Me.rbtn_one_over)
        Me.Controls.Add(Me.rbtn_plus)
        Me.Controls.Add(Me.rbtn_divide)
        Me.Controls.Add(Me.rbtn_times)
        Me.Controls.Add(Me.rbtn_add)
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
        Me.Name = "control_Calculator"
        Me.Size = New System.Drawing.Size(207, 218)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rbtn_1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_9 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_point As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_0 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_plus As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_divide As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_times As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_add As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_equal As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Percent As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_one_over As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_close As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_switchsign As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_CE As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Clear As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_backspace As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lbl_Display As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_sign As DevComponents.DotNetBar.LabelX

End Class
End Namespace
