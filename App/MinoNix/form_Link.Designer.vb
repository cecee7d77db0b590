Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Link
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
        Me.lbl_Description = New System.Windows.Forms.Label()
        Me.txt_Description = New System.Windows.Forms.TextBox()
        Me.lbl_Location = New System.Windows.Forms.Label()
        Me.txt_Location = New System.Windows.Forms.TextBox()
        Me.btn_Contact = New System.Windows.Forms.Button()
        Me.btn_Deal = New System.Windows.Forms.Button()
        Me.btn_File = New System.Windows.Forms.Button()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_Description
        '
        Me.lbl_Description.AutoSize = True
        Me.lbl_Description.Location = New System.Drawing.Point(12, 15)
        Me.lbl_Description.Name = "lbl_Description"
        Me.lbl_Description.Text = "Description"
        '
        'txt_Description
        '
        Me.txt_Description.Location = New System.Drawing.Point(90, 12)
        Me.txt_Description.Name = "txt_Description"
        Me.txt_Description.Size = New System.Drawing.Size(330, 20)
        Me.txt_Description.TabIndex = 0
        '
        'lbl_Location
        '
        Me.lbl_Location.AutoSize = True
        Me.lbl_Location.Location = New System.Drawing.Point(12, 45)
        Me.lbl_Location.Name = "lbl_Location"
        Me.lbl_Location.Text = "Web or file"
        '
        'txt_Location
        '
        Me.txt_Location.Location = New System.Drawing.Point(90, 42)
        Me.txt_Location.Name = "txt_Location"
        Me.txt_Location.Size = New System.Drawing.Size(330, 20)
        Me.txt_Location.TabIndex = 1
        '
        'btn_Contact
        '
        Me.btn_Contact.Location = New System.Drawing.Point(90, 72)
        Me.btn_Contact.Name = "btn_Contact"
        Me.btn_Contact.Size = New System.Drawing.Size(105, 26)
        Me.btn_Contact.TabIndex = 2
        Me.btn_Contact.Text = "Contact..."
        '
        'btn_Deal
        '
        Me.btn_Deal.Location = New System.Drawing.Point(202, 72)
        Me.btn_Deal.Name = "btn_Deal"
        Me.btn_Deal.Size = New System.Drawing.Size(105, 26)
        Me.btn_Deal.TabIndex = 3
        Me.btn_Deal.Text = "Deal..."
        '
        'btn_File
        '
        Me.btn_File.Location = New System.Drawing.Point(314, 72)
        Me.btn_File.Name = "btn_File"
        Me.btn_File.Size = New System.Drawing.Size(105, 26)
        Me.btn_File.TabIndex = 4
        Me.btn_File.Text = "File..."
        '
        'btn_OK
        '
        Me.btn_OK.Location = New System.Drawing.Point(254, 112)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(80, 26)
        Me.btn_OK.TabIndex = 5
        Me.btn_OK.Text = "OK"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Location = New System.Drawing.Point(340, 112)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(80, 26)
        Me.btn_Cancel.TabIndex = 6
        Me.btn_Cancel.Text = "Cancel"
        '
        'form_Link
        '
        Me.AcceptButton = Me.btn_OK
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(434, 150)
        Me.Controls.Add(Me.lbl_Description)
        Me.Controls.Add(Me.txt_Description)
        Me.Controls.Add(Me.lbl_Location)
        Me.Controls.Add(Me.txt_Location)
        Me.Controls.Add(Me.btn_Contact)
        Me.Controls.Add(Me.btn_Deal)
        Me.Controls.Add(Me.btn_File)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.btn_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "form_Link"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Link"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Description As System.Windows.Forms.Label
    Friend WithEvents txt_Description As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Location As System.Windows.Forms.Label
    Friend WithEvents txt_Location As System.Windows.Forms.TextBox
    Friend WithEvents btn_Contact As System.Windows.Forms.Button
    Friend WithEvents btn_Deal As System.Windows.Forms.Button
    Friend WithEvents btn_File As System.Windows.Forms.Button
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
End Class
End Namespace
