Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ballon_Dialing
    Inherits DevComponents.DotNetBar.Balloon

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents rbtn_Connected As DevComponents.DotNetBar.ButtonX

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ballon_Dialing))
        Me.rbtn_Connected = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX_Port = New DevComponents.DotNetBar.LabelX()
        Me.SuspendLayout()
        '
        'rbtn_Connected
        '
        Me.rbtn_Connected.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Connected.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Connected.Image = CType(resources.GetObject("rbtn_Connected.Image"), System.Drawing.Image)
        Me.rbtn_Connected.Location = New System.Drawing.Point(12, 54)
        Me.rbtn_Connected.Name = "rbtn_Connected"
        Me.rbtn_Connected.Size = New System.Drawing.Size(97, 42)
        Me.rbtn_Connected.TabIndex = 5
        Me.rbtn_Connected.Text = "Click when connected"
        '
        'LabelX_Port
        '
        Me.LabelX_Port.BackgroundStyle.Class = ""
        Me.LabelX_Port.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX_Port.Location = New System.Drawing.Point(115, 54)
        Me.LabelX_Port.Name = "LabelX_Port"
        Me.LabelX_Port.Size = New System.Drawing.Size(128, 42)
        Me.LabelX_Port.TabIndex = 7
        Me.LabelX_Port.WordWrap = True
        '
        'ballon_Dialing
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Right
        Me.CaptionColor = System.Drawing.SystemColors.ControlText
        Me.CaptionFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionImage = CType(resources.GetObject("$this.CaptionImage"), System.Drawing.Image)
        Me.CaptionText = "AutoDialing..."
        Me.ClientSize = New System.Drawing.Size(255, 108)
        Me.Controls.Add(Me.LabelX_Port)
        Me.Controls.Add(Me.rbtn_Connected)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "ballon_Dialing"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TipOffset = 9
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX_Port As DevComponents.DotNetBar.LabelX
End Class
End Namespace
