Imports DevComponents.DotNetBar

Namespace MinoNix
''' <summary>
''' A letter or document for the chosen contacts, written in the word-processor editor with the
''' contact fields inserted as merge fields. "Letters" makes one copy of the document per
''' recipient, each with his own fields, one after the other; "Document" goes back to the text
''' with its fields. Made with a report template (an .rtf file) and a list of contacts, the form
''' shows that report: the template once per contact, in the order of the list.
''' </summary>
Public Class form_DocumentHTML

    Private Const LettersData As String = "Letters"

    ''' <summary>
    ''' The contact whose fields the merge fields show; Nothing shows the field labels.
    ''' </summary>
    Private m_Contact As cls_Contact
    ''' <summary>
    ''' The contacts of the report and the position of the one being printed.
    ''' </summary>
    Private m_ReportKeys As ArrayList
    Private m_ReportIndex As Integer
    Private m_ReportTemplate As String = ""

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        editor.EditorStart("", "")
        editor.SetEditorMode(CType(0, WPDynamic.EditorMode), CType(0, WPDynamic.EditorXMode), CType(0, WPDynamic.EditorGUI), CType(0, WPDynamic.EditorGUI))
        editor.Memo.InitialDir = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        cbo_Fields.DisplayMember = "Label"
        For Each Field As cls_FieldProperty In g.Contact_Template.SortedFieldPropertiesByLabel()
            If Field.Label.Length > 0 Then cbo_Fields.Items.Add(Field)
        Next
        If cbo_Fields.Items.Count > 0 Then cbo_Fields.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The report of the given contacts (keys of Current_Pipeline.Contacts) made from the .rtf
    ''' template at TemplatePath, e.g. "Print Contacts".
    ''' </summary>
    Public Sub New(ByVal TemplatePath As String, ByVal ItemKeys As ArrayList)
        Me.New()
        m_ReportTemplate = TemplatePath
        LoadRecipients(ItemKeys)
        Me.Text = IO.Path.GetFileNameWithoutExtension(TemplatePath)
        If Not IO.File.Exists(TemplatePath) Then Exit Sub
        editor.Memo.LoadFromFile(TemplatePath, False, "RTF")
        m_ReportKeys = New ArrayList
        For Each Item As ListViewItem In ListView_Recipients.Items
            m_ReportKeys.Add(Item.Tag)
        Next
        m_ReportIndex = 0
        editor.Report.Command(2)
        m_ReportKeys = Nothing
        ' The report is the document of this form, to print or save.
        editor.Memo.LoadFromString(editor.Memo2.SaveToString(False, "RTF"), False, "RTF")
        editor.Memo2.Clear(False, False)
    End Sub

    ''' <summary>
    ''' Lists the contacts (keys of Current_Pipeline.Contacts) that the letters go to; an unknown
    ''' key is skipped.
    ''' </summary>
    Public Sub LoadRecipients(ByVal ContactKeys As ArrayList)
        ListView_Recipients.Items.Clear()
        If ContactKeys Is Nothing Then Exit Sub
        For Each Key As Object In ContactKeys
            Dim Contact As cls_Contact = CType(Current_Pipeline.Contacts(CStr(Key)), cls_Contact)
            If Contact Is Nothing Then Continue For
            Dim Item As New ListViewItem(Contact.Name_FullName)
            Item.SubItems.Add(Contact.EmailPrimary)
            Item.Tag = CStr(Key)
            ListView_Recipients.Items.Add(Item)
        Next
    End Sub

    Private Sub form_DocumentHTML_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_ReportTemplate.Length > 0 AndAlso Not IO.File.Exists(m_ReportTemplate) Then
            MessageBoxEx.Show(Me, "The report template " & m_ReportTemplate & " was not found.", "Print...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub btn_InsertField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_InsertField.Click
        Dim Field As cls_FieldProperty = TryCast(cbo_Fields.SelectedItem, cls_FieldProperty)
        If Field Is Nothing Then Exit Sub
        btn_Document_Click(sender, e)
        editor.Memo.TextCursor.InputField(Field.Index.ToString, Field.Label, False)
        editor.Memo.Activate()
    End Sub

    ''' <summary>
    ''' One copy of the document per listed contact, each filled with that contact's fields and
    ''' starting on a new page.
    ''' </summary>
    Private Sub btn_Merge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Merge.Click
        If ListView_Recipients.Items.Count = 0 Then
            MessageBoxEx.Show(Me, "There are no recipients.", "Letters...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        editor.Memo.RTFDataSelect("@@FIRST@@")
        editor.Memo.RTFDataDelete(LettersData)
        editor.Memo.RTFDataAdd(LettersData, LettersData)
        For Each Item As ListViewItem In ListView_Recipients.Items
            m_Contact = CType(Current_Pipeline.Contacts(CStr(Item.Tag)), cls_Contact)
            editor.Memo.MergeText("")
            editor.Memo.RTFDataAppendTo(LettersData, 1)
        Next
        m_Contact = Nothing
        editor.Memo.RTFDataSelect(LettersData)
        editor.Memo.ReformatAll(True, True)
    End Sub

    Private Sub btn_Document_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Document.Click
        editor.Memo.RTFDataSelect("@@FIRST@@")
    End Sub

    Private Sub btn_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Open.Click
        btn_Document_Click(sender, e)
        editor.Memo.Load(editor.Memo.InitialDir, "")
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        editor.Memo.SaveAs(editor.Memo.InitialDir, "")
    End Sub

    Private Sub btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Print.Click
        Try
            editor.Memo.Print()
        Catch ex As Exception
            MessageBoxEx.Show(Me, "Unable to print: " & ex.Message, "Print...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' A merge field named by a contact field number shows that field of the current contact, and
    ''' its label while there is none.
    ''' </summary>
    Private Sub editor_OnFieldGetText(ByVal Sender As Object, ByVal Editor As Integer, ByVal FieldName As String, ByVal Contents As WPDynamic.IWPFieldContents) Handles editor.OnFieldGetText
        If Not IsNumeric(FieldName) Then Exit Sub
        If m_Contact Is Nothing Then
            Contents.StringValue = g.Contact_Template.Label(CInt(FieldName))
        Else
            Contents.StringValue = CStr(m_Contact.DataFormatted(CInt(FieldName)))
        End If
    End Sub

    ''' <summary>
    ''' Each start of the report's band takes the next contact of the list; past the last one the
    ''' report ends.
    ''' </summary>
    Private Sub editor_OnReportState(ByVal Sender As Object, ByVal Name As String, ByVal State As Integer, ByVal Band As WPDynamic.IWPReportBand, ByRef Abort As Boolean) Handles editor.OnReportState
        If m_ReportKeys Is Nothing Then Exit Sub
        Select Case State
            Case 0 ' StartBand
                If m_ReportIndex >= m_ReportKeys.Count Then
                    m_Contact = Nothing
                    Abort = True
                Else
                    m_Contact = CType(Current_Pipeline.Contacts(CStr(m_ReportKeys(m_ReportIndex))), cls_Contact)
                End If
            Case 8 ' StartRecord
                m_ReportIndex += 1
        End Select
    End Sub

End Class
End Namespace
