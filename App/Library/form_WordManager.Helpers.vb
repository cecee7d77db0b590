Imports DevComponents.DotNetBar

Namespace MinoNix
''' <summary>
''' The constructor and the helpers that the Word Manager's code calls. The merge records are the
''' deals of the current pipeline; their letter, label and e-mail addresses come from the contacts
''' linked to each deal.
''' </summary>
Partial Public Class form_WordManager

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shows the pipeline that the records come from: its file in the caption, the first record as
    ''' the current one and the record count.
    ''' </summary>
    Private Sub Pipeline_Setup(ByVal ThePipeline As cls_Pipeline)
        If ThePipeline Is Nothing Then Exit Sub
        m_Current_View = IO.Path.GetFileNameWithoutExtension(ThePipeline.Location)
        If ThePipeline Is Current_Pipeline Then m_Current_Opp = pipeline_All.Record_By_Index(0)
        _Update_Mailing_Records_Info()
    End Sub

    ''' <summary>
    ''' Keeps the pipeline in use and the look of the window for the next start.
    ''' </summary>
    Private Sub _SaveSettings()
        If Current_Pipeline.Location.Length > 0 Then g.Settings.PipelinePath = Current_Pipeline.Location
        g.Settings.SaveSettings()
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Sets the ribbon's Office colour scheme by name (Blue, Black, Silver, else Vista glass), tinted
    ''' by Custom when it is a colour (not 0), and keeps both in the settings.
    ''' </summary>
    Private Sub _Set_OfficeStyle(ByVal Style As String, ByVal Custom As Integer)
        Dim Scheme As Rendering.eOffice2007ColorScheme
        Select Case Style
            Case "Blue" : Scheme = Rendering.eOffice2007ColorScheme.Blue
            Case "Black" : Scheme = Rendering.eOffice2007ColorScheme.Black
            Case "Silver" : Scheme = Rendering.eOffice2007ColorScheme.Silver
            Case Else
                Style = "Vista"
                Scheme = Rendering.eOffice2007ColorScheme.VistaGlass
        End Select
        ribbonControl1.Office2007ColorTable = Scheme
        If Custom <> 0 Then RibbonPredefinedColorSchemes.ChangeOffice2007ColorTable(Me, Scheme, Color.FromArgb(Custom))
        My.Settings.OfficeBaseStyle = Style
        My.Settings.OfficeCustomColor = Custom
    End Sub

    ''' <summary>
    ''' The ribbon keeps room below its tabs for the tallest of its bars.
    ''' </summary>
    Private Sub _Set_RibbonControl_Height()
        Dim Tallest As Integer = 0
        For Each Panel As Control In ribbonControl1.Controls
            For Each Bar As Control In Panel.Controls
                If TypeOf Bar Is RibbonBar Then Tallest = Math.Max(Tallest, DirectCast(Bar, RibbonBar).GetAutoSizeHeight())
            Next
        Next
        ribbonControl1.Height = Math.Max(ribbonControl1.Height, ribbonPanel_Home.Top + Tallest + ribbonControl1.Padding.Vertical)
    End Sub

    ''' <summary>
    ''' The editor's rulers and scroll bars.
    ''' </summary>
    Private Function _SetupEditorGUIValue() As WPDynamic.EditorGUI
        Return WPDynamic.EditorGUI.wpguiRuler Or WPDynamic.EditorGUI.wpguiVertRuler Or WPDynamic.EditorGUI.wpguiVertScrollBar Or WPDynamic.EditorGUI.wpguiHorzScrollBar
    End Function

    ''' <summary>
    ''' Fills Insert › Data Field with the fields of the deal template, each inserting its merge field
    ''' (named by the field number) at the cursor.
    ''' </summary>
    Private Sub _Setup_Template_Info()
        rbtn_Insert_Fields_DataFieldList.SubItems.Clear()
        For Each Field As cls_FieldProperty In g.Deal_Template.SortedFieldPropertiesByLabel()
            If Field.Label.Length = 0 Then Continue For
            Dim Item As New ButtonItem("rbtn_Field_" & Field.Index.ToString, Field.Label)
            Item.Tag = Field.Index
            AddHandler Item.Click, AddressOf _Insert_Field_Click
            rbtn_Insert_Fields_DataFieldList.SubItems.Add(Item)
        Next
    End Sub

    Private Sub _Insert_Field_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Item As ButtonItem = DirectCast(sender, ButtonItem)
        editor.CurrMemo.TextCursor.InputField(CStr(Item.Tag), Item.Text, False)
    End Sub

    ''' <summary>
    ''' Shows the sending alert (Cancel on it stops the sending) for the first message.
    ''' </summary>
    Private Sub _ShowSendAlert(ByVal SendTo As String, ByVal Subject As String, ByVal CurrentItemIndex As Integer, ByVal TotalItems As Integer)
        m_Alert_On_Send = New cls_Alert_SendingEmail
        m_Alert_On_Send.CaptionText = "Sending: " & Subject
        m_Alert_On_Send.Message(SendTo, CurrentItemIndex, TotalItems)
        m_Alert_On_Send.Show(False)
    End Sub

    ''' <summary>
    ''' Goes back to the document itself (not the merged or label text).
    ''' </summary>
    Private Sub _Show_First_Document()
        editor.CurrMemo.RTFDataSelect("@@FIRST@@")
        editor.CurrMemo.ReformatAll(True, True)
        m_Current_View = "Document"
    End Sub

    ''' <summary>
    ''' Shows the current record's position and the number of records, for example "3/12".
    ''' </summary>
    Private Sub _Update_Mailing_Records_Info()
        If pipeline_All.ListViewEx1.Items.Count = 0 Then
            lbl_Mailing_DataRecords_Count.Text = "No records"
        Else
            lbl_Mailing_DataRecords_Count.Text = pipeline_All.RecordIndex.ToString() & "/" & pipeline_All.ListViewEx1.Items.Count
        End If
        RibbonBar_Mailing_Records.Refresh()
    End Sub

    ''' <summary>
    ''' The contacts linked to a deal that are in the current pipeline.
    ''' </summary>
    Private Function _Linked_Contacts(ByVal Deal As cls_Opportunity) As ArrayList
        Dim Contacts As New ArrayList
        If Deal Is Nothing Then Return Contacts
        For Each Link As cls_Link In Deal.Links
            If Link.Type <> cls_Link.LinkType.Contact Then Continue For
            Dim Contact As cls_Contact = CType(Current_Pipeline.Contacts(Link.Location), cls_Contact)
            If Contact IsNot Nothing Then Contacts.Add(Contact)
        Next
        Return Contacts
    End Function

    ''' <summary>
    ''' The addresses an e-mail of the deal goes to: the primary address of each linked contact,
    ''' separated by commas ("" when none has one).
    ''' </summary>
    Private Function _EmailList(ByVal Deal As cls_Opportunity) As String
        Dim Addresses As New List(Of String)
        For Each Contact As cls_Contact In _Linked_Contacts(Deal)
            If Contact.EmailPrimary.Trim.Length > 0 Then Addresses.Add(Contact.EmailPrimary.Trim)
        Next
        Return String.Join(",", Addresses)
    End Function

    ''' <summary>
    ''' The text of the label fields Contact, Company and Address: those of the first contact linked
    ''' to the current record in record mode, the field name otherwise. Other names keep Shown.
    ''' </summary>
    Private Function _Linked_Contact_Field(ByVal FieldName As String, ByVal Shown As String) As String
        If FieldName <> "Contact" And FieldName <> "Company" And FieldName <> "Address" Then Return Shown
        If Not chk_Mailing_Options_Records.Checked Then Return FieldName
        Dim Contacts As ArrayList = _Linked_Contacts(m_Current_Opp)
        If Contacts.Count = 0 Then Return ""
        Dim Contact As cls_Contact = CType(Contacts(0), cls_Contact)
        Select Case FieldName
            Case "Contact"
                Return Contact.Name_FullName
            Case "Company"
                Return Contact.Company
            Case Else
                Dim Lines As New List(Of String)
                For Each Line As String In Split(cls_Address.LetterNameAddressHTML(Contact), "<br/>")
                    If Line.Length > 0 And Line <> Contact.Name_FullName Then Lines.Add(Line)
                Next
                Return String.Join(vbCrLf, Lines)
        End Select
    End Function

End Class
End Namespace
