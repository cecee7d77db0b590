Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class control_ResultsWizard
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(control_ResultsWizard))
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.rdo_SaveNot = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rdo_Save = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rdo_SaveDelete = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Advance = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Log_Activity = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.RatingStar1 = New DevComponents.DotNetBar.Controls.RatingStar()
        Me.chk_Use_Field = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Use_Rating = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Slider_Progress = New DevComponents.DotNetBar.Controls.Slider()
        Me.TextBox_FieldValue = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chk_Use_Progress = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cbo_TemplateFieldNames = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TextBox_Notes = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.rbtn_Result_MoveDown = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_Result_MoveUp = New DevComponents.DotNetBar.ButtonX()
        Me.TextBox_Name = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.rbtn_Results_New = New DevComponents.DotNetBar.ButtonX()
        Me.ListBox_Results = New System.Windows.Forms.ListBox()
        Me.rbtn_Results_Delete = New DevComponents.DotNetBar.ButtonX()
        Me.Wizard1 = New DevComponents.DotNetBar.Wizard()
        Me.WizardPageIntro = New DevComponents.DotNetBar.WizardPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.WizardPageChooseOutcome = New DevComponents.DotNetBar.WizardPage()
        Me.WizardPageJournal = New DevComponents.DotNetBar.WizardPage()
        Me.WizardPageFields = New DevComponents.DotNetBar.WizardPage()
        Me.WizardPageEndActions = New DevComponents.DotNetBar.WizardPage()
        Me.rbtn_SaveAndRepeat = New DevComponents.DotNetBar.ButtonX()
        Me.Wizard1.SuspendLayout()
        Me.WizardPageIntro.SuspendLayout()
        Me.WizardPageChooseOutcome.SuspendLayout()
        Me.WizardPageJournal.SuspendLayout()
        Me.WizardPageFields.SuspendLayout()
        Me.WizardPageEndActions.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(145, 137)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.LabelX1.TabIndex = 5
        Me.LabelX1.Text = "...<b>and then</b>..."
        '
        'rdo_SaveNot
        '
        Me.rdo_SaveNot.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.rdo_SaveNot.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdo_SaveNot.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_SaveNot.Location = New System.Drawing.Point(111, 84)
        Me.rdo_SaveNot.Name = "rdo_SaveNot"
        Me.rdo_SaveNot.Size = New System.Drawing.Size(143, 23)
        Me.rdo_SaveNot.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdo_SaveNot.TabIndex = 4
        Me.rdo_SaveNot.Text = "Do not save the contact"
        '
        'rdo_Save
        '
        Me.rdo_Save.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.rdo_Save.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdo_Save.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_Save.Location = New System.Drawing.Point(128, 61)
        Me.rdo_Save.Name = "rdo_Save"
        Me.rdo_Save.Size = New System.Drawing.Size(109, 23)
        Me.rdo_Save.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdo_Save.TabIndex = 3
        Me.rdo_Save.Text = "Save the contact"
        '
        'rdo_SaveDelete
        '
        Me.rdo_SaveDelete.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.rdo_SaveDelete.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rdo_SaveDelete.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rdo_SaveDelete.Location = New System.Drawing.Point(119, 107)
        Me.rdo_SaveDelete.Name = "rdo_SaveDelete"
        Me.rdo_SaveDelete.Size = New System.Drawing.Size(126, 23)
        Me.rdo_SaveDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rdo_SaveDelete.TabIndex = 2
        Me.rdo_SaveDelete.Text = "Delete the contact"
        '
        'chk_Advance
        '
        Me.chk_Advance.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_Advance.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Advance.Location = New System.Drawing.Point(105, 187)
        Me.chk_Advance.Name = "chk_Advance"
        Me.chk_Advance.Size = New System.Drawing.Size(155, 23)
        Me.chk_Advance.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Advance.TabIndex = 1
        Me.chk_Advance.Text = "Advance to the next contact"
        '
        'chk_Log_Activity
        '
        Me.chk_Log_Activity.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_Log_Activity.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Log_Activity.Location = New System.Drawing.Point(105, 164)
        Me.chk_Log_Activity.Name = "chk_Log_Activity"
        Me.chk_Log_Activity.Size = New System.Drawing.Size(155, 23)
        Me.chk_Log_Activity.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Log_Activity.TabIndex = 0
        Me.chk_Log_Activity.Text = "Create Results record"
        '
        'RatingStar1
        '
        Me.RatingStar1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.RatingStar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RatingStar1.Enabled = False
        Me.RatingStar1.Location = New System.Drawing.Point(84, 67)
        Me.RatingStar1.Name = "RatingStar1"
        Me.RatingStar1.Size = New System.Drawing.Size(215, 23)
        Me.RatingStar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RatingStar1.TabIndex = 13
        Me.RatingStar1.Text = "Rating "
        Me.RatingStar1.TextColor = System.Drawing.Color.Empty
        Me.RatingStar1.TextSpacing = 18
        '
        'chk_Use_Field
        '
        Me.chk_Use_Field.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_Use_Field.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Use_Field.Location = New System.Drawing.Point(64, 173)
        Me.chk_Use_Field.Name = "chk_Use_Field"
        Me.chk_Use_Field.Size = New System.Drawing.Size(20, 23)
        Me.chk_Use_Field.TabIndex = 12
        '
        'chk_Use_Rating
        '
        Me.chk_Use_Rating.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_Use_Rating.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Use_Rating.Location = New System.Drawing.Point(64, 67)
        Me.chk_Use_Rating.Name = "chk_Use_Rating"
        Me.chk_Use_Rating.Size = New System.Drawing.Size(23, 23)
        Me.chk_Use_Rating.TabIndex = 6
        '
        'Slider_Progress
        '
        Me.Slider_Progress.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Slider_Progress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Slider_Progress.LabelPosition = DevComponents.DotNetBar.eSliderLabelPosition.Right
        Me.Slider_Progress.LabelWidth = 60
        Me.Slider_Progress.Location = New System.Drawing.Point(139, 94)
        Me.Slider_Progress.Name = "Slider_Progress"
        Me.Slider_Progress.Size = New System.Drawing.Size(160, 30)
        Me.Slider_Progress.Step = 5
        Me.Slider_Progress.TabIndex = 5
        Me.Slider_Progress.Text = "0%"
        Me.Slider_Progress.Value = 0
        '
        'TextBox_FieldValue
        '
        '
        '
        '
        Me.TextBox_FieldValue.Border.Class = "TextBoxBorder"
        Me.TextBox_FieldValue.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_FieldValue.Location = New System.Drawing.Point(86, 203)
        Me.TextBox_FieldValue.Name = "TextBox_FieldValue"
        Me.TextBox_FieldValue.Size = New System.Drawing.Size(213, 20)
        Me.TextBox_FieldValue.TabIndex = 11
        Me.TextBox_FieldValue.WatermarkText = "Enter the field value..."
        '
        'chk_Use_Progress
        '
        Me.chk_Use_Progress.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chk_Use_Progress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Use_Progress.Location = New System.Drawing.Point(64, 103)
        Me.chk_Use_Progress.Name = "chk_Use_Progress"
        Me.chk_Use_Progress.Size = New System.Drawing.Size(71, 23)
        Me.chk_Use_Progress.TabIndex = 8
        Me.chk_Use_Progress.Text = "Progress"
        '
        'cbo_TemplateFieldNames
        '
        Me.cbo_TemplateFieldNames.DisplayMember = "Text"
        Me.cbo_TemplateFieldNames.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo_TemplateFieldNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_TemplateFieldNames.FormattingEnabled = True
        Me.cbo_TemplateFieldNames.Location = New System.Drawing.Point(86, 174)
        Me.cbo_TemplateFieldNames.Name = "cbo_TemplateFieldNames"
        Me.cbo_TemplateFieldNames.Size = New System.Drawing.Size(213, 21)
        Me.cbo_TemplateFieldNames.TabIndex = 10
        Me.cbo_TemplateFieldNames.WatermarkText = "Choose a field to update..."
        '
        'TextBox_Notes
        '
        Me.TextBox_Notes.AcceptsReturn = True
        Me.TextBox_Notes.AcceptsTab = True
        '
        '
        '
        Me.TextBox_Notes.Border.Class = "TextBoxBorder"
        Me.TextBox_Notes.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Notes.Location = New System.Drawing.Point(41, 48)
        Me.TextBox_Notes.Multiline = True
        Me.TextBox_Notes.Name = "TextBox_Notes"
        Me.TextBox_Notes.Size = New System.Drawing.Size(299, 209)
        Me.TextBox_Notes.TabIndex = 4
        Me.TextBox_Notes.WatermarkText = "Add this to the journal"
        '
        'rbtn_Result_MoveDown
        '
        Me.rbtn_Result_MoveDown.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Result_MoveDown.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Result_MoveDown.Image = CType(resources.GetObject("rbtn_Result_MoveDown.Image"), System.Drawing.Image)
        Me.rbtn_Result_MoveDown.Location = New System.Drawing.Point(17, 110)
        Me.rbtn_Result_MoveDown.Name = "rbtn_Result_MoveDown"
        Me.rbtn_Result_MoveDown.Size = New System.Drawing.Size(24, 23)
        Me.rbtn_Result_MoveDown.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Result_MoveDown.TabIndex = 13
        '
        'rbtn_Result_MoveUp
        '
        Me.rbtn_Result_MoveUp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Result_MoveUp.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Result_MoveUp.Image = CType(resources.GetObject("rbtn_Result_MoveUp.Image"), System.Drawing.Image)
        Me.rbtn_Result_MoveUp.Location = New System.Drawing.Point(17, 83)
        Me.rbtn_Result_MoveUp.Name = "rbtn_Result_MoveUp"
        Me.rbtn_Result_MoveUp.Size = New System.Drawing.Size(24, 23)
        Me.rbtn_Result_MoveUp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Result_MoveUp.TabIndex = 12
        '
        'TextBox_Name
        '
        '
        '
        '
        Me.TextBox_Name.Border.Class = "TextBoxBorder"
        Me.TextBox_Name.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_Name.Location = New System.Drawing.Point(59, 13)
        Me.TextBox_Name.Name = "TextBox_Name"
        Me.TextBox_Name.Size = New System.Drawing.Size(293, 20)
        Me.TextBox_Name.TabIndex = 3
        Me.TextBox_Name.WatermarkText = "Result Name"
        '
        'rbtn_Results_New
        '
        Me.rbtn_Results_New.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Results_New.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Results_New.Location = New System.Drawing.Point(8, 9)
        Me.rbtn_Results_New.Name = "rbtn_Results_New"
        Me.rbtn_Results_New.Size = New System.Drawing.Size(45, 30)
        Me.rbtn_Results_New.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Results_New.TabIndex = 1
        Me.rbtn_Results_New.Text = "New"
        '
        'ListBox_Results
        '
        Me.ListBox_Results.FormattingEnabled = True
        Me.ListBox_Results.IntegralHeight = False
        Me.ListBox_Results.Location = New System.Drawing.Point(59, 39)
        Me.ListBox_Results.Name = "ListBox_Results"
        Me.ListBox_Results.Size = New System.Drawing.Size(293, 245)
        Me.ListBox_Results.TabIndex = 0
        '
        'rbtn_Results_Delete
        '
        Me.rbtn_Results_Delete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_Results_Delete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_Results_Delete.Location = New System.Drawing.Point(7, 47)
        Me.rbtn_Results_Delete.Name = "rbtn_Results_Delete"
        Me.rbtn_Results_Delete.Size = New System.Drawing.Size(45, 30)
        Me.rbtn_Results_Delete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_Results_Delete.TabIndex = 2
        Me.rbtn_Results_Delete.Text = "Delete"
        '
        'Wizard1
        '
        Me.Wizard1.BackColor = System.Drawing.SystemColors.Control
        Me.Wizard1.CancelButtonText = "Cancel"
        Me.Wizard1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard1.FinishButtonAlwaysVisible = True
        Me.Wizard1.FinishButtonTabIndex = 3
        '
        '
        '
        Me.Wizard1.FooterStyle.BackColor = System.Drawing.Color.White
        Me.Wizard1.FooterStyle.BackColorGradientAngle = 90
        Me.Wizard1.FooterStyle.BorderBottomWidth = 1
        Me.Wizard1.FooterStyle.BorderColor = System.Drawing.SystemColors.Control
        Me.Wizard1.FooterStyle.BorderLeftWidth = 1
        Me.Wizard1.FooterStyle.BorderRightWidth = 1
        Me.Wizard1.FooterStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Wizard1.FooterStyle.BorderTopColor = System.Drawing.SystemColors.Control
        Me.Wizard1.FooterStyle.BorderTopWidth = 1
        Me.Wizard1.FooterStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Wizard1.FooterStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Wizard1.FooterStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.Wizard1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Wizard1.FormAcceptButton = DevComponents.DotNetBar.eWizardFormAcceptButton.None
        Me.Wizard1.HeaderCaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Wizard1.HeaderDescriptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard1.HeaderDescriptionIndent = 16
        '
        '
        '
        Me.Wizard1.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Wizard1.HeaderStyle.BackColorGradientAngle = 90
        Me.Wizard1.HeaderStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Wizard1.HeaderStyle.BorderBottomWidth = 1
        Me.Wizard1.HeaderStyle.BorderColor = System.Drawing.SystemColors.Control
        Me.Wizard1.HeaderStyle.BorderLeftWidth = 1
        Me.Wizard1.HeaderStyle.BorderRightWidth = 1
        Me.Wizard1.HeaderStyle.BorderTopWidth = 1
        Me.Wizard1.HeaderStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Wizard1.HeaderStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Wizard1.HeaderStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.Wizard1.HelpButtonText = "Start Again"
        Me.Wizard1.HelpButtonVisible = False
        Me.Wizard1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.Wizard1.Location = New System.Drawing.Point(0, 0)
        Me.Wizard1.Name = "Wizard1"
        Me.Wizard1.Size = New System.Drawing.Size(392, 428)
        Me.Wizard1.TabIndex = 16
        Me.Wizard1.WizardPages.AddRange(New DevComponents.DotNetBar.WizardPage() {Me.WizardPageIntro, Me.WizardPageChooseOutcome, Me.WizardPageJournal, Me.WizardPageFields, Me.WizardPageEndActions})
        '
        'WizardPageIntro
        '
        Me.WizardPageIntro.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPageIntro.BackColor = System.Drawing.Color.White
        Me.WizardPageIntro.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.WizardPageIntro.Controls.Add(Me.Label2)
        Me.WizardPageIntro.HelpButtonVisible = DevComponents.DotNetBar.eWizardButtonState.True
        Me.WizardPageIntro.InteriorPage = False
        Me.WizardPageIntro.Location = New System.Drawing.Point(0, 0)
        Me.WizardPageIntro.Name = "WizardPageIntro"
        Me.WizardPageIntro.PageTitle = "I am Page Title"
        Me.WizardPageIntro.Size = New System.Drawing.Size(392, 382)
        '
        '
        '
        Me.WizardPageIntro.Style.BackColor = System.Drawing.Color.White
        Me.WizardPageIntro.Style.BackgroundImage = CType(resources.GetObject("WizardPageIntro.Style.BackgroundImage"), System.Drawing.Image)
        Me.WizardPageIntro.Style.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.TopRight
        Me.WizardPageIntro.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageIntro.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageIntro.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageIntro.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 121)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(392, 261)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "A ""result"" is a quick way of applying several changes with a single click. This w" & _
            "izard will guide you through creating or editing results."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'WizardPageChooseOutcome
        '
        Me.WizardPageChooseOutcome.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPageChooseOutcome.AntiAlias = False
        Me.WizardPageChooseOutcome.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.WizardPageChooseOutcome.Controls.Add(Me.rbtn_Result_MoveUp)
        Me.WizardPageChooseOutcome.Controls.Add(Me.rbtn_Result_MoveDown)
        Me.WizardPageChooseOutcome.Controls.Add(Me.TextBox_Name)
        Me.WizardPageChooseOutcome.Controls.Add(Me.rbtn_Results_New)
        Me.WizardPageChooseOutcome.Controls.Add(Me.rbtn_Results_Delete)
        Me.WizardPageChooseOutcome.Controls.Add(Me.ListBox_Results)
        Me.WizardPageChooseOutcome.HelpButtonVisible = DevComponents.DotNetBar.eWizardButtonState.True
        Me.WizardPageChooseOutcome.Location = New System.Drawing.Point(7, 72)
        Me.WizardPageChooseOutcome.Name = "WizardPageChooseOutcome"
        Me.WizardPageChooseOutcome.PageDescription = "Select a result to edit or create a new result"
        Me.WizardPageChooseOutcome.PageHeaderImage = My.Resources.Resources.symbol_result_48
        Me.WizardPageChooseOutcome.PageTitle = "Choose a Result"
        Me.WizardPageChooseOutcome.Size = New System.Drawing.Size(378, 298)
        '
        '
        '
        Me.WizardPageChooseOutcome.Style.BackColor = System.Drawing.Color.White
        Me.WizardPageChooseOutcome.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageChooseOutcome.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageChooseOutcome.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageChooseOutcome.TabIndex = 8
        '
        'WizardPageJournal
        '
        Me.WizardPageJournal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPageJournal.AntiAlias = False
        Me.WizardPageJournal.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.WizardPageJournal.Controls.Add(Me.TextBox_Notes)
        Me.WizardPageJournal.HelpButtonVisible = DevComponents.DotNetBar.eWizardButtonState.True
        Me.WizardPageJournal.Location = New System.Drawing.Point(7, 72)
        Me.WizardPageJournal.Name = "WizardPageJournal"
        Me.WizardPageJournal.PageDescription = "Enter a journal entry that will be added to the contact."
        Me.WizardPageJournal.PageHeaderImage = My.Resources.Resources.symbol_result_48
        Me.WizardPageJournal.PageTitle = "Journal Entry"
        Me.WizardPageJournal.Size = New System.Drawing.Size(378, 298)
        '
        '
        '
        Me.WizardPageJournal.Style.BackColor = System.Drawing.Color.White
        Me.WizardPageJournal.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageJournal.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageJournal.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageJournal.TabIndex = 9
        '
        'WizardPageFields
        '
        Me.WizardPageFields.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPageFields.AntiAlias = False
        Me.WizardPageFields.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.WizardPageFields.Controls.Add(Me.RatingStar1)
        Me.WizardPageFields.Controls.Add(Me.chk_Use_Field)
        Me.WizardPageFields.Controls.Add(Me.chk_Use_Rating)
        Me.WizardPageFields.Controls.Add(Me.cbo_TemplateFieldNames)
        Me.WizardPageFields.Controls.Add(Me.Slider_Progress)
        Me.WizardPageFields.Controls.Add(Me.chk_Use_Progress)
        Me.WizardPageFields.Controls.Add(Me.TextBox_FieldValue)
        Me.WizardPageFields.HelpButtonVisible = DevComponents.DotNetBar.eWizardButtonState.True
        Me.WizardPageFields.Location = New System.Drawing.Point(7, 72)
        Me.WizardPageFields.Name = "WizardPageFields"
        Me.WizardPageFields.PageDescription = "Set a field value, rating, and progress"
        Me.WizardPageFields.PageHeaderImage = My.Resources.Resources.symbol_result_48
        Me.WizardPageFields.PageTitle = "Change Contact fields."
        Me.WizardPageFields.Size = New System.Drawing.Size(378, 298)
        '
        '
        '
        Me.WizardPageFields.Style.BackColor = System.Drawing.Color.White
        Me.WizardPageFields.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageFields.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageFields.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageFields.TabIndex = 10
        '
        'WizardPageEndActions
        '
        Me.WizardPageEndActions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPageEndActions.AntiAlias = False
        Me.WizardPageEndActions.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.WizardPageEndActions.Controls.Add(Me.rbtn_SaveAndRepeat)
        Me.WizardPageEndActions.Controls.Add(Me.LabelX1)
        Me.WizardPageEndActions.Controls.Add(Me.rdo_SaveNot)
        Me.WizardPageEndActions.Controls.Add(Me.chk_Advance)
        Me.WizardPageEndActions.Controls.Add(Me.rdo_Save)
        Me.WizardPageEndActions.Controls.Add(Me.chk_Log_Activity)
        Me.WizardPageEndActions.Controls.Add(Me.rdo_SaveDelete)
        Me.WizardPageEndActions.HelpButtonVisible = DevComponents.DotNetBar.eWizardButtonState.False
        Me.WizardPageEndActions.Location = New System.Drawing.Point(7, 72)
        Me.WizardPageEndActions.Name = "WizardPageEndActions"
        Me.WizardPageEndActions.PageDescription = "Choose the actions to be taken by this result. The add or edit another result, or" & _
            " click finish to apply your changes."
        Me.WizardPageEndActions.PageHeaderImage = My.Resources.Resources.symbol_result_48
        Me.WizardPageEndActions.PageTitle = "Are You Done?"
        Me.WizardPageEndActions.Size = New System.Drawing.Size(378, 298)
        '
        '
        '
        Me.WizardPageEndActions.Style.BackColor = System.Drawing.Color.White
        Me.WizardPageEndActions.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageEndActions.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageEndActions.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageEndActions.TabIndex = 11
        '
        'rbtn_SaveAndRepeat
        '
        Me.rbtn_SaveAndRepeat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_SaveAndRepeat.BackColor = System.Drawing.Color.Transparent
        Me.rbtn_SaveAndRepeat.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.rbtn_SaveAndRepeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_SaveAndRepeat.Image = My.Resources.Resources.symbol_add__24_x_24_
        Me.rbtn_SaveAndRepeat.Location = New System.Drawing.Point(77, 228)
        Me.rbtn_SaveAndRepeat.Name = "rbtn_SaveAndRepeat"
        Me.rbtn_SaveAndRepeat.Size = New System.Drawing.Size(223, 51)
        Me.rbtn_SaveAndRepeat.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_SaveAndRepeat.TabIndex = 6
        Me.rbtn_SaveAndRepeat.Text = "Save this result and start again..."
        '
        'control_ResultsWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Wizard1)
        Me.Name = "control_ResultsWizard"
        Me.Size = New System.Drawing.Size(392, 428)
        Me.Wizard1.ResumeLayout(False)
        Me.WizardPageIntro.ResumeLayout(False)
        Me.WizardPageChooseOutcome.ResumeLayout(False)
        Me.WizardPageJournal.ResumeLayout(False)
        Me.WizardPageFields.ResumeLayout(False)
        Me.WizardPageEndActions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rbtn_Results_New As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ListBox_Results As System.Windows.Forms.ListBox
    Friend WithEvents TextBox_Notes As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Name As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents rbtn_Results_Delete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chk_Use_Progress As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_Use_Rating As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Slider_Progress As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents rdo_Save As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rdo_SaveDelete As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_Advance As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_Log_Activity As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_Use_Field As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TextBox_FieldValue As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbo_TemplateFieldNames As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents rdo_SaveNot As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rbtn_Result_MoveUp As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Result_MoveDown As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RatingStar1 As DevComponents.DotNetBar.Controls.RatingStar
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Wizard1 As DevComponents.DotNetBar.Wizard
    Friend WithEvents WizardPageIntro As DevComponents.DotNetBar.WizardPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents WizardPageChooseOutcome As DevComponents.DotNetBar.WizardPage
    Friend WithEvents WizardPageJournal As DevComponents.DotNetBar.WizardPage
    Friend WithEvents WizardPageFields As DevComponents.DotNetBar.WizardPage
    Friend WithEvents WizardPageEndActions As DevComponents.DotNetBar.WizardPage
    Friend WithEvents rbtn_SaveAndRepeat As DevComponents.DotNetBar.ButtonX

End Class
End Namespace
