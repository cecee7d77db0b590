' Lets the user settle on a website address in TextBox_URL by typing it, picking a stored URL
' link, or picking a template field whose value for a contact is used. AddFields and AddLinks fill
' the two dropdowns before the form is shown, and AddFields also keeps the contact that the field
' handler later reads. Picking a field with a non-empty value closes the dialog with OK at once.
Imports DevComponents.DotNetBar.Controls

Namespace MinoNix
Public Class form_WebsiteURL

    Dim Local_Opportunity As cls_Contact


    Public Sub AddFields(ByVal TheTemplate As cls_Template, ByVal TheItem As cls_Contact)
        If IsNothing(TheTemplate) Then Exit Sub

        Me.Local_Opportunity = TheItem

        ' Template labels are read at indexes 1 to 300, and empty labels are skipped so only named
        ' fields are offered.
        For Lp = 1 To 300
            If TheTemplate.Label(Lp).Length > 0 Then
                cbo_EmailWebsiteField.Items.Add(TheTemplate.Label(Lp))
            End If
        Next

        LabelX_Fields.Enabled = True
        cbo_EmailWebsiteField.Enabled = True
    End Sub

    Public Sub AddLinks(ByVal TheLinks As Collection)

        If IsNothing(TheLinks) Then Exit Sub
        If TheLinks.Count = 0 Then Exit Sub

        Dim TheLink As cls_Link
        ' Links whose Is_URL is False are left out, so the link list and its label are enabled
        ' only once a URL link has been added.
        For Each TheLink In TheLinks
            Select Case TheLink.Is_URL
                Case True
                    cbo_EmailWebsiteLink.Items.Add(TheLink)
                    cbo_EmailWebsiteLink.Enabled = True
                    Label_WebsiteLinks.Enabled = True
            End Select
        Next

    End Sub

    Private Sub cbo_EmailWebsiteLink_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_EmailWebsiteLink.SelectedValueChanged

        If IsNothing(cbo_EmailWebsiteLink.SelectedItem) Then Exit Sub

        Dim TheLink As cls_Link = CType(cbo_EmailWebsiteLink.SelectedItem, cls_Link)
        TextBox_URL.Text = TheLink.Location

    End Sub

    Private Sub cbo_EmailWebsiteField_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_EmailWebsiteField.SelectedValueChanged

        If IsNothing(cbo_EmailWebsiteField.SelectedItem) Then Exit Sub

        Dim TheFieldProperty As cls_FieldProperty
        Dim TheFieldTitle As String = CStr(cbo_EmailWebsiteField.SelectedItem)

        ' The field is looked up by its title in g.Contact_Template, and its Index picks the value
        ' from the contact stored by AddFields.
        TheFieldProperty = g.Contact_Template.GetFieldProperty(TheFieldTitle)
        If IsNothing(TheFieldProperty) Then Exit Sub
        TextBox_URL.Text = Local_Opportunity.Data(TheFieldProperty.Index)

        'Can we start the search?
        If TextBox_URL.TextLength > 0 Then
            ' Reuses the Continue handler, so a filled field ends the dialog with OK as if
            ' Continue were pressed.
            rbtn_Continue_Click(Me, New EventArgs())
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub rbtn_Continue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Continue.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub form_WebsiteURL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ActiveControl = TextBox_URL
        TextBox_URL.Focus()
    End Sub
End Class
End Namespace
