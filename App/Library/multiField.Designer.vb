Namespace Library
Partial Class multiField
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private WithEvents my_DateSelector As Library.control_DateSelector
    Private WithEvents my_Namefield As control_NameField
    Public WithEvents myTextbox As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents myCheckBox As System.Windows.Forms.CheckBox
    Public WithEvents panelControlsContainer As DevComponents.DotNetBar.PanelEx
    Public WithEvents pan_Container As DevComponents.DotNetBar.PanelEx
    Public WithEvents panLabelContainer As DevComponents.DotNetBar.PanelEx
    Friend WithEvents myComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.panelControlsContainer = New DevComponents.DotNetBar.PanelEx
        Me.my_Namefield = New Library.control_NameField
        Me.my_DateSelector = New Library.control_DateSelector
        Me.myComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.myTextbox = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.myCheckBox = New System.Windows.Forms.CheckBox
        Me.pan_Container = New DevComponents.DotNetBar.PanelEx
        Me.panLabelContainer = New DevComponents.DotNetBar.PanelEx
        Me.panelControlsContainer.SuspendLayout()
        Me.pan_Container.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelControlsContainer
        '
        Me.panelControlsContainer.ColorScheme.ItemDesignTimeBorder = System.Drawing.Color.Black
        Me.panelControlsContainer.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.panelControlsContainer.Controls.Add(Me.my_Namefield)
        Me.panelControlsContainer.Controls.Add(Me.my_DateSelector)
        Me.panelControlsContainer.Controls.Add(Me.myComboBox)
        Me.panelControlsContainer.Controls.Add(Me.myTextbox)
        Me.panelControlsContainer.Controls.Add(Me.myCheckBox)
        Me.panelControlsContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelControlsContainer.Location = New System.Drawing.Point(104, 0)
        Me.panelControlsContainer.Margin = New System.Windows.Forms.Padding(0)
        Me.panelControlsContainer.Name = "panelControlsContainer"
        Me.panelControlsContainer.Padding = New System.Windows.Forms.Padding(0, 1, 5, 1)
        Me.panelControlsContainer.Size = New System.Drawing.Size(416, 40)
        Me.panelControlsContainer.Style.GradientAngle = 180
        Me.panelControlsContainer.TabIndex = 7
        '
        'my_Namefield
        '
        Me.my_Namefield.AllowDrop = True
        Me.my_Namefield.Contact = ""
        Me.my_Namefield.Contact_FirstName = ""
        Me.my_Namefield.Contact_LastName = ""
        Me.my_Namefield.Contact_Salutation = ""
        Me.my_Namefield.Dock = System.Windows.Forms.DockStyle.Fill
        Me.my_Namefield.Location = New System.Drawing.Point(0, 1)
        Me.my_Namefield.Name = "my_Namefield"
        Me.my_Namefield.Size = New System.Drawing.Size(411, 38)
        Me.my_Namefield.TabIndex = 4
        '
        'my_DateSelector
        '
        Me.my_DateSelector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.my_DateSelector.Location = New System.Drawing.Point(0, 1)
        Me.my_DateSelector.Name = "my_DateSelector"
        Me.my_DateSelector.Size = New System.Drawing.Size(411, 38)
        Me.my_DateSelector.TabIndex = 3
        Me.my_DateSelector.Value = New Date(CType(0, Long))
        '
        'myComboBox
        '
        Me.myComboBox.DisplayMember = "Text"
        Me.myComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.myComboBox.IntegralHeight = False
        Me.myComboBox.ItemHeight = 14
        Me.myComboBox.Location = New System.Drawing.Point(0, 1)
        Me.myComboBox.Margin = New System.Windows.Forms.Padding(0)
        Me.myComboBox.Name = "myComboBox"
        Me.myComboBox.Size = New System.Drawing.Size(411, 20)
        Me.myComboBox.TabIndex = 2
        '
        'myTextbox
        '
        Me.myTextbox.AcceptsReturn = True
        Me.myTextbox.AllowDrop = True
        Me.myTextbox.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.myTextbox.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.myTextbox.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.myTextbox.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.myTextbox.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.myTextbox.Border.Class = "TextBoxBorder"
        Me.myTextbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myTextbox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.myTextbox.Location = New System.Drawing.Point(0, 1)
        Me.myTextbox.Margin = New System.Windows.Forms.Padding(0)
        Me.myTextbox.Name = "myTextbox"
        Me.myTextbox.Size = New System.Drawing.Size(411, 38)
        Me.myTextbox.TabIndex = 0
        Me.myTextbox.TabStop = False
        '
        'myCheckBox
        '
        Me.myCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.myCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myCheckBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.myCheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.myCheckBox.Location = New System.Drawing.Point(0, 1)
        Me.myCheckBox.Name = "myCheckBox"
        Me.myCheckBox.Size = New System.Drawing.Size(411, 38)
        Me.myCheckBox.TabIndex = 1
        Me.myCheckBox.UseVisualStyleBackColor = False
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
        Me.pan_Container.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pan_Container.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.pan_Container.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pan_Container.Style.GradientAngle = 180
        Me.pan_Container.TabIndex = 10
        '
        'panLabelContainer
        '
        Me.panLabelContainer.CanvasColor = System.Drawing.SystemColors.Control
        Me.panLabelContainer.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.panLabelContainer.Dock = System.Windows.Forms.DockStyle.Left
        Me.panLabelContainer.Location = New System.Drawing.Point(0, 0)
        Me.panLabelContainer.Margin = New System.Windows.Forms.Padding(0)
        Me.panLabelContainer.Name = "panLabelContainer"
        Me.panLabelContainer.Size = New System.Drawing.Size(104, 40)
        Me.panLabelContainer.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panLabelContainer.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.panLabelContainer.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.panLabelContainer.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.panLabelContainer.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.panLabelContainer.Style.CornerDiameter = 3
        Me.panLabelContainer.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.panLabelContainer.Style.MarginLeft = 1
        Me.panLabelContainer.Style.MarginRight = 1
        Me.panLabelContainer.Style.TextTrimming = System.Drawing.StringTrimming.Character
        Me.panLabelContainer.TabIndex = 11
        Me.panLabelContainer.Text = "PanelEx1"
        '
        'multiField
        '
        Me.Controls.Add(Me.pan_Container)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "multiField"
        Me.Size = New System.Drawing.Size(520, 40)
        Me.panelControlsContainer.ResumeLayout(False)
        Me.pan_Container.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
