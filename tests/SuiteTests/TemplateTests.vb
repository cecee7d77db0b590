Imports System.IO
Imports MinoNix
Imports SalesOfficeAdministrator
Imports Xunit

''' <summary>
''' The field templates: the administrator's Template tab (control_TemplateManager with its field
''' editor, as the main window joins them) and the desktop program's template editors.
''' </summary>
<Collection("Administrator")>
Public Class TemplateTests
    Implements IDisposable

    Private ReadOnly Host As New Form
    Private ReadOnly Tm As New control_TemplateManager
    Private ReadOnly Folder As String

    Public Sub New()
        Folder = Path.Combine(TempRoot(), "templates_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder)
        Host.Controls.Add(Tm)
        WithDialogs(Sub() Host.Show(), Function(f) DialogResult.OK)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Dispose()
    End Sub

    ''' <summary>Changes one contact field through the field editor, as the main window joins it.</summary>
    Private Function EditField(ByVal Index As Integer, ByVal Label As String, ByVal Type As String, ByVal Choices As String) As cls_FieldProperty
        Dim Editor As New control_TemplateFieldEditor
        Dim Changed As cls_FieldProperty = Nothing
        AddHandler Editor.Changed, Sub(p) Changed = p
        AddHandler Editor.Changed, AddressOf Tm.FieldPropertyChanged
        Editor.Edit(g.Contact_Template.FieldProperties(Index.ToString))
        Part(Of Object)(Editor, "txt_Name").Text = Label
        Part(Of ComboBox)(Editor, "cbo_Type").SelectedItem = Type
        If Choices IsNot Nothing Then
            WithDialogs(Sub() Click(Editor, "txt_List_ButtonCustomClick"),
                        Function(f)
                            CType(f, form_ListEditor).DelimitedList = Choices
                            Return DialogResult.OK
                        End Function)
        End If
        Click(Editor, "rbtn_Change_Click")
        Editor.Dispose()
        Return Changed
    End Function

    ''' <summary>New: both templates go back to their built-in fields.</summary>
    <Fact>
    Public Sub NewTemplateHasTheDefaultFields()
        EditField(201, "Changed", "Text", Nothing)
        Tm.IsDirty = False
        WithDialogs(Sub() Click(Tm, "rbtn_File_New_Click"), Function(f) DialogResult.OK)
        Dim Defaults As New cls_Template
        Defaults.SetContactFieldProperties()
        Assert.Equal(Defaults.Label(201), g.Contact_Template.Label(201))
        Assert.Equal(Defaults.FieldProperties.Count, g.Contact_Template.FieldProperties.Count)
        Assert.False(Tm.IsDirty)
    End Sub

    ''' <summary>A list field added in the field editor is saved (Save As) and opened again with the same fields.</summary>
    <Fact>
    Public Sub AddedListFieldSurvivesSaveAsAndOpen()
        Dim NewField As cls_FieldProperty = EditField(201, "Colour", "List Of Choices", "Red^Green^Blue")
        Assert.Equal(cls_FieldProperty.TypeOfField.ListOfChoices, NewField.Type)
        Tm.TemplateName = "Colours"
        Dim Saved As String() = g.Contact_Template.SortedFieldPropertiesByIndex().Cast(Of cls_FieldProperty).Select(Function(p) p.ToString).ToArray
        Dim File1 As String = Path.Combine(Folder, "colours.template")
        WithDialogs(Sub() Click(Tm, "rbtn_SaveAs_Click"), Function(f) If(TypeOf f Is form_ListEditor, Nothing, If(f.Text = "Save As", FileDialog(f, File1), DialogResult.OK)))
        Assert.True(File.Exists(File1))

        WithDialogs(Sub() Click(Tm, "rbtn_File_New_Click"), Function(f) DialogResult.No)
        Assert.NotEqual("Colour", g.Contact_Template.Label(201))
        WithDialogs(Sub() Click(Tm, "rbtn_File_Open_Click"), Function(f) If(f.Text = "Open", FileDialog(f, File1), DialogResult.OK))

        Assert.Equal(Saved, g.Contact_Template.SortedFieldPropertiesByIndex().Cast(Of cls_FieldProperty).Select(Function(p) p.ToString).ToArray)
        Assert.Equal("Colour", g.Contact_Template.Label(201))
        Assert.Equal(cls_FieldProperty.TypeOfField.ListOfChoices, g.Contact_Template.Type(201))
        Assert.Equal("Red^Green^Blue", g.Contact_Template.DelimitedList(201))
        Assert.Equal("Colours", Tm.TemplateName)
    End Sub

    ''' <summary>Save writes the open file again; Install puts the template where Open Installed and the desktop program read it.</summary>
    <Fact>
    Public Sub SaveInstallAndOpenInstalled()
        Dim File1 As String = Path.Combine(Folder, "saved.template")
        File.WriteAllText(File1, "")
        SetPart(Tm, "m_CurrentTemplatePath", File1)
        EditField(202, "Region", "Text", Nothing)
        WithDialogs(Sub() Click(Tm, "rbtn_File_Save_Click"), Function(f) DialogResult.OK)
        Assert.Contains("Region", File.ReadAllText(File1))
        Assert.False(Tm.IsDirty)

        WithDialogs(Sub() Click(Tm, "rbtn_File_Save_Install_Click"), Function(f) If(f.Text.StartsWith("I n s t a l l"), DialogResult.Yes, DialogResult.OK))
        Assert.True(File.Exists(g.Contact_Template.InstalledTemplateFilename()))
        EditField(202, "Something else", "Text", Nothing)
        WithDialogs(Sub() Click(Tm, "rbtn_Computer_OpenInstalled_Click"), Function(f) DialogResult.No)
        Assert.Equal("Region", g.Contact_Template.Label(202))

        Dim Desktop As New dataset_Template_10
        Assert.True(New cls_Template().LoadInstalledTemplate(Desktop))
        Assert.True(Desktop.F.Rows.Count > 0)
    End Sub

    ''' <summary>New after a file was open: Save asks for a file and leaves the open one as it was; a save that fails leaves the template changed.</summary>
    <Fact>
    Public Sub NewTemplateSavesToANewFileAndAFailedSaveStaysChanged()
        Dim File1 As String = Path.Combine(Folder, "opened.template")
        File.WriteAllText(File1, "kept")
        SetPart(Tm, "m_CurrentTemplatePath", File1)
        Tm.IsDirty = False
        WithDialogs(Sub() Click(Tm, "rbtn_File_New_Click"), Function(f) DialogResult.OK)
        Dim Seen = WithDialogs(Sub() Click(Tm, "rbtn_File_Save_Click"), Function(f) If(f.Text = "Save As", DialogResult.Cancel, DialogResult.OK))
        Assert.Contains(Seen, Function(f) f.Text = "Save As")
        Assert.Equal("kept", File.ReadAllText(File1))

        SetPart(Tm, "m_CurrentTemplatePath", Folder)
        EditField(202, "Region", "Text", Nothing)
        WithDialogs(Sub() Click(Tm, "rbtn_File_Save_Click"), Function(f) DialogResult.OK)
        Assert.True(Tm.IsDirty)
    End Sub

    ''' <summary>A template file that does not parse is reported on load, and Save then asks for a file instead of writing over it.</summary>
    <Fact>
    Public Sub BrokenTemplateFileIsReportedAndNotSavedOver()
        Dim File1 As String = Path.Combine(Folder, "broken.template")
        File.WriteAllText(File1, "<broken")
        Dim Seen = WithDialogs(Sub() Tm.LoadTemplate(File1), Function(f) DialogResult.OK)
        Assert.Contains(Seen, Function(f) f.Text.StartsWith("O p e n"))
        Seen = WithDialogs(Sub() Tm.Save(), Function(f) If(f.Text = "Save As", DialogResult.Cancel, DialogResult.OK))
        Assert.Contains(Seen, Function(f) f.Text = "Save As")
        Assert.Equal("<broken", File.ReadAllText(File1))
    End Sub

    ''' <summary>Reset of a field that the built-in template lacks (deal field 215) says so and changes nothing.</summary>
    <Fact>
    Public Sub ResetOfAFieldTheDefaultsLackSaysSo()
        Dim Editor As New control_TemplateFieldEditor
        Dim Changed As cls_FieldProperty = Nothing
        AddHandler Editor.Changed, Sub(p) Changed = p
        Editor.Edit(New cls_FieldProperty(215, True, False, 0, "Extra", cls_FieldProperty.TypeOfField.Text, cls_FieldProperty.ValidationMethod.None, "", ""))
        Dim Seen = WithDialogs(Sub() Click(Editor, "rbtn_Reset_Click"), Function(f) DialogResult.OK)
        Assert.Single(Seen)
        Assert.Null(Changed)
        Editor.Dispose()
    End Sub

    ''' <summary>The main window's ribbon at that window's size, with the template bars joined as Load joins them: the drop-down button of a collapsed bar.</summary>
    Private Function CollapsedBar(ByVal Main As form_SalesOfficeAdministrator, ByVal Bar As String) As ToolStripDropDownItem
        Dim Ribbon = Part(Of DevComponents.DotNetBar.RibbonControl)(Main, "RibbonControl1")
        Host.ClientSize = Main.ClientSize
        Host.Controls.Add(Ribbon)
        Dim Merge = Part(Of DevComponents.DotNetBar.RibbonBarMergeContainer)(Tm, "RibbonBarMergeContainer_TemplateEditor")
        Merge.MergeIntoRibbonTabItemName = Part(Of DevComponents.DotNetBar.RibbonTabItem)(Main, "RibbonTabItem_Template").Name
        Merge.MergeRibbonBars(Ribbon)
        Application.DoEvents()
        Return CType(Part(Of Control)(Tm, Bar).Controls.OfType(Of ToolStrip).Single(Function(t) t.Visible).Items(0), ToolStripDropDownItem)
    End Function

    ''' <summary>At the main window's opening size the Computer bar is collapsed; Open in its drop-down opens a file, as Open does in the bar.</summary>
    <Fact>
    Public Sub CollapsedComputerBarsOpenOpensAFile()
        Dim Main As New form_SalesOfficeAdministrator
        Dim Computer = CollapsedBar(Main, "RibbonBar1")
        Computer.ShowDropDown()
        Tm.IsDirty = False
        Dim Seen = WithDialogs(Sub() Computer.DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Open").PerformClick(), Function(f) DialogResult.Cancel)
        Assert.Contains(Seen, Function(f) f.Text = "Open")
        Main.Dispose()
    End Sub

    ''' <summary>At 800 px the Template Properties bar is collapsed: its drop-down opened a second time still shows its Name box.</summary>
    <Fact>
    Public Sub CollapsedBarsTextBoxShowsAgainOnTheNextOpening()
        Dim Main As New form_SalesOfficeAdministrator With {.ClientSize = New Size(800, 588)}
        Dim Properties = CollapsedBar(Main, "RibbonBar3")
        Dim Name = Part(Of DevComponents.DotNetBar.TextBoxItem)(Tm, "txt_TemplateName").TextBox
        Properties.ShowDropDown()
        Properties.HideDropDown()
        Properties.ShowDropDown()
        Dim Shown = Properties.DropDown.Contains(Name) AndAlso Name.Visible
        Properties.HideDropDown()
        Assert.True(Shown)
        Main.Dispose()
    End Sub

    ''' <summary>A field with e-mail validation refuses a value that is no e-mail address.</summary>
    <Fact>
    Public Sub EmailFieldRefusesAValueThatIsNoAddress()
        Dim Field As New multiField
        Field.FieldProperties = New cls_FieldProperty(301, False, False, 1, "E-mail", cls_FieldProperty.TypeOfField.Text, cls_FieldProperty.ValidationMethod.EMailType, "", "")
        Dim Validator = Part(Of DevComponents.DotNetBar.Validator.SuperValidator)(Field, "SuperValidator1")
        Dim Box As Control = Part(Of Control)(Field, "myTextBox")
        Field.Text = "john.doe at example"
        Assert.False(Validator.Validate(Box))
        Field.Text = "john.doe@example.com"
        Assert.True(Validator.Validate(Box))
        Field.Dispose()
    End Sub

    ''' <summary>A decimal field once shown as a percentage takes an ordinary amount again as currency.</summary>
    <Fact>
    Public Sub DecimalFieldTakesAnAmountAfterPercentage()
        Dim Field As New multiField
        Field.FieldProperties = New cls_FieldProperty(302, False, False, 1, "Rate", cls_FieldProperty.TypeOfField._Decimal, cls_FieldProperty.ValidationMethod.PercentageType, "", "")
        Field.FieldProperties = New cls_FieldProperty(302, False, False, 1, "Amount", cls_FieldProperty.TypeOfField._Decimal, cls_FieldProperty.ValidationMethod.CurrencyType, "", "")
        Field.Text = "250"
        Assert.Equal(250.0, Part(Of DevComponents.Editors.DoubleInput)(Field, "myNumericDouble").Value)
        Field.Dispose()
    End Sub

    ''' <summary>A percentage field reads back in whole percent, and that text sets the same percentage again.</summary>
    <Fact>
    Public Sub PercentageFieldReadsBackInWholePercent()
        Dim Field As New multiField
        Field.FieldProperties = New cls_FieldProperty(303, False, False, 1, "Discount", cls_FieldProperty.TypeOfField._Decimal, cls_FieldProperty.ValidationMethod.PercentageType, "", "")
        Field.Text = "5%"
        Assert.Equal("5", Field.Text)
        Field.Text = Field.Text
        Assert.Equal(0.05, Part(Of DevComponents.Editors.DoubleInput)(Field, "myNumericDouble").Value, 9)
        Field.Dispose()
    End Sub

    ''' <summary>A text field holding a whole name gives its suffix, not its salutation.</summary>
    <Fact>
    Public Sub TextFieldGivesTheSuffixOfTheName()
        Dim Field As New multiField
        Field.FieldProperties = New cls_FieldProperty(304, False, False, 1, "Name", cls_FieldProperty.TypeOfField.Text, cls_FieldProperty.ValidationMethod.None, "", "")
        Field.Text = "Dr. John Smith Ph.D."
        Assert.Equal("Ph.D.", Field.Suffix)
        Field.Dispose()
    End Sub

    ''' <summary>The contact template exported to CSV: one quoted field definition a line.</summary>
    <Fact>
    Public Sub ContactTemplateExportsToCsv()
        Dim Csv As String = Path.Combine(Folder, "contact.csv")
        Assert.True(g.Contact_Template.ExportToCSVFile(Csv))
        Dim Lines As String() = File.ReadAllLines(Csv)
        Assert.Equal(g.Contact_Template.FieldProperties.Count, Lines.Length)
        Dim First As New cls_FieldProperty
        First.FromString(Lines(0).Trim(""""c))
        Assert.Equal(g.Contact_Template.Label(First.Index), First.Label)
    End Sub

    ''' <summary>A file that cannot be written is reported, not exported.</summary>
    <Fact>
    Public Sub ContactTemplateExportToAMissingFolderFails()
        Assert.False(g.Contact_Template.ExportToCSVFile(Path.Combine(Folder, "missing", "contact.csv")))
    End Sub

    ''' <summary>The built-in templates: the summary names the template and its version, the deal Source offers its sources, an appointment ends on a date and has its Milestone field.</summary>
    <Fact>
    Public Sub BuiltInTemplatesSummaryAndFields()
        Dim Contact As New cls_Template
        Contact.SetContactFieldProperties()
        Assert.Contains("Template: <b>Business2Business</b>", CStr(Contact.Summary_html()))
        Assert.Contains("Version: <b>12</b>", CStr(Contact.Summary_html()))
        Dim Deal As New cls_Template
        Deal.SetDealFieldProperties()
        Assert.Equal("Advertisement^Internet^Campaign^Trade Show^Call In^Prospecting^Cold Call^Reference", Deal.DelimitedList(213))
        Dim Appointment As New cls_Template
        Appointment.SetAppointTasklFieldProperties()
        Assert.Equal(cls_FieldProperty.TypeOfField.DateField, Appointment.Type(102))
        Assert.Equal("Milestone", Appointment.Label(105))
    End Sub

    ''' <summary>The desktop program's options install a template file, and reset the template to the built-in one.</summary>
    <Fact>
    Public Sub DesktopOptionsInstallATemplateFileAndReset()
        g.Contact_Template.Label(204) = "From a file"
        Dim Ds As New dataset_Template_10
        g.Deal_Template.Add2TemplateDataSet(Ds, True)
        g.Contact_Template.Add2TemplateDataSet(Ds, True)
        Dim File1 As String = Path.Combine(Folder, "file.template")
        Ds.WriteXml(File1)
        g.Contact_Template.SetContactFieldProperties()

        Dim Options As New form_Options
        WithDialogs(Sub() Click(Options, "rbtn_Template_Choose_Click"), Function(f) If(f.Text = "Open", FileDialog(f, File1), DialogResult.OK))
        Assert.Equal("From a file", g.Contact_Template.Label(204))
        Assert.Contains("From a file", File.ReadAllText(g.Contact_Template.InstalledTemplateFilename()))

        WithDialogs(Sub() Click(Options, "rbtn_Template_Reset_Click"), Function(f) DialogResult.OK)
        Dim Defaults As New cls_Template
        Defaults.SetContactFieldProperties()
        Assert.Equal(Defaults.Label(204), g.Contact_Template.Label(204))
        Options.Dispose()
    End Sub

    ''' <summary>The desktop program's template editor installs a changed template name.</summary>
    <Fact>
    Public Sub DesktopTemplateEditorInstallsTheTemplate()
        Dim Editor As New form_TemplateEditor
        WithDialogs(Sub() Editor.Show(), Function(f) DialogResult.OK)
        Part(Of Control)(Editor, "txt_TemplateName").Text = "Desktop edit"
        WithDialogs(Sub() Click(Editor, "rbtn_TemplateDone_Click"), Function(f) DialogResult.OK)
        Assert.Equal("Desktop edit", g.Contact_Template(cls_Template.TemplateIndexes.TemplateName))
        Dim Installed As New dataset_Template_10
        Call New cls_Template().LoadInstalledTemplate(Installed)
        Dim Check As New cls_Template
        Check.ClearProperties()
        Check.FromDataSet(Installed, False, True)
        Assert.Equal("Desktop edit", Check(cls_Template.TemplateIndexes.TemplateName))
        Editor.Dispose()
    End Sub

    ''' <summary>The desktop program's template editor keeps a renamed contact tab, or a changed help URL, each changed alone: the editor opened again shows it.</summary>
    <Fact>
    Public Sub DesktopTemplateEditorKeepsATabNameOrHelpURLChangedAlone()
        For Each Change As String() In {New String() {"txt_Contact_TabName_1", "Family"}, New String() {"txt_HelpURL", "http://help.example/ours"}}
            Dim Editor As New form_TemplateEditor
            WithDialogs(Sub() Editor.Show(), Function(f) DialogResult.OK)
            Part(Of Control)(Editor, Change(0)).Text = Change(1)
            WithDialogs(Sub() Click(Editor, "rbtn_TemplateDone_Click"), Function(f) DialogResult.OK)
            Editor.Dispose()
            Dim Again As New form_TemplateEditor
            WithDialogs(Sub() Again.Show(), Function(f) DialogResult.OK)
            Assert.Equal(Change(1), Part(Of Control)(Again, Change(0)).Text)
            Again.Dispose()
        Next
    End Sub

    ''' <summary>A data form's field: its property editor renames the field and installs the template.</summary>
    <Fact>
    Public Sub DataFormFieldEditorRenamesTheFieldAndInstalls()
        Dim Field As New control_Field
        Field.Properties = g.Contact_Template.FieldProperties("203")
        WithDialogs(Sub() Field.EditFieldProperty(),
                    Function(f)
                        Dim Editor = Part(Of control_FieldEditor)(f, "Control_TemplateFieldEditor1")
                        Part(Of Control)(Editor, "txt_Name").Text = "Pastime"
                        Click(Editor, "rbtn_Change_Click")
                        Return Nothing
                    End Function)
        Assert.Equal("Pastime", g.Contact_Template.Label(203))
        Dim Installed As New dataset_Template_10
        Call New cls_Template().LoadInstalledTemplate(Installed)
        Dim Check As New cls_Template
        Check.ClearProperties()
        Check.FromDataSet(Installed, False, True)
        Assert.Equal("Pastime", Check.Label(203))
        Field.Dispose()
    End Sub
End Class
