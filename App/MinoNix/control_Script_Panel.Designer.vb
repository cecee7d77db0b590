Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_Script_Panel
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel_Title = New System.Windows.Forms.Panel()
        Me.lbl_Title = New System.Windows.Forms.Label()
        Me.btn_Big = New System.Windows.Forms.Button()
        Me.btn_Reset = New System.Windows.Forms.Button()
        Me.txt_Script = New System.Windows.Forms.RichTextBox()
        Me.Panel_Title.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Title
        '
        Me.Panel_Title.Controls.Add(Me.lbl_Title)
        Me.Panel_Title.Controls.Add(Me.btn_Big)
        Me.Panel_Title.Controls.Add(Me.btn_Reset)
        Me.Panel_Title.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Title.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Title.Name = "Panel_Title"
        Me.Panel_Title.Size = New System.Drawing.Size(400, 24)
        Me.Panel_Title.TabIndex = 0
        '
        'lbl_Title
        '
        Me.lbl_Title.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Title.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Title.Location = New System.Drawing.Point(0, 0)
        Me.lbl_Title.Name = "lbl_Title"
        Me.lbl_Title.Size = New System.Drawing.Size(328, 24)
        Me.lbl_Title.TabIndex = 0
        Me.lbl_Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Big
        '
        Me.btn_Big.Dock = System.Windows.Forms.DockStyle.Right
        Me.btn_Big.Location = New System.Drawing.Point(328, 0)
        Me.btn_Big.Name = "btn_Big"
        Me.btn_Big.Size = New System.Drawing.Size(36, 24)
        Me.btn_Big.TabIndex = 1
        Me.btn_Big.Text = "[ ]"
        '
        'btn_Reset
        '
        Me.btn_Reset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btn_Reset.Location = New System.Drawing.Point(364, 0)
        Me.btn_Reset.Name = "btn_Reset"
        Me.btn_Reset.Size = New System.Drawing.Size(36, 24)
        Me.btn_Reset.TabIndex = 2
        Me.btn_Reset.Text = "≡"
        '
        'txt_Script
        '
        Me.txt_Script.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Script.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_Script.Location = New System.Drawing.Point(0, 24)
        Me.txt_Script.Name = "txt_Script"
        Me.txt_Script.ReadOnly = True
        Me.txt_Script.Size = New System.Drawing.Size(400, 176)
        Me.txt_Script.TabIndex = 1
        Me.txt_Script.Text = ""
        '
        'control_Script_Panel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txt_Script)
        Me.Controls.Add(Me.Panel_Title)
        Me.Name = "control_Script_Panel"
        Me.Size = New System.Drawing.Size(400, 200)
        Me.Panel_Title.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Title As System.Windows.Forms.Panel
    Friend WithEvents lbl_Title As System.Windows.Forms.Label
    Friend WithEvents btn_Big As System.Windows.Forms.Button
    Friend WithEvents btn_Reset As System.Windows.Forms.Button
    Friend WithEvents txt_Script As System.Windows.Forms.RichTextBox
End Class
End Namespace
