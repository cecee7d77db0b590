<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_SOA_License_Registration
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
        Me.lbl_Info = New System.Windows.Forms.Label()
        Me.txt_Key = New System.Windows.Forms.TextBox()
        Me.lbl_Message = New System.Windows.Forms.Label()
        Me.btn_Register = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_Info
        '
        Me.lbl_Info.Location = New System.Drawing.Point(12, 9)
        Me.lbl_Info.Name = "lbl_Info"
        Me.lbl_Info.Size = New System.Drawing.Size(360, 36)
        Me.lbl_Info.TabIndex = 0
        Me.lbl_Info.Text = "Sales Office Administrator is not registered on this computer. Please enter your license key:"
        '
        'txt_Key
        '
        Me.txt_Key.Location = New System.Drawing.Point(12, 50)
        Me.txt_Key.MaxLength = 40
        Me.txt_Key.Name = "txt_Key"
        Me.txt_Key.Size = New System.Drawing.Size(360, 20)
        Me.txt_Key.TabIndex = 1
        '
        'lbl_Message
        '
        Me.lbl_Message.ForeColor = System.Drawing.Color.DarkRed
        Me.lbl_Message.Location = New System.Drawing.Point(12, 78)
        Me.lbl_Message.Name = "lbl_Message"
        Me.lbl_Message.Size = New System.Drawing.Size(360, 36)
        Me.lbl_Message.TabIndex = 2
        '
        'btn_Register
        '
        Me.btn_Register.Location = New System.Drawing.Point(216, 120)
        Me.btn_Register.Name = "btn_Register"
        Me.btn_Register.Size = New System.Drawing.Size(75, 23)
        Me.btn_Register.TabIndex = 3
        Me.btn_Register.Text = "Register"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Location = New System.Drawing.Point(297, 120)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_Cancel.TabIndex = 4
        Me.btn_Cancel.Text = "Cancel"
        '
        'form_SOA_License_Registration
        '
        Me.AcceptButton = Me.btn_Register
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(384, 155)
        Me.Controls.Add(Me.lbl_Info)
        Me.Controls.Add(Me.txt_Key)
        Me.Controls.Add(Me.lbl_Message)
        Me.Controls.Add(Me.btn_Register)
        Me.Controls.Add(Me.btn_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_SOA_License_Registration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "R e g i s t e r  S a l e s  O f f i c e  A d m i n i s t r a t o r..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Info As System.Windows.Forms.Label
    Friend WithEvents txt_Key As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Message As System.Windows.Forms.Label
    Friend WithEvents btn_Register As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
End Class
