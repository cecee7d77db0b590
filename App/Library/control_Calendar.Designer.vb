Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_Calendar
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_Calendar))
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel
        Me.ExpandablePanel_Information = New DevComponents.DotNetBar.ExpandablePanel
        Me.MonthlyCalendar1 = New ComponentGo.Calendars.MonthlyCalendar
        Me.Calendar = New ComponentGo.Calendars.ComboCalendar
        Me.MergeContainer = New DevComponents.DotNetBar.RibbonBarMergeContainer
        Me.RibbonBar_Print = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Print = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_View = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_View_Day = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_View_Week = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_View_Month_Previous = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_View_Month = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_View_TwoMonths = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_View_Quarter = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_View_SixMonths = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_View_Month_Next = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonBar_Appointments = New DevComponents.DotNetBar.RibbonBar
        Me.rbtn_Appointment_New = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Appointment_Change = New DevComponents.DotNetBar.ButtonItem
        Me.rbtn_Appointment_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Appointments_New = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Appointments_Edit = New DevComponents.DotNetBar.ButtonItem
        Me.cbtn_Appointments_Delete = New DevComponents.DotNetBar.ButtonItem
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.ExpandablePanel1.SuspendLayout()
        Me.MergeContainer.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.LeftToRight
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel1.Controls.Add(Me.ExpandablePanel_Information)
        Me.ExpandablePanel1.Controls.Add(Me.MonthlyCalendar1)
        Me.ExpandablePanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ExpandablePanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpandablePanel1.Location = New System.Drawing.Point(0, 0)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(248, 536)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 0
        Me.ExpandablePanel1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.TitleStyle.BackgroundImage = My.Resources._24Bullett
        Me.ExpandablePanel1.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.TopLeft
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleStyle.MarginLeft = 30
        Me.ExpandablePanel1.TitleText = "Calendar"
        '
        'ExpandablePanel_Information
        '
        Me.ExpandablePanel_Information.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel_Information.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel_Information.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExpandablePanel_Information.ExpandButtonVisible = False
        Me.ExpandablePanel_Information.Location = New System.Drawing.Point(0, 226)
        Me.ExpandablePanel_Information.Name = "ExpandablePanel_Information"
        Me.ExpandablePanel_Information.Size = New System.Drawing.Size(248, 310)
        Me.ExpandablePanel_Information.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Information.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Information.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel_Information.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel_Information.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel_Information.Style.GradientAngle = 90
        Me.ExpandablePanel_Information.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.ExpandablePanel_Information.Style.MarginBottom = 10
        Me.ExpandablePanel_Information.Style.MarginLeft = 10
        Me.ExpandablePanel_Information.Style.MarginRight = 10
        Me.ExpandablePanel_Information.Style.MarginTop = 10
        Me.ExpandablePanel_Information.Style.WordWrap = True
        Me.ExpandablePanel_Information.TabIndex = 2
        Me.ExpandablePanel_Information.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel_Information.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel_Information.TitleStyle.BackgroundImage = My.Resources._24Bullett
        Me.ExpandablePanel_Information.TitleStyle.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.TopLeft
        Me.ExpandablePanel_Information.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel_Information.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel_Information.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel_Information.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel_Information.TitleStyle.MarginLeft = 30
        Me.ExpandablePanel_Information.TitleText = "Information"
        '
        'MonthlyCalendar1
        '
        Me.MonthlyCalendar1.AllowDrop = False
        Me.MonthlyCalendar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MonthlyCalendar1.Location = New System.Drawing.Point(0, 26)
        Me.MonthlyCalendar1.Name = "MonthlyCalendar1"
        Me.MonthlyCalendar1.ShowWeekNumbers = ComponentGo.Calendars.FirstDayOfWeek.Monday
        Me.MonthlyCalendar1.Size = New System.Drawing.Size(248, 200)
        Me.MonthlyCalendar1.TabIndex = 1
        Me.MonthlyCalendar1.WorkHourColor = System.Drawing.Color.White
        '
        'Calendar
        '
        Me.ContextMenuBar1.SetContextMenuEx(Me.Calendar, Me.ButtonItem1)
        '
        '
        '
        Me.Calendar.DailyCalendar.BackColor = System.Drawing.SystemColors.Control
        Me.Calendar.DailyCalendar.DateLabelFormat = "{0:dddd, MMM d, yyyy}"
        Me.Calendar.DailyCalendar.DaysLabelColor = System.Drawing.Color.Silver
        Me.Calendar.DailyCalendar.FreeHourColor = System.Drawing.Color.AliceBlue
        Me.Calendar.DailyCalendar.ShowWeekNumbers = ComponentGo.Calendars.FirstDayOfWeek.Monday
        Me.Calendar.DailyCalendar.WorkHourColor = System.Drawing.Color.White
        Me.Calendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Calendar.EnableEditInPlace = False
        Me.Calendar.Location = New System.Drawing.Point(248, 0)
        '
        '
        '
        Me.Calendar.MonthlyCalendar.AlternativeMonthColor = System.Drawing.Color.Silver
        Me.Calendar.MonthlyCalendar.FreeHourColor = System.Drawing.Color.Gainsboro
        Me.Calendar.MonthlyCalendar.ShowWeekNumbers = ComponentGo.Calendars.FirstDayOfWeek.Monday
        Me.Calendar.MonthlyCalendar.VisibleWeeks = 3
        Me.Calendar.MonthlyCalendar.WorkHourColor = System.Drawing.Color.White
        Me.Calendar.Name = "Calendar"
        Me.Calendar.Size = New System.Drawing.Size(408, 536)
        Me.Calendar.TabIndex = 2
        Me.Calendar.ToolbarVisible = False
        '
        '
        '
        Me.Calendar.WeeklyCalendar.DateLabelFormat = "{0:dddd, MMM dd}"
        Me.Calendar.WeeklyCalendar.ShowWeekNumbers = ComponentGo.Calendars.FirstDayOfWeek.Monday
        Me.Calendar.WeeklyCalendar.WorkHourColor = System.Drawing.Color.White
        '
        'MergeContainer
        '
        Me.MergeContainer.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.MergeContainer.Controls.Add(Me.RibbonBar_Print)
        Me.MergeContainer.Controls.Add(Me.RibbonBar_View)
        Me.MergeContainer.Controls.Add(Me.RibbonBar_Appointments)
        Me.MergeContainer.Location = New System.Drawing.Point(51, 88)
        Me.MergeContainer.Name = "MergeContainer"
        Me.MergeContainer.Size = New System.Drawing.Size(421, 80)
        Me.MergeContainer.TabIndex = 3
        Me.MergeContainer.Visible = False
        '
        'RibbonBar_Print
        '
        Me.RibbonBar_Print.AutoOverflowEnabled = True
        Me.RibbonBar_Print.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Print.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Print})
        Me.RibbonBar_Print.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBar_Print.Location = New System.Drawing.Point(359, 0)
        Me.RibbonBar_Print.Name = "RibbonBar_Print"
        Me.RibbonBar_Print.Size = New System.Drawing.Size(49, 80)
        Me.RibbonBar_Print.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Print.TabIndex = 2
        Me.RibbonBar_Print.Text = "Print"
        '
        'rbtn_Print
        '
        Me.rbtn_Print.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Print.Image = CType(resources.GetObject("rbtn_Print.Image"), System.Drawing.Image)
        Me.rbtn_Print.ImagePaddingHorizontal = 8
        Me.rbtn_Print.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Print.Name = "rbtn_Print"
        Me.rbtn_Print.Text = "Print"
        '
        'RibbonBar_View
        '
        Me.RibbonBar_View.AutoOverflowEnabled = True
        Me.RibbonBar_View.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_View.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_View_Day, Me.rbtn_View_Week, Me.rbtn_View_Month_Previous, Me.rbtn_View_Month, Me.rbtn_View_Month_Next})
        Me.RibbonBar_View.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBar_View.Location = New System.Drawing.Point(138, 0)
        Me.RibbonBar_View.Name = "RibbonBar_View"
        Me.RibbonBar_View.Size = New System.Drawing.Size(221, 80)
        Me.RibbonBar_View.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_View.TabIndex = 0
        Me.RibbonBar_View.Text = "View"
        '
        'rbtn_View_Day
        '
        Me.rbtn_View_Day.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_View_Day.Image = CType(resources.GetObject("rbtn_View_Day.Image"), System.Drawing.Image)
        Me.rbtn_View_Day.ImagePaddingHorizontal = 8
        Me.rbtn_View_Day.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_View_Day.Name = "rbtn_View_Day"
        Me.rbtn_View_Day.Tag = "1"
        Me.rbtn_View_Day.Text = "Day"
        '
        'rbtn_View_Week
        '
        Me.rbtn_View_Week.BeginGroup = True
        Me.rbtn_View_Week.Image = CType(resources.GetObject("rbtn_View_Week.Image"), System.Drawing.Image)
        Me.rbtn_View_Week.ImagePaddingHorizontal = 8
        Me.rbtn_View_Week.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_View_Week.Name = "rbtn_View_Week"
        Me.rbtn_View_Week.Tag = "7"
        Me.rbtn_View_Week.Text = "Week"
        '
        'rbtn_View_Month_Previous
        '
        Me.rbtn_View_Month_Previous.BeginGroup = True
        Me.rbtn_View_Month_Previous.Image = CType(resources.GetObject("rbtn_View_Month_Previous.Image"), System.Drawing.Image)
        Me.rbtn_View_Month_Previous.ImagePaddingHorizontal = 8
        Me.rbtn_View_Month_Previous.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_View_Month_Previous.Name = "rbtn_View_Month_Previous"
        Me.rbtn_View_Month_Previous.SubItemsExpandWidth = 14
        Me.rbtn_View_Month_Previous.Text = "Previous"
        '
        'rbtn_View_Month
        '
        Me.rbtn_View_Month.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_View_Month.Image = CType(resources.GetObject("rbtn_View_Month.Image"), System.Drawing.Image)
        Me.rbtn_View_Month.ImagePaddingHorizontal = 8
        Me.rbtn_View_Month.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_View_Month.Name = "rbtn_View_Month"
        Me.rbtn_View_Month.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_View_TwoMonths, Me.rbtn_View_Quarter, Me.rbtn_View_SixMonths})
        Me.rbtn_View_Month.Tag = "30"
        Me.rbtn_View_Month.Text = "Month"
        '
        'rbtn_View_TwoMonths
        '
        Me.rbtn_View_TwoMonths.ImagePaddingHorizontal = 8
        Me.rbtn_View_TwoMonths.Name = "rbtn_View_TwoMonths"
        Me.rbtn_View_TwoMonths.Tag = "60"
        Me.rbtn_View_TwoMonths.Text = "Two Months"
        '
        'rbtn_View_Quarter
        '
        Me.rbtn_View_Quarter.ImagePaddingHorizontal = 8
        Me.rbtn_View_Quarter.Name = "rbtn_View_Quarter"
        Me.rbtn_View_Quarter.Tag = "90"
        Me.rbtn_View_Quarter.Text = "Three Months"
        '
        'rbtn_View_SixMonths
        '
        Me.rbtn_View_SixMonths.ImagePaddingHorizontal = 8
        Me.rbtn_View_SixMonths.Name = "rbtn_View_SixMonths"
        Me.rbtn_View_SixMonths.Tag = "183"
        Me.rbtn_View_SixMonths.Text = "Six Months"
        '
        'rbtn_View_Month_Next
        '
        Me.rbtn_View_Month_Next.Image = CType(resources.GetObject("rbtn_View_Month_Next.Image"), System.Drawing.Image)
        Me.rbtn_View_Month_Next.ImagePaddingHorizontal = 8
        Me.rbtn_View_Month_Next.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_View_Month_Next.Name = "rbtn_View_Month_Next"
        Me.rbtn_View_Month_Next.SubItemsExpandWidth = 14
        Me.rbtn_View_Month_Next.Text = "Next"
        '
        'RibbonBar_Appointments
        '
        Me.RibbonBar_Appointments.AutoOverflowEnabled = True
        Me.RibbonBar_Appointments.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar_Appointments.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.rbtn_Appointment_New, Me.rbtn_Appointment_Change, Me.rbtn_Appointment_Delete})
        Me.RibbonBar_Appointments.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.RibbonBar_Appointments.Location = New System.Drawing.Point(0, 0)
        Me.RibbonBar_Appointments.Name = "RibbonBar_Appointments"
        Me.RibbonBar_Appointments.Size = New System.Drawing.Size(138, 80)
        Me.RibbonBar_Appointments.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar_Appointments.TabIndex = 1
        Me.RibbonBar_Appointments.Text = "Appointments"
        '
        'rbtn_Appointment_New
        '
        Me.rbtn_Appointment_New.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Appointment_New.Image = CType(resources.GetObject("rbtn_Appointment_New.Image"), System.Drawing.Image)
        Me.rbtn_Appointment_New.ImagePaddingHorizontal = 8
        Me.rbtn_Appointment_New.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Appointment_New.Name = "rbtn_Appointment_New"
        Me.rbtn_Appointment_New.Text = "New"
        '
        'rbtn_Appointment_Change
        '
        Me.rbtn_Appointment_Change.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Appointment_Change.Image = CType(resources.GetObject("rbtn_Appointment_Change.Image"), System.Drawing.Image)
        Me.rbtn_Appointment_Change.ImagePaddingHorizontal = 8
        Me.rbtn_Appointment_Change.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Appointment_Change.Name = "rbtn_Appointment_Change"
        Me.rbtn_Appointment_Change.Text = "Change"
        '
        'rbtn_Appointment_Delete
        '
        Me.rbtn_Appointment_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.rbtn_Appointment_Delete.Image = CType(resources.GetObject("rbtn_Appointment_Delete.Image"), System.Drawing.Image)
        Me.rbtn_Appointment_Delete.ImagePaddingHorizontal = 8
        Me.rbtn_Appointment_Delete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.rbtn_Appointment_Delete.Name = "rbtn_Appointment_Delete"
        Me.rbtn_Appointment_Delete.Text = "Delete"
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(360, 216)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(168, 25)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ContextMenuBar1.TabIndex = 4
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.AutoExpandOnClick = True
        Me.ButtonItem1.ImagePaddingHorizontal = 8
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cbtn_Appointments_New, Me.cbtn_Appointments_Edit, Me.cbtn_Appointments_Delete})
        Me.ButtonItem1.Text = "ButtonItem1"
        '
        'cbtn_Appointments_New
        '
        Me.cbtn_Appointments_New.Image = CType(resources.GetObject("cbtn_Appointments_New.Image"), System.Drawing.Image)
        Me.cbtn_Appointments_New.ImagePaddingHorizontal = 8
        Me.cbtn_Appointments_New.Name = "cbtn_Appointments_New"
        Me.cbtn_Appointments_New.Text = "New"
        '
        'cbtn_Appointments_Edit
        '
        Me.cbtn_Appointments_Edit.Image = CType(resources.GetObject("cbtn_Appointments_Edit.Image"), System.Drawing.Image)
        Me.cbtn_Appointments_Edit.ImagePaddingHorizontal = 8
        Me.cbtn_Appointments_Edit.Name = "cbtn_Appointments_Edit"
        Me.cbtn_Appointments_Edit.Text = "Change"
        '
        'cbtn_Appointments_Delete
        '
        Me.cbtn_Appointments_Delete.Image = CType(resources.GetObject("cbtn_Appointments_Delete.Image"), System.Drawing.Image)
        Me.cbtn_Appointments_Delete.ImagePaddingHorizontal = 8
        Me.cbtn_Appointments_Delete.Name = "cbtn_Appointments_Delete"
        Me.cbtn_Appointments_Delete.Text = "Delete"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'control_Calendar
        '
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.MergeContainer)
        Me.Controls.Add(Me.Calendar)
        Me.Controls.Add(Me.ExpandablePanel1)
        Me.Name = "control_Calendar"
        Me.Size = New System.Drawing.Size(656, 536)
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.MergeContainer.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents Calendar As ComponentGo.Calendars.ComboCalendar
    Friend WithEvents MonthlyCalendar1 As ComponentGo.Calendars.MonthlyCalendar
    Friend WithEvents rbtn_View_Month As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_View_Day As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_View_Week As DevComponents.DotNetBar.ButtonItem
    Public WithEvents MergeContainer As DevComponents.DotNetBar.RibbonBarMergeContainer
    Friend WithEvents rbtn_View_TwoMonths As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_View_Quarter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_View_SixMonths As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar_View As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar_Appointments As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Appointment_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Appointment_Change As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Appointment_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExpandablePanel_Information As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Appointments_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Appointments_Edit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Appointments_Delete As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents RibbonBar_Print As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Print As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

    Friend WithEvents rbtn_View_Month_Previous As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_View_Month_Next As DevComponents.DotNetBar.ButtonItem
End Class
End Namespace
