Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Appointment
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
        Me.lbl_Subject = New System.Windows.Forms.Label()
        Me.txt_Subject = New System.Windows.Forms.TextBox()
        Me.lbl_Location = New System.Windows.Forms.Label()
        Me.txt_Location = New System.Windows.Forms.TextBox()
        Me.lbl_Start = New System.Windows.Forms.Label()
        Me.dtp_StartDate = New System.Windows.Forms.DateTimePicker()
        Me.cbo_StartTime = New System.Windows.Forms.ComboBox()
        Me.chk_AllDay = New System.Windows.Forms.CheckBox()
        Me.lbl_End = New System.Windows.Forms.Label()
        Me.dtp_EndDate = New System.Windows.Forms.DateTimePicker()
        Me.cbo_EndTime = New System.Windows.Forms.ComboBox()
        Me.chk_Reminder = New System.Windows.Forms.CheckBox()
        Me.cbo_ReminderMinutes = New System.Windows.Forms.ComboBox()
        Me.lbl_ReminderMinutes = New System.Windows.Forms.Label()
        Me.lbl_Body = New System.Windows.Forms.Label()
        Me.txt_Body = New System.Windows.Forms.TextBox()
        Me.lbl_Links = New System.Windows.Forms.Label()
        Me.lst_Links = New System.Windows.Forms.ListBox()
        Me.lbl_Message = New System.Windows.Forms.Label()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_Subject
        '
        Me.lbl_Subject.AutoSize = False
        Me.lbl_Subject.Location = New System.Drawing.Point(12, 15)
        Me.lbl_Subject.Size = New System.Drawing.Size(80, 20)
        Me.lbl_Subject.Text = "Subject:"
        Me.lbl_Subject.Name = "lbl_Subject"
        '
        'txt_Subject
        '
        Me.txt_Subject.Location = New System.Drawing.Point(100, 12)
        Me.txt_Subject.Size = New System.Drawing.Size(380, 20)
        Me.txt_Subject.Name = "txt_Subject"
        '
        'lbl_Location
        '
        Me.lbl_Location.AutoSize = False
        Me.lbl_Location.Location = New System.Drawing.Point(12, 43)
        Me.lbl_Location.Size = New System.Drawing.Size(80, 20)
        Me.lbl_Location.Text = "Location:"
        Me.lbl_Location.Name = "lbl_Location"
        '
        'txt_Location
        '
        Me.txt_Location.Location = New System.Drawing.Point(100, 40)
        Me.txt_Location.Size = New System.Drawing.Size(380, 20)
        Me.txt_Location.Name = "txt_Location"
        '
        'lbl_Start
        '
        Me.lbl_Start.AutoSize = False
        Me.lbl_Start.Location = New System.Drawing.Point(12, 71)
        Me.lbl_Start.Size = New System.Drawing.Size(80, 20)
        Me.lbl_Start.Text = "Start:"
        Me.lbl_Start.Name = "lbl_Start"
        '
        'dtp_StartDate
        '
        Me.dtp_StartDate.Location = New System.Drawing.Point(100, 68)
        Me.dtp_StartDate.Size = New System.Drawing.Size(120, 20)
        Me.dtp_StartDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_StartDate.Name = "dtp_StartDate"
        '
        'cbo_StartTime
        '
        Me.cbo_StartTime.Location = New System.Drawing.Point(230, 68)
        Me.cbo_StartTime.Size = New System.Drawing.Size(100, 21)
        Me.cbo_StartTime.Name = "cbo_StartTime"
        '
        'chk_AllDay
        '
        Me.chk_AllDay.Location = New System.Drawing.Point(350, 68)
        Me.chk_AllDay.Size = New System.Drawing.Size(130, 20)
        Me.chk_AllDay.Text = "All day event"
        Me.chk_AllDay.Name = "chk_AllDay"
        '
        'lbl_End
        '
        Me.lbl_End.AutoSize = False
        Me.lbl_End.Location = New System.Drawing.Point(12, 99)
        Me.lbl_End.Size = New System.Drawing.Size(80, 20)
        Me.lbl_End.Text = "End:"
        Me.lbl_End.Name = "lbl_End"
        '
        'dtp_EndDate
        '
        Me.dtp_EndDate.Location = New System.Drawing.Point(100, 96)
        Me.dtp_EndDate.Size = New System.Drawing.Size(120, 20)
        Me.dtp_EndDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtp_EndDate.Name = "dtp_EndDate"
        '
        'cbo_EndTime
        '
        Me.cbo_EndTime.Location = New System.Drawing.Point(230, 96)
        Me.cbo_EndTime.Size = New System.Drawing.Size(100, 21)
        Me.cbo_EndTime.Name = "cbo_EndTime"
        '
        'chk_Reminder
        '
        Me.chk_Reminder.Location = New System.Drawing.Point(12, 125)
        Me.chk_Reminder.Size = New System.Drawing.Size(85, 20)
        Me.chk_Reminder.Text = "Reminder"
        Me.chk_Reminder.Name = "chk_Reminder"
        '
        'cbo_ReminderMinutes
        '
        Me.cbo_ReminderMinutes.Location = New System.Drawing.Point(100, 124)
        Me.cbo_ReminderMinutes.Size = New System.Drawing.Size(120, 21)
        Me.cbo_ReminderMinutes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_ReminderMinutes.Name = "cbo_ReminderMinutes"
        '
        'lbl_ReminderMinutes
        '
        Me.lbl_ReminderMinutes.AutoSize = False
        Me.lbl_ReminderMinutes.Location = New System.Drawing.Point(230, 127)
        Me.lbl_ReminderMinutes.Size = New System.Drawing.Size(200, 20)
        Me.lbl_ReminderMinutes.Text = "minutes before the start"
        Me.lbl_ReminderMinutes.Name = "lbl_ReminderMinutes"
        '
        'lbl_Body
        '
        Me.lbl_Body.AutoSize = False
        Me.lbl_Body.Location = New System.Drawing.Point(12, 155)
        Me.lbl_Body.Size = New System.Drawing.Size(80, 20)
        Me.lbl_Body.Text = "Notes:"
        Me.lbl_Body.Name = "lbl_Body"
        '
        'txt_Body
        '
        Me.txt_Body.Location = New System.Drawing.Point(100, 152)
        Me.txt_Body.Size = New System.Drawing.Size(380, 90)
        Me.txt_Body.Multiline = True
        Me.txt_Body.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Body.Name = "txt_Body"
        '
        'lbl_Links
        '
        Me.lbl_Links.AutoSize = False
        Me.lbl_Links.Location = New System.Drawing.Point(12, 251)
        Me.lbl_Links.Size = New System.Drawing.Size(80, 20)
        Me.lbl_Links.Text = "Linked to:"
        Me.lbl_Links.Name = "lbl_Links"
        '
        'lst_Links
        '
        Me.lst_Links.Location = New System.Drawing.Point(100, 248)
        Me.lst_Links.Size = New System.Drawing.Size(380, 56)
        Me.lst_Links.Name = "lst_Links"
        '
        'lbl_Message
        '
        Me.lbl_Message.Location = New System.Drawing.Point(12, 312)
        Me.lbl_Message.Size = New System.Drawing.Size(300, 36)
        Me.lbl_Message.ForeColor = System.Drawing.Color.Red
        Me.lbl_Message.Name = "lbl_Message"
        '
        'btn_OK
        '
        Me.btn_OK.Location = New System.Drawing.Point(324, 318)
        Me.btn_OK.Size = New System.Drawing.Size(75, 25)
        Me.btn_OK.Text = "OK"
        Me.btn_OK.Name = "btn_OK"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(405, 318)
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 25)
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Name = "btn_Cancel"
        '
        'form_Appointment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 356)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.lbl_Message)
        Me.Controls.Add(Me.lst_Links)
        Me.Controls.Add(Me.lbl_Links)
        Me.Controls.Add(Me.txt_Body)
        Me.Controls.Add(Me.lbl_Body)
        Me.Controls.Add(Me.lbl_ReminderMinutes)
        Me.Controls.Add(Me.cbo_ReminderMinutes)
        Me.Controls.Add(Me.chk_Reminder)
        Me.Controls.Add(Me.cbo_EndTime)
        Me.Controls.Add(Me.dtp_EndDate)
        Me.Controls.Add(Me.lbl_End)
        Me.Controls.Add(Me.chk_AllDay)
        Me.Controls.Add(Me.cbo_StartTime)
        Me.Controls.Add(Me.dtp_StartDate)
        Me.Controls.Add(Me.lbl_Start)
        Me.Controls.Add(Me.txt_Location)
        Me.Controls.Add(Me.lbl_Location)
        Me.Controls.Add(Me.txt_Subject)
        Me.Controls.Add(Me.lbl_Subject)
        Me.Name = "form_Appointment"
        Me.Text = "Appointment..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Subject As System.Windows.Forms.Label
    Friend WithEvents txt_Subject As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Location As System.Windows.Forms.Label
    Friend WithEvents txt_Location As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Start As System.Windows.Forms.Label
    Friend WithEvents dtp_StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbo_StartTime As System.Windows.Forms.ComboBox
    Friend WithEvents chk_AllDay As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_End As System.Windows.Forms.Label
    Friend WithEvents dtp_EndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbo_EndTime As System.Windows.Forms.ComboBox
    Friend WithEvents chk_Reminder As System.Windows.Forms.CheckBox
    Friend WithEvents cbo_ReminderMinutes As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ReminderMinutes As System.Windows.Forms.Label
    Friend WithEvents lbl_Body As System.Windows.Forms.Label
    Friend WithEvents txt_Body As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Links As System.Windows.Forms.Label
    Friend WithEvents lst_Links As System.Windows.Forms.ListBox
    Friend WithEvents lbl_Message As System.Windows.Forms.Label
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
End Class
End Namespace
