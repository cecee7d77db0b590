Namespace MinoNix
''' <summary>
''' The contact editor: one field editor for each field of the installed contact template, labelled
''' as the template labels it, and the contact's links. Update writes the fields into the contact,
''' stores it in the current pipeline and raises ItemEdited (and ItemNew for a new contact); Cancel
''' leaves the contact as it was.
''' </summary>
Public Class form_Contact
    Public Delegate Sub OpenLinkEventHandler(ByVal Link As cls_Link)
    Public Event OpenLink As OpenLinkEventHandler
    Public Event ItemEdited(ByVal TheContact As cls_Contact)
    Public Event ItemNew(ByVal TheContact As cls_Contact)

    ''' <summary>
    ''' True when the contact is not yet in the current pipeline; setting Contact sets it.
    ''' </summary>
    Public IsNew As Boolean = True

    Private m_Contact As cls_Contact
    Private m_Fields As New ArrayList

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property Contact() As cls_Contact
        Get
            Return m_Contact
        End Get
        Set(ByVal value As cls_Contact)
            IsNew = Not Current_Pipeline.ContainsContact(value.ID)
            Display_Item(value)
        End Set
    End Property

    ''' <summary>
    ''' Takes the title and the field labels from the installed contact template.
    ''' </summary>
    Public Sub Set_Labels()
        Me.Text = g.Contact_Template.LabelForContacts
        BuildFields()
    End Sub

    ''' <summary>
    ''' Builds one field editor for each template field, in index order. The sortable name, the
    ''' created and modified dates (set by the program) and the links (shown below) get none.
    ''' </summary>
    Public Sub BuildFields()
        panel_Fields.SuspendLayout()
        panel_Fields.Controls.Clear()
        m_Fields.Clear()
        For Each TheProperty As cls_FieldProperty In g.Contact_Template.SortedFieldPropertiesByIndex
            Select Case TheProperty.Index
                Case cls_ItemList.cls_Field.Properties_Contact.Name, cls_ItemList.cls_Field.Properties_Contact.Created,
                     cls_ItemList.cls_Field.Properties_Contact.Modified, cls_ItemList.cls_Field.Properties_Contact.Links
                    Continue For
            End Select
            Dim TheField As New control_Field
            TheField.Properties = TheProperty
            TheField.Index = TheProperty.Index
            TheField.Width = panel_Fields.ClientSize.Width - 25
            panel_Fields.Controls.Add(TheField)
            m_Fields.Add(TheField)
        Next
        panel_Fields.ResumeLayout(True)
        If Not IsNothing(m_Contact) Then _ShowFields()
    End Sub

    ''' <summary>
    ''' Shows the contact in the fields and its links below them.
    ''' </summary>
    Public Sub Display_Item(ByVal TheContact As cls_Contact)
        m_Contact = TheContact
        If m_Fields.Count = 0 Then BuildFields()
        _ShowFields()
        Control_Links_Display1.Links = New Collection
        For Each TheLink As cls_Link In TheContact.Links
            Control_Links_Display1.Links.Add(TheLink, TheLink.ID)
        Next
        Control_Links_Display1.Display()
    End Sub

    Private Sub _ShowFields()
        For Each TheField As control_Field In m_Fields
            TheField.Text = m_Contact.Data(TheField.Index)
        Next
        Me.Text = g.Contact_Template.LabelForContacts & ": " & m_Contact.Name_FullName
    End Sub

    Private Sub btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Update.Click
        For Each TheField As control_Field In m_Fields
            Select Case TheField.Index
                Case cls_ItemList.cls_Field.Properties_Contact.First
                    m_Contact.Name_First = TheField.Text
                Case cls_ItemList.cls_Field.Properties_Contact.Surname
                    m_Contact.Name_Surname = TheField.Text
                Case Else
                    m_Contact.Data(TheField.Index) = TheField.Text
            End Select
        Next
        m_Contact.Links = New Collection
        For Each TheLink As cls_Link In Control_Links_Display1.Links
            m_Contact.Links.Add(TheLink, TheLink.ID)
        Next
        m_Contact.DateModified = Now
        Current_Pipeline.ContactUpdate(m_Contact)
        If IsNew Then RaiseEvent ItemNew(m_Contact)
        RaiseEvent ItemEdited(m_Contact)
        IsNew = False
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub Control_Links_Display1_OpenLink(ByVal Link As cls_Link) Handles Control_Links_Display1.OpenLink
        RaiseEvent OpenLink(Link)
    End Sub
End Class
End Namespace
