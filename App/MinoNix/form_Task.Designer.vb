Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Task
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
        Me.lbl_TaskType = New System.Windows.Forms.Label()
        Me.cbo_TaskType = New System.Windows.Forms.ComboBox()
        Me.lbl_Priority = New System.Windows.Forms.Label()
        Me.cbo_Priority = New System.Windows.Forms.ComboBox()
        Me.lbl_Subject = New System.Windows.Forms.Label()
        Me.txt_Subject = New System.Windows.Forms.TextBox()
        Me.lbl_Start = New System.Windows.Forms.Label()
        Me.dtp_StartBy = New System.Windows.Forms.DateTimePicker()
        Me.lbl_Due = New System.Windows.Forms.Label()
        Me.dtp_DueDate = New System.Windows.Forms.DateTimePicker()
        Me.lbl_Body = New System.Windows.Forms.Label()
        Me.txt_Body = New System.Windows.Forms.TextBox()
        Me.lbl_Links = New System.Windows.Forms.Label()
        Me.lst_Links = New System.Windows.Forms.ListBox()
        Me.lbl_Message = New System.Windows.Forms.Label()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_TaskType
        '
        Me.lbl_TaskType.AutoSize = False
        Me.lbl_TaskType.Location = New System.Drawing.Point(12, 15)
        Me.lbl_TaskType.Size = New System.Drawing.Size(80, 20)
        Me.lbl_TaskType.Text = "Task:"
        Me.lbl_TaskType.Name = "lbl_TaskType"
        '
        'cbo_TaskType
        '
        Me.cbo_TaskType.Location = New System.Drawing.Point(100, 12)
        Me.cbo_TaskType.Size = New System.Drawing.Size(160, 21)
        Me.cbo_TaskType.Name = "cbo_TaskType"
        '
        'lbl_Priority
        '
        Me.lbl_Priority.AutoSize = False
        Me.lbl_Priority.Location = New System.Drawing.Point(280, 15)
        Me.lbl_Priority.Size = New System.Drawing.Size(60, 20)
        Me.lbl_Priority.Text = "Priority:"
        Me.lbl_Priority.Name = "lbl_Priority"
        '
        'cbo_Priority
        '
        Me.cbo_Priority.Location = New System.Drawing.Point(345, 12)
        Me.cbo_Priority.Size = New System.Drawing.Size(135, 21)
        Me.cbo_Priority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_Priority.Name = "cbo_Priority"
        '
        'lbl_Subject
        '
        Me.lbl_Subject.AutoSize = False
        Me.lbl_Subject.Location = New System.Drawing.Point(12, 43)
        Me.lbl_Subject.Size = New System.Drawing.Size(80, 20)
        Me.lbl_Subject.Text = "Subject:"
        Me.lbl_Subject.Name = "lbl_Subject"
        '
        'txt_Subject
        '
        Me.txt_Subject.Location = New System.Drawing.Point(100, 40)
        Me.txt_Subject.Size = New System.Drawing.Size(380, 20)
        Me.txt_Subject.Name = "txt_Subject"
        '
        'lbl_Start
        '
        Me.lbl_Start.AutoSize = False
        Me.lbl_Start.Location = New System.Drawing.Point(12, 71)
        Me.lbl_Start.Size = New System.Drawing.Size(80, 20)
        Me.lbl_Start.Text = "Start by:"
        Me.lbl_Start.Name = "lbl_Start"
        '
        'dtp_StartBy
        '
        Me.dtp_StartBy.Location = New System.Drawing.Point(100, 68)
        Me.dtp_StartBy.Size = New System.Drawing.Size(120, 20)
        Me.dtp_StartBy.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_StartBy.Name = "dtp_StartBy"
        '
        'lbl_Due
        '
        Me.lbl_Due.AutoSize = False
        Me.lbl_Due.Location = New System.Drawing.Point(240, 71)
        Me.lbl_Due.Size = New System.Drawing.Size(40, 20)
        Me.lbl_Due.Text = "Due:"
        Me.lbl_Due.Name = "lbl_Due"
        '
        'dtp_DueDate
        '
        Me.dtp_DueDate.Location = New System.Drawing.Point(285, 68)
        Me.dtp_DueDate.Size = New System.Drawing.Size(120, 20)
        Me.dtp_DueDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_DueDate.Name = "dtp_DueDate"
        '
        'lbl_Body
        '
        Me.lbl_Body.AutoSize = False
        Me.lbl_Body.Location = New System.Drawing.Point(12, 99)
        Me.lbl_Body.Size = New System.Drawing.Size(80, 20)
        Me.lbl_Body.Text = "Notes:"
        Me.lbl_Body.Name = "lbl_Body"
        '
        'txt_Body
        '
        Me.txt_Body.Location = New System.Drawing.Point(100, 96)
        Me.txt_Body.Size = New System.Drawing.Size(380, 90)
        Me.txt_Body.Multiline = True
        Me.txt_Body.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Body.Name = "txt_Body"
        '
        'lbl_Links
        '
        Me.lbl_Links.AutoSize = False
        Me.lbl_Links.Location = New System.Drawing.Point(12, 195)
        Me.lbl_Links.Size = New System.Drawing.Size(80, 20)
        Me.lbl_Links.Text = "For:"
        Me.lbl_Links.Name = "lbl_Links"
        '
        'lst_Links
        '
        Me.lst_Links.Location = New System.Drawing.Point(100, 192)
        Me.lst_Links.Size = New System.Drawing.Size(380, 56)
        Me.lst_Links.Name = "lst_Links"
        '
        'lbl_Message
        '
        Me.lbl_Message.Location = New System.Drawing.Point(12, 256)
        Me.lbl_Message.Size = New System.Drawing.Size(300, 36)
        Me.lbl_Message.ForeColor = System.Drawing.Color.Red
        Me.lbl_Message.Name = "lbl_Message"
        '
        'btn_OK
        '
        Me.btn_OK.Location = New System.Drawing.Point(324, 262)
        Me.btn_OK.Size = New System.Drawing.Size(75, 25)
        Me.btn_OK.Text = "OK"
        Me.btn_OK.Name = "btn_OK"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(405, 262)
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 25)
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Name = "btn_Cancel"
        '
        'form_Task
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 300)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.lbl_Message)
        Me.Controls.Add(Me.lst_Links)
        Me.Controls.Add(Me.lbl_Links)
        Me.Controls.Add(Me.txt_Body)
        Me.Controls.Add(Me.lbl_Body)
        Me.Controls.Add(Me.dtp_DueDate)
        Me.Controls.Add(Me.lbl_Due)
        Me.Controls.Add(Me.dtp_StartBy)
        Me.Controls.Add(Me.lbl_Start)
        Me.Controls.Add(Me.txt_Subject)
        Me.Controls.Add(Me.lbl_Subject)
        Me.Controls.Add(Me.cbo_Priority)
        Me.Controls.Add(Me.lbl_Priority)
        Me.Controls.Add(Me.cbo_TaskType)
        Me.Controls.Add(Me.lbl_TaskType)
        Me.Name = "form_Task"
        Me.Text = "Task..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_TaskType As System.Windows.Forms.Label
    Public WithEvents cbo_TaskType As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Priority As System.Windows.Forms.Label
    Friend WithEvents cbo_Priority As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Subject As System.Windows.Forms.Label
    Friend WithEvents txt_Subject As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Start As System.Windows.Forms.Label
    Friend WithEvents dtp_StartBy As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Due As System.Windows.Forms.Label
    Friend WithEvents dtp_DueDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Body As System.Windows.Forms.Label
    Friend WithEvents txt_Body As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Links As System.Windows.Forms.Label
    Friend WithEvents lst_Links As System.Windows.Forms.ListBox
    Friend WithEvents lbl_Message As System.Windows.Forms.Label
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
End Class
End Namespace
