''' <summary>
''' A modal dialog that collects a description, keywords and a public/private choice for a
''' definition, exposing them as properties that a caller can read after the dialog closes. Continue
''' and Cancel set the dialog result before closing, and the load handler may lock the choice to
''' public.
''' </summary>
Public Class form_SaveDefinition

Public Property Description() As String
        Get
            Return txt_Description.Text
        End Get
        Set(ByVal value As String)
            txt_Description.Text = value
        End Set
    End Property

    Public Property Keywords() As String
        Get
            Return txt_Keywords.Text
        End Get
        Set(ByVal value As String)
            txt_Keywords.Text = value
        End Set
    End Property

    Public Property Public_Definition() As Boolean
        Get
            Return CheckBoxX1.Checked
        End Get
        Set(ByVal value As Boolean)
            CheckBoxX1.Checked = value
            ' Keeps the second checkbox opposite the first, so setting the property picks one of
            ' the pair; the getter reads only CheckBoxX1.
            CheckBoxX2.Checked = Not value
        End Set
    End Property

    Private Sub rbtn_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Reset.Click

        ' Only the text fields are cleared; the public/private choice stays as it was.
        txt_Description.Text = ""
        txt_Keywords.Text = ""

    End Sub

    Private Sub rbtn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub rbtn_Continue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Continue.Click
        ' Setting DialogResult before closing lets a ShowDialog caller tell Continue from Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub form_SaveDefinition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ActiveControl = Me.txt_Description
        Me.txt_Description.Focus()

        ' When this login call returns False, the definition is forced to public and both boxes
        ' are disabled so the user cannot change it; otherwise the label names the upload target.
        If Not MinoNix.common.g.Storage.PersonalStorage_Login(True) Then
            Public_Definition() = True

            CheckBoxX1.Enabled = False
            CheckBoxX2.Enabled = False
        Else
            lbl_Connection.Text = "Uploading to " & MinoNix.common.g.Settings.WheelhouseName

        End If
    End Sub
End Class
