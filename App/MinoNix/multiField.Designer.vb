Namespace MinoNix
    Partial Class multiField
        Inherits System.Windows.Forms.UserControl

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If

            End If

            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer


        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(multiField))
            Me.panelControlsContainer = New DevComponents.DotNetBar.PanelEx
            Me.myCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX
            Me.myComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx
            Me.myNumericInteger = New DevComponents.Editors.IntegerInput
            Me.myNumericDouble = New DevComponents.Editors.DoubleInput
            Me.myTextArea = New DevComponents.DotNetBar.Controls.TextBoxX
            Me.myTextBox = New DevComponents.DotNetBar.Controls.MaskedTextBoxAdv
            Me.my_Checklist = New System.Windows.Forms.CheckedListBox
            Me.my_Namefield = New MinoNix.control_NameField
            Me.my_DateSelector = New MinoNix.control_DateSelector
            Me.pan_Container = New DevComponents.DotNetBar.PanelEx
            Me.panLabelContainer = New DevComponents.DotNetBar.PanelEx
            Me.PictureBox1 = New System.Windows.Forms.PictureBox
            Me.SuperValidator1 = New DevComponents.DotNetBar.Validator.SuperValidator
            Me.RegularExpressionValidator1 = New DevComponents.DotNetBar.Validator.RegularExpressionValidator
            Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter
            Me.panelControlsContainer.SuspendLayout()
            CType(Me.myNumericInteger, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.myNumericDouble, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.pan_Container.SuspendLayout()
            Me.panLabelContainer.SuspendLayout()
            CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'panelControlsContainer
            '
            Me.panelControlsContainer.CanvasColor = System.Drawing.SystemColors.Control
            Me.panelControlsContainer.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
            Me.panelControlsContainer.Controls.Add(Me.myCheckBox)
            Me.panelControlsContainer.Controls.Add(Me.myComboBox)
            Me.panelControlsContainer.Controls.Add(Me.myNumericInteger)
            Me.panelControlsContainer.Controls.Add(Me.myNumericDouble)
            Me.panelControlsContainer.Controls.Add(Me.myTextArea)
            Me.panelControlsContainer.Controls.Add(Me.myTextBox)
            Me.panelControlsContainer.Controls.Add(Me.my_Checklist)
            Me.panelControlsContainer.Controls.Add(Me.my_Namefield)
            Me.panelControlsContainer.Controls.Add(Me.my_DateSelector)
            Me.panelControlsContainer.Dock = System.Windows.Forms.DockStyle.Fill
            Me.panelControlsContainer.Location = New System.Drawing.Point(104, 0)
            Me.panelControlsContainer.Margin = New System.Windows.Forms.Padding(0)
            Me.panelControlsContainer.Name = "panelControlsContainer"
            Me.panelControlsContainer.Padding = New System.Windows.Forms.Padding(0, 1, 20, 1)
            Me.panelControlsContainer.Size = New System.Drawing.Size(416, 40)
            Me.panelControlsContainer.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
            Me.panelControlsContainer.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
            Me.panelControlsContainer.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Center
            Me.panelControlsContainer.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
            Me.panelControlsContainer.Style.BorderSide = CType(DevComponents.DotNetBar.eBorderSide.Left, DevComponents.DotNetBar.eBorderSide)
            Me.panelControlsContainer.Style.BorderWidth = 2
            Me.panelControlsContainer.Style.GradientAngle = 180
            Me.panelControlsContainer.TabIndex = 7
            '
            'myCheckBox
            '
            Me.myCheckBox.BackgroundStyle.Class = ""
            Me.myCheckBox.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
            Me.myCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
            Me.myCheckBox.Location = New System.Drawing.Point(0, 21)
            Me.myCheckBox.Name = "myCheckBox"
            Me.myCheckBox.Size = New System.Drawing.Size(396, 18)
            Me.myCheckBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
            Me.myCheckBox.TabIndex = 12
            '
            'myComboBox
            '
            Me.myComboBox.DisplayMember = "Text"
            Me.myComboBox.Dock = System.Windows.Forms.DockStyle.Fill
            Me.myComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.myComboBox.FormattingEnabled = True
            Me.myComboBox.ItemHeight = 14
            Me.myComboBox.Location = New System.Drawing.Point(0, 21)
            Me.myComboBox.Name = "myComboBox"
            Me.myComboBox.Size = New System.Drawing.Size(396, 20)
            Me.myComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
            Me.myComboBox.TabIndex = 11
            '
            'myNumericInteger
            '
            Me.myNumericInteger.AutoOffFreeTextEntry = True
            Me.myNumericInteger.BackgroundStyle.Class = "DateTimeInputBackground"
            Me.myNumericInteger.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
            Me.myNumericInteger.ButtonClear.Visible = True
            Me.myNumericInteger.ButtonFreeText.Checked = True
            Me.myNumericInteger.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
            Me.myNumericInteger.Dock = System.Windows.Forms.DockStyle.Fill
            Me.myNumericInteger.FreeTextEntryMode = True
            Me.myNumericInteger.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Near
            Me.myNumericInteger.Location = New System.Drawing.Point(0, 21)
            Me.myNumericInteger.Name = "myNumericInteger"
            Me.myNumericInteger.ShowUpDown = True
            Me.myNumericInteger.Size = New System.Drawing.Size(396, 20)
            Me.myNumericInteger.TabIndex = 9
            '
            'myNumericDouble
            '
            Me.myNumericDouble.AutoOffFreeTextEntry = True
            Me.myNumericDouble.BackgroundStyle.Class = "DateTimeInputBackground"
            Me.myNumericDouble.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
            Me.myNumericDouble.ButtonClear.Visible = True
            Me.myNumericDouble.ButtonFreeText.Checked = True
            Me.myNumericDouble.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
            Me.myNumericDouble.Dock = System.Windows.Forms.DockStyle.Fill
            Me.myNumericDouble.FreeTextEntryMode = True
            Me.myNumericDouble.Increment = 1
            Me.myNumericDouble.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Near
            Me.myNumericDouble.Location = New System.Drawing.Point(0, 21)
            Me.myNumericDouble.Name = "myNumericDouble"
            Me.myNumericDouble.ShowUpDown = True
            Me.myNumericDouble.Size = New System.Drawing.Size(396, 20)
            Me.myNumericDouble.TabIndex = 8
            '
            'myTextArea
            '
            Me.myTextArea.AcceptsReturn = True
            Me.myTextArea.AllowDrop = True
            Me.myTextArea.Border.Class = "TextBoxBorder"
            Me.myTextArea.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
            Me.myTextArea.Dock = System.Windows.Forms.DockStyle.Fill
            Me.myTextArea.Location = New System.Drawing.Point(0, 21)
            Me.myTextArea.Multiline = True
            Me.myTextArea.Name = "myTextArea"
            Me.myTextArea.Size = New System.Drawing.Size(396, 18)
            Me.myTextArea.TabIndex = 7
            '
            'myTextBox
            '
            Me.myTextBox.AllowDrop = True
            Me.myTextBox.BackgroundStyle.Class = "TextBoxBorder"
            Me.myTextBox.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
            Me.myTextBox.ButtonClear.Visible = True
            Me.myTextBox.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.IncludeLiterals
            Me.myTextBox.Dock = System.Windows.Forms.DockStyle.Top
            Me.myTextBox.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
            Me.myTextBox.Location = New System.Drawing.Point(0, 1)
            Me.myTextBox.Name = "myTextBox"
            Me.myTextBox.Size = New System.Drawing.Size(396, 20)
            Me.myTextBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
            Me.myTextBox.TabIndex = 6
            Me.myTextBox.Text = ""
            Me.myTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
            Me.myTextBox.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludeLiterals
            Me.SuperValidator1.SetValidator1(Me.myTextBox, Me.RegularExpressionValidator1)
            '
            'my_Checklist
            '
            Me.my_Checklist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.my_Checklist.CheckOnClick = True
            Me.my_Checklist.ColumnWidth = 200
            Me.my_Checklist.Dock = System.Windows.Forms.DockStyle.Fill
            Me.my_Checklist.FormattingEnabled = True
            Me.my_Checklist.IntegralHeight = False
            Me.my_Checklist.Location = New System.Drawing.Point(0, 1)
            Me.my_Checklist.MultiColumn = True
            Me.my_Checklist.Name = "my_Checklist"
            Me.my_Checklist.Size = New System.Drawing.Size(396, 38)
            Me.my_Checklist.TabIndex = 5
            Me.my_Checklist.ThreeDCheckBoxes = True
            '
            'my_Namefield
            '
            Me.my_Namefield.AllowDrop = True
            Me.my_Namefield.Dock = System.Windows.Forms.DockStyle.Fill
            Me.my_Namefield.FirstName = ""
            Me.my_Namefield.FirstName_Width = 25
            Me.my_Namefield.Location = New System.Drawing.Point(0, 1)
            Me.my_Namefield.Middle = ""
            Me.my_Namefield.MiddleWidth = 40
            Me.my_Namefield.Name = "my_Namefield"
            Me.my_Namefield.Salutation = ""
            Me.my_Namefield.Size = New System.Drawing.Size(396, 38)
            Me.my_Namefield.Suffix = ""
            Me.my_Namefield.Surname = ""
            Me.my_Namefield.TabIndex = 4
            '
            'my_DateSelector
            '
            Me.my_DateSelector.Dock = System.Windows.Forms.DockStyle.Fill
            Me.my_DateSelector.ForeColor = System.Drawing.SystemColors.WindowText
            Me.my_DateSelector.Location = New System.Drawing.Point(0, 1)
            Me.my_DateSelector.Name = "my_DateSelector"
            Me.my_DateSelector.Size = New System.Drawing.Size(396, 38)
            Me.my_DateSelector.TabIndex = 3
            Me.my_DateSelector.Value = #12:00:00 AM#
            '
            'pan_Container
            '
            Me.pan_Container.CanvasColor = System.Drawing.SystemColors.Control
            Me.pan_Container.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
            Me.pan_Container.Controls.Add(Me.panelControlsContainer)
            Me.pan_Container.Controls.Add(Me.panLabelContainer)
            Me.pan_Container.Dock = System.Windows.Forms.DockStyle.Fill
            Me.pan_Container.Location = New System.Drawing.Point(0, 0)
            Me.pan_Container.Margin = New System.Windows.Forms.Padding(0)
            Me.pan_Container.Name = "pan_Container"
            Me.pan_Container.Size = New System.Drawing.Size(520, 40)
            Me.pan_Container.Style.Alignment = System.Drawing.StringAlignment.Center
            Me.pan_Container.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
            Me.pan_Container.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
            Me.pan_Container.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
            Me.pan_Container.Style.BorderWidth = 0
            Me.pan_Container.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
            Me.pan_Container.Style.GradientAngle = 180
            Me.pan_Container.TabIndex = 10
            '
            'panLabelContainer
            '
            Me.panLabelContainer.CanvasColor = System.Drawing.SystemColors.Control
            Me.panLabelContainer.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
            Me.panLabelContainer.Controls.Add(Me.PictureBox1)
            Me.panLabelContainer.Dock = System.Windows.Forms.DockStyle.Left
            Me.panLabelContainer.Location = New System.Drawing.Point(0, 0)
            Me.panLabelContainer.Margin = New System.Windows.Forms.Padding(0)
            Me.panLabelContainer.Name = "panLabelContainer"
            Me.panLabelContainer.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
            Me.panLabelContainer.Size = New System.Drawing.Size(104, 40)
            Me.panLabelContainer.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
            Me.panLabelContainer.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
            Me.panLabelContainer.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
            Me.panLabelContainer.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
            Me.panLabelContainer.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
            Me.panLabelContainer.Style.CornerDiameter = 3
            Me.panLabelContainer.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
            Me.panLabelContainer.Style.MarginLeft = 1
            Me.panLabelContainer.Style.MarginRight = 1
            Me.panLabelContainer.Style.TextTrimming = System.Drawing.StringTrimming.Character
            Me.panLabelContainer.TabIndex = 11
            Me.panLabelContainer.Text = "PanelEx1"
            '
            'PictureBox1
            '
            Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
            Me.PictureBox1.Location = New System.Drawing.Point(-4, 12)
            Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
            Me.PictureBox1.Name = "PictureBox1"
            Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
            Me.PictureBox1.TabIndex = 12
            Me.PictureBox1.TabStop = False
            Me.PictureBox1.Visible = False
            '
            'SuperValidator1
            '
            Me.SuperValidator1.ContainerControl = Me
            Me.SuperValidator1.ErrorProvider = Me.ErrorProvider1
            Me.SuperValidator1.Highlighter = Me.Highlighter1
            Me.SuperValidator1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
            Me.SuperValidator1.ValidationType = DevComponents.DotNetBar.Validator.eValidationType.Manual
            '
            'RegularExpressionValidator1
            '
            Me.RegularExpressionValidator1.EmptyValueIsValid = True
            Me.RegularExpressionValidator1.ErrorMessage = "You must enter data."
            Me.RegularExpressionValidator1.HighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Red
            Me.RegularExpressionValidator1.ValidationExpression = "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9" & _
                "})$"
            '
            'ErrorProvider1
            '
            Me.ErrorProvider1.ContainerControl = Me
            Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
            '
            'Highlighter1
            '
            Me.Highlighter1.ContainerControl = Me
            Me.Highlighter1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
            '
            'multiField
            '
            Me.Controls.Add(Me.pan_Container)
            Me.Margin = New System.Windows.Forms.Padding(0)
            Me.Name = "multiField"
            Me.Size = New System.Drawing.Size(520, 40)
            Me.panelControlsContainer.ResumeLayout(False)
            CType(Me.myNumericInteger, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.myNumericDouble, System.ComponentModel.ISupportInitialize).EndInit()
            Me.pan_Container.ResumeLayout(False)
            Me.panLabelContainer.ResumeLayout(False)
            CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

        Private WithEvents my_DateSelector As control_DateSelector
        Private WithEvents my_Namefield As control_NameField
        Private WithEvents my_Checklist As System.Windows.Forms.CheckedListBox
        Private WithEvents myTextBox As DevComponents.DotNetBar.Controls.MaskedTextBoxAdv
        Private WithEvents myTextArea As DevComponents.DotNetBar.Controls.TextBoxX
        Friend WithEvents SuperValidator1 As DevComponents.DotNetBar.Validator.SuperValidator
        Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
        Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
        Friend WithEvents RegularExpressionValidator1 As DevComponents.DotNetBar.Validator.RegularExpressionValidator
        Friend WithEvents myNumericDouble As DevComponents.Editors.DoubleInput
        Friend WithEvents myNumericInteger As DevComponents.Editors.IntegerInput
        Friend WithEvents myComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
        Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
        Friend WithEvents myCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
        Private WithEvents panelControlsContainer As DevComponents.DotNetBar.PanelEx
        Private WithEvents pan_Container As DevComponents.DotNetBar.PanelEx
        Private WithEvents panLabelContainer As DevComponents.DotNetBar.PanelEx

    End Class
End Namespace
