Namespace MinoNix
''' <summary>
''' What each label of the Word Manager's label merge holds: the document as it is (Use_Document),
''' or the chosen fields of the record, one a line: contact, company and address.
''' </summary>
Public Class form_Word_Label_Creator
    Inherits System.Windows.Forms.Form

    Friend WithEvents opt_Document As New RadioButton
    Friend WithEvents opt_Fields As New RadioButton
    Friend WithEvents chk_Contact As New CheckBox
    Friend WithEvents chk_Company As New CheckBox
    Friend WithEvents chk_Address As New CheckBox
    Friend WithEvents btn_OK As New Button
    Friend WithEvents btn_Cancel As New Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property Use_Document() As Boolean
        Get
            Return opt_Document.Checked
        End Get
    End Property

    Public ReadOnly Property Use_Contact() As Boolean
        Get
            Return opt_Fields.Checked And chk_Contact.Checked
        End Get
    End Property

    Public ReadOnly Property Use_Company() As Boolean
        Get
            Return opt_Fields.Checked And chk_Company.Checked
        End Get
    End Property

    Public ReadOnly Property Use_Address() As Boolean
        Get
            Return opt_Fields.Checked And chk_Address.Checked
        End Get
    End Property

    Private Sub InitializeComponent()
        opt_Fields.Text = "Labels with these fields of each record:"
        opt_Fields.Location = New Point(10, 10)
        opt_Fields.Size = New Size(290, 20)
        opt_Fields.Checked = True
        chk_Contact.Text = "Contact"
        chk_Contact.Location = New Point(30, 34)
        chk_Contact.Checked = True
        chk_Company.Text = "Company"
        chk_Company.Location = New Point(30, 56)
        chk_Company.Checked = True
        chk_Address.Text = "Address"
        chk_Address.Location = New Point(30, 78)
        chk_Address.Checked = True
        opt_Document.Text = "Labels with the document's text"
        opt_Document.Location = New Point(10, 106)
        opt_Document.Size = New Size(290, 20)
        btn_OK.Text = "OK"
        btn_OK.DialogResult = DialogResult.OK
        btn_OK.Location = New Point(130, 140)
        btn_OK.Size = New Size(80, 24)
        btn_Cancel.Text = "Cancel"
        btn_Cancel.DialogResult = DialogResult.Cancel
        btn_Cancel.Location = New Point(218, 140)
        btn_Cancel.Size = New Size(80, 24)
        Me.Controls.AddRange(New Control() {opt_Fields, chk_Contact, chk_Company, chk_Address, opt_Document, btn_OK, btn_Cancel})
        Me.AcceptButton = btn_OK
        Me.CancelButton = btn_Cancel
        Me.ClientSize = New Size(306, 172)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowIcon = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Labels..."
    End Sub
End Class
End Namespace
