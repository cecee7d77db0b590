Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Contact_Change1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_Contact_Change1))
        Me.date_Field = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.chk_Field = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txt_Field = New DevComponents.DotNetBar.Controls.TextBoxDropDown
        Me.rbtn_Field_Change = New DevComponents.DotNetBar.ButtonX
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.PanelExFields = New DevComponents.DotNetBar.PanelEx
        Me.sld_Field = New DevComponents.DotNetBar.Controls.Slider
        Me.rating_Field = New DevComponents.DotNetBar.Controls.RatingStar
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.cbo_FieldValue = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cbo_fields = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.PanelEx_Keywords = New DevComponents.DotNetBar.PanelEx
        Me.CheckedListBox_Keywords = New System.Windows.Forms.CheckedListBox
        Me.rbtn_Keywords_Change = New DevComponents.DotNetBar.ButtonX
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.PanelExJournal = New DevComponents.DotNetBar.PanelEx
        Me.rbtn_Journal_DateStamp = New DevComponents.DotNetBar.ButtonX
        Me.cbo_JournalPicker = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cbo_Item_Journal = New DevComponents.Editors.ComboItem
        Me.cbo_Item_Journal1 = New DevComponents.Editors.ComboItem
        Me.cbo_Item_Journal2 = New DevComponents.Editors.ComboItem
        Me.rbtn_Journal_Add = New DevComponents.DotNetBar.ButtonX
        Me.txt_Journal = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        CType(Me.date_Field, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.PanelExFields.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.PanelEx_Keywords.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.PanelExJournal.SuspendLayout()
        Me.SuspendLayout()
        '
        'date_Field
        '
        '
        '
        '
        Me.date_Field.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.date_Field.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.date_Field.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.date_Field.ButtonDropDown.Visible = True
        Me.date_Field.Location = New System.Drawing.Point(146, 104)
        '
        '
        '
        Me.date_Field.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.date_Field.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.date_Field.MonthCalendar.BackgroundStyle.Class = ""
        Me.date_Field.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.date_Field.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.date_Field.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.date_Field.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.date_Field.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.date_Field.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.date_Field.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.date_Field.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.date_Field.MonthCalendar.CommandsBackgroundStyle.Class = ""
        Me.date_Field.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.date_Field.MonthCalendar.DisplayMonth = New Date(2009, 6, 1, 0, 0, 0, 0)
        Me.date_Field.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.date_Field.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.date_Field.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.date_Field.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.date_Field.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.date_Field.MonthCalendar.NavigationBackgroundStyle.Class = ""
        Me.date_Field.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.date_Field.MonthCalendar.TodayButtonVisible = True
        Me.date_Field.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.date_Field.Name = "date_Field"
        Me.date_Field.Size = New System.Drawing.Size(152, 23)
        Me.date_Field.TabIndex = 1
        '
        'chk_Field
        '
        '
        '
        '
        Me.chk_Field.BackgroundStyle.Class = ""
        Me.chk_Field.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Field.Location = New System.Drawing.Point(210, 104)
        Me.chk_Field.Name = "chk_Field"
        Me.chk_Field.Size = New System.Drawing.Size(23, 27)
        Me.chk_Field.TabIndex = 3
        '
        'txt_Field
        '
        Me.txt_Field.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.txt_Field.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        '
        '
        '
        Me.txt_Field.BackgroundStyle.Class = "TextBoxBorder"
        Me.txt_Field.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Field.ButtonClear.Visible = True
        Me.txt_Field.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txt_Field.Location = New System.Drawing.Point(80, 104)
        Me.txt_Field.Name = "txt_Field"
        Me.txt_Field.Size = New System.Drawing.Size(283, 23)
        Me.txt_Field.TabIndex = 5
        Me.txt_Field.Text = ""
        Me.txt_Field.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'rbtn_Field_Change
        '
        Me.rbtn_Field_Change.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Field_Change.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_Field_Change.Location = New System.Drawing.Point(310, 173)
        Me.rbtn_Field_Change.Name = "rbtn_Field_Change"
        Me.rbtn_Field_Change.Size = New System.Drawing.Size(120, 27)
        Me.rbtn_Field_Change.TabIndex = 6
        Me.rbtn_Field_Change.Text = "Change"
        '
        'TabControl1
        '
        Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(448, 246)
        Me.TabControl1.TabIndex = 2
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        Me.TabControl1.Tabs.Add(Me.TabItem2)
        Me.TabControl1.Tabs.Add(Me.TabItem3)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.PanelExFields)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(448, 220)
        '
        '
        '
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'PanelExFields
        '
        Me.PanelExFields.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExFields.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelExFields.Controls.Add(Me.sld_Field)
        Me.PanelExFields.Controls.Add(Me.rating_Field)
        Me.PanelExFields.Controls.Add(Me.LabelX1)
        Me.PanelExFields.Controls.Add(Me.txt_Field)
        Me.PanelExFields.Controls.Add(Me.cbo_FieldValue)
        Me.PanelExFields.Controls.Add(Me.rbtn_Field_Change)
        Me.PanelExFields.Controls.Add(Me.chk_Field)
        Me.PanelExFields.Controls.Add(Me.date_Field)
        Me.PanelExFields.Controls.Add(Me.cbo_fields)
        Me.PanelExFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExFields.Location = New System.Drawing.Point(1, 1)
        Me.PanelExFields.Name = "PanelExFields"
        Me.PanelExFields.Size = New System.Drawing.Size(446, 218)
        Me.PanelExFields.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExFields.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelExFields.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelExFields.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExFields.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelExFields.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelExFields.Style.GradientAngle = 90
        Me.PanelExFields.TabIndex = 0
        '
        'sld_Field
        '
        '
        '
        '
        Me.sld_Field.BackgroundStyle.Class = ""
        Me.sld_Field.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sld_Field.LabelWidth = 100
        Me.sld_Field.Location = New System.Drawing.Point(80, 104)
        Me.sld_Field.Name = "sld_Field"
        Me.sld_Field.Size = New System.Drawing.Size(283, 27)
        Me.sld_Field.Step = 5
        Me.sld_Field.TabIndex = 11
        Me.sld_Field.Text = "Progress: 0%"
        Me.sld_Field.Value = 0
        '
        'rating_Field
        '
        '
        '
        '
        Me.rating_Field.BackgroundStyle.Class = ""
        Me.rating_Field.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rating_Field.Location = New System.Drawing.Point(80, 104)
        Me.rating_Field.Name = "rating_Field"
        Me.rating_Field.Size = New System.Drawing.Size(283, 27)
        Me.rating_Field.TabIndex = 10
        Me.rating_Field.Text = "Rating "
        Me.rating_Field.TextColor = System.Drawing.Color.Empty
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.Class = ""
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(80, 9)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(283, 42)
        Me.LabelX1.TabIndex = 9
        Me.LabelX1.Text = "Choose the field to change then enter the new value."
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX1.WordWrap = True
        '
        'cbo_FieldValue
        '
        Me.cbo_FieldValue.DisplayMember = "Text"
        Me.cbo_FieldValue.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_FieldValue.FormattingEnabled = True
        Me.cbo_FieldValue.ItemHeight = 17
        Me.cbo_FieldValue.Location = New System.Drawing.Point(80, 106)
        Me.cbo_FieldValue.Name = "cbo_FieldValue"
        Me.cbo_FieldValue.Size = New System.Drawing.Size(283, 23)
        Me.cbo_FieldValue.TabIndex = 8
        '
        'cbo_fields
        '
        Me.cbo_fields.DisplayMember = "Text"
        Me.cbo_fields.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_fields.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_fields.FormattingEnabled = True
        Me.cbo_fields.ItemHeight = 17
        Me.cbo_fields.Location = New System.Drawing.Point(80, 68)
        Me.cbo_fields.Name = "cbo_fields"
        Me.cbo_fields.Size = New System.Drawing.Size(283, 23)
        Me.cbo_fields.TabIndex = 7
        Me.cbo_fields.WatermarkText = "Choose a field..."
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Change A Field"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.PanelEx_Keywords)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(448, 220)
        '
        '
        '
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'PanelEx_Keywords
        '
        Me.PanelEx_Keywords.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Keywords.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx_Keywords.Controls.Add(Me.CheckedListBox_Keywords)
        Me.PanelEx_Keywords.Controls.Add(Me.rbtn_Keywords_Change)
        Me.PanelEx_Keywords.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx_Keywords.Location = New System.Drawing.Point(1, 1)
        Me.PanelEx_Keywords.Name = "PanelEx_Keywords"
        Me.PanelEx_Keywords.Size = New System.Drawing.Size(446, 218)
        Me.PanelEx_Keywords.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Keywords.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Keywords.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Keywords.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_Keywords.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Keywords.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Keywords.Style.GradientAngle = 90
        Me.PanelEx_Keywords.TabIndex = 0
        '
        'CheckedListBox_Keywords
        '
        Me.CheckedListBox_Keywords.CheckOnClick = True
        Me.CheckedListBox_Keywords.FormattingEnabled = True
        Me.CheckedListBox_Keywords.IntegralHeight = False
        Me.CheckedListBox_Keywords.Location = New System.Drawing.Point(13, 9)
        Me.CheckedListBox_Keywords.MultiColumn = True
        Me.CheckedListBox_Keywords.Name = "CheckedListBox_Keywords"
        Me.CheckedListBox_Keywords.Size = New System.Drawing.Size(417, 156)
        Me.CheckedListBox_Keywords.TabIndex = 8
        '
        'rbtn_Keywords_Change
        '
        Me.rbtn_Keywords_Change.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Keywords_Change.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_Keywords_Change.Location = New System.Drawing.Point(310, 173)
        Me.rbtn_Keywords_Change.Name = "rbtn_Keywords_Change"
        Me.rbtn_Keywords_Change.Size = New System.Drawing.Size(120, 27)
        Me.rbtn_Keywords_Change.TabIndex = 7
        Me.rbtn_Keywords_Change.Text = "Change"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Select Keywords"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.PanelExJournal)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(448, 220)
        '
        '
        '
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'PanelExJournal
        '
        Me.PanelExJournal.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExJournal.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelExJournal.Controls.Add(Me.rbtn_Journal_DateStamp)
        Me.PanelExJournal.Controls.Add(Me.cbo_JournalPicker)
        Me.PanelExJournal.Controls.Add(Me.rbtn_Journal_Add)
        Me.PanelExJournal.Controls.Add(Me.txt_Journal)
        Me.PanelExJournal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExJournal.Location = New System.Drawing.Point(1, 1)
        Me.PanelExJournal.Name = "PanelExJournal"
        Me.PanelExJournal.Size = New System.Drawing.Size(446, 218)
        Me.PanelExJournal.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExJournal.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelExJournal.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelExJournal.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExJournal.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelExJournal.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelExJournal.Style.GradientAngle = 90
        Me.PanelExJournal.TabIndex = 0
        '
        'rbtn_Journal_DateStamp
        '
        Me.rbtn_Journal_DateStamp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Journal_DateStamp.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_Journal_DateStamp.Image = CType(resources.GetObject("rbtn_Journal_DateStamp.Image"), System.Drawing.Image)
        Me.rbtn_Journal_DateStamp.Location = New System.Drawing.Point(202, 173)
        Me.rbtn_Journal_DateStamp.Name = "rbtn_Journal_DateStamp"
        Me.rbtn_Journal_DateStamp.Size = New System.Drawing.Size(101, 27)
        Me.rbtn_Journal_DateStamp.TabIndex = 9
        Me.rbtn_Journal_DateStamp.Text = "TimeStamp"
        Me.rbtn_Journal_DateStamp.Tooltip = "Add Timestamp"
        '
        'cbo_JournalPicker
        '
        Me.cbo_JournalPicker.DisplayMember = "Text"
        Me.cbo_JournalPicker.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_JournalPicker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_JournalPicker.FormattingEnabled = True
        Me.cbo_JournalPicker.ItemHeight = 17
        Me.cbo_JournalPicker.Items.AddRange(New Object() {Me.cbo_Item_Journal, Me.cbo_Item_Journal1, Me.cbo_Item_Journal2})
        Me.cbo_JournalPicker.Location = New System.Drawing.Point(13, 173)
        Me.cbo_JournalPicker.Name = "cbo_JournalPicker"
        Me.cbo_JournalPicker.Size = New System.Drawing.Size(181, 23)
        Me.cbo_JournalPicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cbo_JournalPicker.TabIndex = 8
        '
        'cbo_Item_Journal
        '
        Me.cbo_Item_Journal.Text = "Journal"
        '
        'cbo_Item_Journal1
        '
        Me.cbo_Item_Journal1.Text = "Journal 2"
        '
        'cbo_Item_Journal2
        '
        Me.cbo_Item_Journal2.Text = "Journal 3"
        '
        'rbtn_Journal_Add
        '
        Me.rbtn_Journal_Add.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Journal_Add.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.rbtn_Journal_Add.Location = New System.Drawing.Point(310, 173)
        Me.rbtn_Journal_Add.Name = "rbtn_Journal_Add"
        Me.rbtn_Journal_Add.Size = New System.Drawing.Size(120, 27)
        Me.rbtn_Journal_Add.TabIndex = 7
        Me.rbtn_Journal_Add.Text = "Add Entry"
        '
        'txt_Journal
        '
        Me.txt_Journal.AcceptsReturn = True
        Me.txt_Journal.AcceptsTab = True
        Me.txt_Journal.AllowDrop = True
        '
        '
        '
        Me.txt_Journal.Border.Class = "TextBoxBorder"
        Me.txt_Journal.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Journal.Location = New System.Drawing.Point(13, 9)
        Me.txt_Journal.Multiline = True
        Me.txt_Journal.Name = "txt_Journal"
        Me.txt_Journal.Size = New System.Drawing.Size(418, 157)
        Me.txt_Journal.TabIndex = 3
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Add Journal Entry"
        '
        'form_Contact_Change1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 246)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_Contact_Change1"
        Me.ShowIcon = False
        Me.Text = "C h a n g e  C o n t a c t s ..."
        CType(Me.date_Field, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.PanelExFields.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.PanelEx_Keywords.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.PanelExJournal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents date_Field As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents txt_Field As DevComponents.DotNetBar.Controls.TextBoxDropDown
    Friend WithEvents chk_Field As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rbtn_Field_Change As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents PanelExFields As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents cbo_fields As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents PanelEx_Keywords As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelExJournal As DevComponents.DotNetBar.PanelEx
    Friend WithEvents rbtn_Journal_Add As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txt_Journal As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents rbtn_Keywords_Change As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CheckedListBox_Keywords As System.Windows.Forms.CheckedListBox
    Friend WithEvents cbo_JournalPicker As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbo_Item_Journal As DevComponents.Editors.ComboItem
    Friend WithEvents cbo_Item_Journal1 As DevComponents.Editors.ComboItem
    Friend WithEvents cbo_Item_Journal2 As DevComponents.Editors.ComboItem
    Friend WithEvents rbtn_Journal_DateStamp As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbo_FieldValue As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sld_Field As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents rating_Field As DevComponents.DotNetBar.Controls.RatingStar

End Class
End Namespace
