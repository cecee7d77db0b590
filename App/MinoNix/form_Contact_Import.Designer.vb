Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Contact_Import
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_Contact_Import))
        Me.Wizard1 = New DevComponents.DotNetBar.Wizard()
        Me.getFile = New DevComponents.DotNetBar.WizardPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbtn_SelectTextFile = New DevComponents.DotNetBar.ButtonX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.assignColumnNames = New DevComponents.DotNetBar.WizardPage()
        Me.Control_Import2text1 = New MinoNix.control_Import2text()
        Me.exportContacts = New DevComponents.DotNetBar.WizardPage()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.rbtn_SaveContacts2Pipeline = New DevComponents.DotNetBar.ButtonX()
        Me.rbtn_MergeContacts = New DevComponents.DotNetBar.ButtonX()
        Me.Wizard1.SuspendLayout()
        Me.getFile.SuspendLayout()
        Me.assignColumnNames.SuspendLayout()
        Me.exportContacts.SuspendLayout()
        Me.SuspendLayout()
        '
        'Wizard1
        '
        Me.Wizard1.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Wizard1.BackgroundImage = CType(resources.GetObject("Wizard1.BackgroundImage"), System.Drawing.Image)
        Me.Wizard1.ButtonStyle = DevComponents.DotNetBar.eWizardStyle.Office2007
        Me.Wizard1.CancelButtonText = "Cancel"
        Me.Wizard1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard1.FinishButtonTabIndex = 3
        '
        '
        '
        Me.Wizard1.FooterStyle.BackColor = System.Drawing.Color.Transparent
        Me.Wizard1.FooterStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Wizard1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(129, Byte), Integer))
        '
        '
        '
        Me.Wizard1.HeaderCaptionFont = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Wizard1.HeaderDescriptionFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard1.HeaderDescriptionIndent = 62
        Me.Wizard1.HeaderDescriptionVisible = False
        Me.Wizard1.HeaderHeight = 90
        Me.Wizard1.HeaderImageAlignment = DevComponents.DotNetBar.eWizardTitleImageAlignment.Left
        '
        '
        '
        Me.Wizard1.HeaderStyle.BackColor = System.Drawing.Color.Transparent
        Me.Wizard1.HeaderStyle.BackColorGradientAngle = 90
        Me.Wizard1.HeaderStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Wizard1.HeaderStyle.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.Wizard1.HeaderStyle.BorderBottomWidth = 1
        Me.Wizard1.HeaderStyle.BorderColor = System.Drawing.SystemColors.Control
        Me.Wizard1.HeaderStyle.BorderLeftWidth = 1
        Me.Wizard1.HeaderStyle.BorderRightWidth = 1
        Me.Wizard1.HeaderStyle.BorderTopWidth = 1
        Me.Wizard1.HeaderStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Wizard1.HeaderStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Wizard1.HeaderStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.Wizard1.HeaderTitleIndent = 62
        Me.Wizard1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.Wizard1.Location = New System.Drawing.Point(0, 0)
        Me.Wizard1.Name = "Wizard1"
        Me.Wizard1.Size = New System.Drawing.Size(734, 712)
        Me.Wizard1.TabIndex = 0
        Me.Wizard1.WizardPages.AddRange(New DevComponents.DotNetBar.WizardPage() {Me.getFile, Me.assignColumnNames, Me.exportContacts})
        '
        'getFile
        '
        Me.getFile.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.getFile.BackColor = System.Drawing.Color.Transparent
        Me.getFile.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.getFile.Controls.Add(Me.Label2)
        Me.getFile.Controls.Add(Me.rbtn_SelectTextFile)
        Me.getFile.Controls.Add(Me.Label1)
        Me.getFile.InteriorPage = False
        Me.getFile.Location = New System.Drawing.Point(0, 0)
        Me.getFile.Name = "getFile"
        Me.getFile.NextButtonVisible = DevComponents.DotNetBar.eWizardButtonState.[True]
        Me.getFile.PageTitle = "Choose a text file to import..."
        Me.getFile.Size = New System.Drawing.Size(734, 666)
        Me.getFile.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.getFile.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.getFile.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.getFile.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(212, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(430, 40)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "This wizard guides you through importing contacts from text " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "files into " & _
            "Desktop Sales Office"
        '
        'rbtn_SelectTextFile
        '
        Me.rbtn_SelectTextFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_SelectTextFile.ColorTable = Global.DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.rbtn_SelectTextFile.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_SelectTextFile.Image = CType(resources.GetObject("rbtn_SelectTextFile.Image"), System.Drawing.Image)
        Me.rbtn_SelectTextFile.Location = New System.Drawing.Point(272, 238)
        Me.rbtn_SelectTextFile.Name = "rbtn_SelectTextFile"
        Me.rbtn_SelectTextFile.Size = New System.Drawing.Size(344, 171)
        Me.rbtn_SelectTextFile.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_SelectTextFile.TabIndex = 3
        Me.rbtn_SelectTextFile.Text = "Click here to select the contact (text) file you want to import"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(210, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(510, 92)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Welcome to the Import Contacts Wizard"
        '
        'assignColumnNames
        '
        Me.assignColumnNames.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.assignColumnNames.AntiAlias = False
        Me.assignColumnNames.BackColor = System.Drawing.Color.Transparent
        Me.assignColumnNames.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.assignColumnNames.Controls.Add(Me.Control_Import2text1)
        Me.assignColumnNames.Location = New System.Drawing.Point(7, 102)
        Me.assignColumnNames.Name = "assignColumnNames"
        Me.assignColumnNames.PageDescription = "Click on a column header to associate the data in the column with a Desktop Sales " & _
            "Office field. For example, assign a column holding last name information to the D" & _
            "esktop Sales Office field 'Last Name'"
        Me.assignColumnNames.PageHeaderImage = CType(resources.GetObject("assignColumnNames.PageHeaderImage"), System.Drawing.Image)
        Me.assignColumnNames.PageTitle = "Assign Fields and Columns"
        Me.assignColumnNames.Size = New System.Drawing.Size(720, 552)
        Me.assignColumnNames.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.assignColumnNames.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.assignColumnNames.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.assignColumnNames.TabIndex = 9
        '
        'Control_Import2text1
        '
        Me.Control_Import2text1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Control_Import2text1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_Import2text1.Location = New System.Drawing.Point(0, 0)
        Me.Control_Import2text1.MinimumSize = New System.Drawing.Size(590, 2)
        Me.Control_Import2text1.Name = "Control_Import2text1"
        Me.Control_Import2text1.ShowColumnPopupActionButtons = True
        Me.Control_Import2text1.Size = New System.Drawing.Size(720, 552)
        Me.Control_Import2text1.TabIndex = 0
        '
        'exportContacts
        '
        Me.exportContacts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.exportContacts.BackColor = System.Drawing.Color.Transparent
        Me.exportContacts.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.exportContacts.Controls.Add(Me.LabelX1)
        Me.exportContacts.Controls.Add(Me.rbtn_SaveContacts2Pipeline)
        Me.exportContacts.Controls.Add(Me.rbtn_MergeContacts)
        Me.exportContacts.Location = New System.Drawing.Point(7, 102)
        Me.exportContacts.Name = "exportContacts"
        Me.exportContacts.PageDescription = "Put these contacts into your current pipeline, save them to a pipeline file, or s" & _
            "ave them to a text file."
        Me.exportContacts.PageHeaderImage = CType(resources.GetObject("exportContacts.PageHeaderImage"), System.Drawing.Image)
        Me.exportContacts.PageTitle = "Save Your Contacts"
        Me.exportContacts.Size = New System.Drawing.Size(720, 552)
        Me.exportContacts.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.exportContacts.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.exportContacts.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.exportContacts.TabIndex = 11
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(441, 526)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(197, 23)
        Me.LabelX1.TabIndex = 3
        Me.LabelX1.Text = "Click Finish when you are done"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'rbtn_SaveContacts2Pipeline
        '
        Me.rbtn_SaveContacts2Pipeline.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_SaveContacts2Pipeline.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtn_SaveContacts2Pipeline.ColorTable = Global.DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.rbtn_SaveContacts2Pipeline.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_SaveContacts2Pipeline.Image = CType(resources.GetObject("rbtn_SaveContacts2Pipeline.Image"), System.Drawing.Image)
        Me.rbtn_SaveContacts2Pipeline.Location = New System.Drawing.Point(170, 189)
        Me.rbtn_SaveContacts2Pipeline.Name = "rbtn_SaveContacts2Pipeline"
        Me.rbtn_SaveContacts2Pipeline.Size = New System.Drawing.Size(381, 75)
        Me.rbtn_SaveContacts2Pipeline.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_SaveContacts2Pipeline.TabIndex = 1
        Me.rbtn_SaveContacts2Pipeline.Text = "Save the contacts in a pipeline file"
        Me.rbtn_SaveContacts2Pipeline.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'rbtn_MergeContacts
        '
        Me.rbtn_MergeContacts.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.rbtn_MergeContacts.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rbtn_MergeContacts.ColorTable = Global.DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.rbtn_MergeContacts.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_MergeContacts.Image = CType(resources.GetObject("rbtn_MergeContacts.Image"), System.Drawing.Image)
        Me.rbtn_MergeContacts.Location = New System.Drawing.Point(170, 109)
        Me.rbtn_MergeContacts.Name = "rbtn_MergeContacts"
        Me.rbtn_MergeContacts.Size = New System.Drawing.Size(381, 75)
        Me.rbtn_MergeContacts.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbtn_MergeContacts.TabIndex = 0
        Me.rbtn_MergeContacts.Text = "Add the contacts to the current pipeline"
        Me.rbtn_MergeContacts.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'form_Contact_Import
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 712)
        Me.Controls.Add(Me.Wizard1)
        Me.DoubleBuffered = True
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 600)
        Me.Name = "form_Contact_Import"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import Contacts..."
        Me.Wizard1.ResumeLayout(False)
        Me.getFile.ResumeLayout(False)
        Me.getFile.PerformLayout()
        Me.assignColumnNames.ResumeLayout(False)
        Me.exportContacts.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Wizard1 As DevComponents.DotNetBar.Wizard
    Friend WithEvents getFile As DevComponents.DotNetBar.WizardPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents assignColumnNames As DevComponents.DotNetBar.WizardPage
    Friend WithEvents rbtn_SelectTextFile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Control_Import2text1 As MinoNix.control_Import2text
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents exportContacts As DevComponents.DotNetBar.WizardPage
    Friend WithEvents rbtn_SaveContacts2Pipeline As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_MergeContacts As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
End Class
End Namespace
