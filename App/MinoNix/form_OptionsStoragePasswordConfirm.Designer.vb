Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_OptionsStoragePasswordConfirm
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_OptionsStoragePasswordConfirm))
        Me.txt_Password_New = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.WarningBox1 = New DevComponents.DotNetBar.Controls.WarningBox()
        Me.SuspendLayout()
        '
        'txt_Password_New
        '
        Me.txt_Password_New.Border.Class = "TextBoxBorder"
        Me.txt_Password_New.Location = New System.Drawing.Point(7, 12)
        Me.txt_Password_New.MaxLength = 17
        Me.txt_Password_New.Name = "txt_Password_New"
        Me.txt_Password_New.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Password_New.Size = New System.Drawing.Size(227, 20)
        Me.txt_Password_New.TabIndex = 28
        Me.txt_Password_New.WatermarkText = "Confirm Password"
        '
        'WarningBox1
        '
        Me.WarningBox1.AutoCloseTimeout = 15
        Me.WarningBox1.AutoScroll = True
        Me.WarningBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.WarningBox1.CloseButtonVisible = False
        Me.WarningBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WarningBox1.Image = CType(resources.GetObject("WarningBox1.Image"), System.Drawing.Image)
        Me.WarningBox1.Location = New System.Drawing.Point(0, 39)
        Me.WarningBox1.Name = "WarningBox1"
        Me.WarningBox1.OptionsButtonVisible = False
        Me.WarningBox1.OptionsText = ""
        Me.WarningBox1.Size = New System.Drawing.Size(238, 26)
        Me.WarningBox1.TabIndex = 31
        Me.WarningBox1.Text = "This password does not match."
        Me.WarningBox1.Visible = False
        '
        'form_OptionsStoragePasswordConfirm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(238, 65)
        Me.Controls.Add(Me.WarningBox1)
        Me.Controls.Add(Me.txt_Password_New)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_OptionsStoragePasswordConfirm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "C o n f i r m  P a s s w o r d"
        Me.TitleText = "C o n f i r m  P a s s w o r d"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txt_Password_New As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents WarningBox1 As DevComponents.DotNetBar.Controls.WarningBox
End Class
End Namespace
