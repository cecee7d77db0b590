Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_DeleteConfirm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_DeleteConfirm))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.rbtn_Cancel = New DevComponents.DotNetBar.ButtonX
        Me.rbtn_OK = New DevComponents.DotNetBar.ButtonX
        Me.lbl_DeleteItemsMessage = New DevComponents.DotNetBar.LabelX
        Me.WarningBox1 = New DevComponents.DotNetBar.Controls.WarningBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(61, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(125, 55)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'rbtn_Cancel
        '
        Me.rbtn_Cancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Cancel.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.rbtn_Cancel.Location = New System.Drawing.Point(142, 102)
        Me.rbtn_Cancel.Name = "rbtn_Cancel"
        Me.rbtn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.rbtn_Cancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Cancel.TabIndex = 1
        Me.rbtn_Cancel.Text = "&Cancel"
        '
        'rbtn_OK
        '
        Me.rbtn_OK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_OK.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.rbtn_OK.Location = New System.Drawing.Point(30, 102)
        Me.rbtn_OK.Name = "rbtn_OK"
        Me.rbtn_OK.Size = New System.Drawing.Size(75, 23)
        Me.rbtn_OK.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_OK.TabIndex = 2
        Me.rbtn_OK.Text = "&OK"
        '
        'lbl_DeleteItemsMessage
        '
        '
        '
        '
        Me.lbl_DeleteItemsMessage.BackgroundStyle.Class = ""
        Me.lbl_DeleteItemsMessage.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbl_DeleteItemsMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_DeleteItemsMessage.Location = New System.Drawing.Point(21, 73)
        Me.lbl_DeleteItemsMessage.Name = "lbl_DeleteItemsMessage"
        Me.lbl_DeleteItemsMessage.Size = New System.Drawing.Size(205, 23)
        Me.lbl_DeleteItemsMessage.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.lbl_DeleteItemsMessage.TabIndex = 5
        Me.lbl_DeleteItemsMessage.Text = "Delete 1 item?"
        Me.lbl_DeleteItemsMessage.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'WarningBox1
        '
        Me.WarningBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.WarningBox1.CloseButtonVisible = False
        Me.WarningBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WarningBox1.Image = CType(resources.GetObject("WarningBox1.Image"), System.Drawing.Image)
        Me.WarningBox1.Location = New System.Drawing.Point(0, 135)
        Me.WarningBox1.Name = "WarningBox1"
        Me.WarningBox1.OptionsButtonVisible = False
        Me.WarningBox1.Size = New System.Drawing.Size(246, 33)
        Me.WarningBox1.TabIndex = 6
        Me.WarningBox1.Text = "You are <b>not </b> the owner of all of these items."
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Storage Delete File.png")
        Me.ImageList1.Images.SetKeyName(1, "Storage Delete File Cloud.png")
        '
        'form_DeleteConfirm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(246, 168)
        Me.Controls.Add(Me.WarningBox1)
        Me.Controls.Add(Me.lbl_DeleteItemsMessage)
        Me.Controls.Add(Me.rbtn_OK)
        Me.Controls.Add(Me.rbtn_Cancel)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_DeleteConfirm"
        Me.ShowInTaskbar = False
        Me.TitleText = "Confirm Delete..."
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lbl_DeleteItemsMessage As DevComponents.DotNetBar.LabelX
    Private WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents rbtn_Cancel As DevComponents.DotNetBar.ButtonX
    Private WithEvents rbtn_OK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents WarningBox1 As DevComponents.DotNetBar.Controls.WarningBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
End Namespace
