Imports DevComponents.DotNetBar

Namespace MinoNix
''' <summary>
''' One e-mail to the chosen contacts. The body is written in the word-processor editor with the
''' contact fields inserted as merge fields; on Send each recipient gets the body merged with his
''' own fields, as HTML, through the SMTP settings in Options (cls_Shared.SMTP_Mail_Send).
''' The dialog returns OK once the sending ran and Cancel when nothing was sent.
''' </summary>
Public Class form_EmailHTML

    ''' <summary>
    ''' The contact whose fields the merge fields show while a message is made.
    ''' </summary>
    Private m_Contact As cls_Contact

    ''' <summary>
    ''' Messages that the mail server took in the last Send.
    ''' </summary>
    Friend SentMessages As Integer = 0

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        editor.EditorStart("", "")
        editor.SetEditorMode(CType(0, WPDynamic.EditorMode), CType(0, WPDynamic.EditorXMode), CType(0, WPDynamic.EditorGUI), CType(0, WPDynamic.EditorGUI))
        cbo_Fields.DisplayMember = "Label"
        For Each Field As cls_FieldProperty In g.Contact_Template.SortedFieldPropertiesByLabel()
            If Field.Label.Length > 0 Then cbo_Fields.Items.Add(Field)
        Next
        If cbo_Fields.Items.Count > 0 Then cbo_Fields.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists the contacts (keys of Current_Pipeline.Contacts) with the address each will be sent
    ''' to: the primary address, else the first one found in the contact. A contact without an
    ''' address is listed greyed and is left out on Send; an unknown key is skipped.
    ''' </summary>
    Public Sub LoadRecipients(ByVal ContactKeys As ArrayList)
        ListView_Recipients.Items.Clear()
        If ContactKeys Is Nothing Then Exit Sub
        For Each Key As Object In ContactKeys
            Dim Contact As cls_Contact = CType(Current_Pipeline.Contacts(CStr(Key)), cls_Contact)
            If Contact Is Nothing Then Continue For
            Dim Item As New ListViewItem(Contact.Name_FullName)
            Item.SubItems.Add(_Address(Contact))
            Item.Tag = CStr(Key)
            If Item.SubItems(1).Text.Length = 0 Then Item.ForeColor = SystemColors.GrayText
            ListView_Recipients.Items.Add(Item)
        Next
    End Sub

    Private Function _Address(ByVal Contact As cls_Contact) As String
        If Contact.EmailPrimary.Trim.Length > 0 Then Return Contact.EmailPrimary.Trim
        Dim Found As ArrayList = Contact.EmailList
        If Found.Count > 0 Then Return CStr(Found(0))
        Return ""
    End Function

    Private Sub btn_InsertField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_InsertField.Click
        Dim Field As cls_FieldProperty = TryCast(cbo_Fields.SelectedItem, cls_FieldProperty)
        If Field Is Nothing Then Exit Sub
        editor.Memo.TextCursor.InputField(Field.Index.ToString, Field.Label, False)
        editor.Memo.Activate()
    End Sub

    ''' <summary>
    ''' Sends the message to each listed contact with an address. A refused message can be skipped
    ''' (No) or ends the run (Cancel), as SMTP_Mail_Send asks.
    ''' </summary>
    Private Sub btn_Send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Send.Click
        If ListView_Recipients.Items.Count = 0 Then
            MessageBoxEx.Show(Me, "There are no recipients. Nothing has been sent.", "Send email...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If Not g.SMTP_IsReady() Then
            MessageBoxEx.Show(Me, "Your user information must provide your email address and mail server information in order to send mail.", "Send email...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        SentMessages = 0
        Dim Attempted As Integer = 0
        For Each Item As ListViewItem In ListView_Recipients.Items
            Dim SendTo As String = Item.SubItems(1).Text
            If SendTo.Length = 0 Then Continue For
            m_Contact = CType(Current_Pipeline.Contacts(CStr(Item.Tag)), cls_Contact)
            Attempted += 1
            ' The fields show this contact's values; Prepare makes the HTML body of that text.
            editor.Memo.MergeText("")
            Dim Mail As WPDynamic.IWPMapi = editor.MAPI
            Mail.Body = "<html>"
            Mail.Prepare(1, 0)
            Dim Result As DialogResult = g.SMTP_Mail_Send(SendTo, g.Settings.UserInfo.Email, txt_Subject.Text, "", "", Mail.Body, Mail.AttachmentList, New ArrayList, False)
            Mail.Command(1, "", "")
            If Result = DialogResult.OK Then
                SentMessages += 1
            ElseIf Result = DialogResult.Cancel Then
                Exit For
            End If
        Next
        m_Contact = Nothing
        Me.Cursor = Cursors.Default
        If Attempted = 0 Then
            MessageBoxEx.Show(Me, "None of the recipients has an email address. Nothing has been sent.", "Send email...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Me.DialogResult = If(SentMessages > 0, DialogResult.OK, DialogResult.Cancel)
        Me.Close()
    End Sub

    ''' <summary>
    ''' A merge field named by a contact field number shows that field of the contact being sent
    ''' to, and its label while the message is written.
    ''' </summary>
    Private Sub editor_OnFieldGetText(ByVal Sender As Object, ByVal Editor As Integer, ByVal FieldName As String, ByVal Contents As WPDynamic.IWPFieldContents) Handles editor.OnFieldGetText
        If Not IsNumeric(FieldName) Then Exit Sub
        If m_Contact Is Nothing Then
            Contents.StringValue = g.Contact_Template.Label(CInt(FieldName))
        Else
            Contents.StringValue = CStr(m_Contact.DataFormatted(CInt(FieldName)))
        End If
    End Sub

End Class
End Namespace
