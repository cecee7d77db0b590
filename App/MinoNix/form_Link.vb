Imports DevComponents.DotNetBar

Namespace MinoNix
''' <summary>
''' Asks for one link of a deal: a web page or file typed in or browsed for, or a contact or deal
''' of the current pipeline picked from the link pickers.
''' </summary>
Public Class form_Link

    Private m_Link As cls_Link

    ''' <summary>
    ''' The link chosen; Nothing until OK was accepted.
    ''' </summary>
    Public Function Link_Retrieve() As cls_Link
        Return m_Link
    End Function

    ''' <summary>
    ''' A typed location needs text; a web address (http, https, www) makes a web link and
    ''' anything else a file link. The description defaults to the location.
    ''' </summary>
    Public Function Link_FromText(ByVal Description As String, ByVal Location As String) As Boolean
        If Location.Trim.Length = 0 Then Return False
        Dim IsWeb As Boolean = Location.StartsWith("http", StringComparison.OrdinalIgnoreCase) Or Location.StartsWith("www.", StringComparison.OrdinalIgnoreCase)
        m_Link = New cls_Link(Location.Trim, IIf(Description.Trim.Length = 0, Location.Trim, Description.Trim), IIf(IsWeb, cls_Link.LinkType.Webpage, cls_Link.LinkType.File), IsWeb, cls_Link.StateType.Untested)
        Return True
    End Function

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        If Not Link_FromText(txt_Description.Text, txt_Location.Text) Then
            MessageBoxEx.Show(Me, "Type a web address or a file, or pick a contact or deal.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        _Close_OK()
    End Sub

    Private Sub btn_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_File.Click
        Dim Dlg As New OpenFileDialog
        If Dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then txt_Location.Text = Dlg.FileName
        Dlg.Dispose()
    End Sub

    Private Sub btn_Contact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Contact.Click
        Dim Picker As New form_link_2Contacts
        Picker.Control_Contact_Display1.Display_Items()
        If Picker.ShowDialog(Me) = Windows.Forms.DialogResult.OK AndAlso Picker.Control_Contact_Display1.SelectedItemKeys.Count > 0 Then
            Dim TheContact As cls_Contact = Current_Pipeline.ContactFind(Picker.Control_Contact_Display1.SelectedItemKeys(0))
            If Not IsNothing(TheContact) Then
                m_Link = TheContact.Link
                _Close_OK()
            End If
        End If
        Picker.Dispose()
    End Sub

    Private Sub btn_Deal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Deal.Click
        Dim Picker As New form_Link_2Deals
        Picker.Control_Pipeline_Display1.Display_Items()
        If Picker.ShowDialog(Me) = Windows.Forms.DialogResult.OK AndAlso Picker.Control_Pipeline_Display1.SelectedItemKeys.Count > 0 Then
            m_Link = CType(Current_Pipeline.Opportunities(Picker.Control_Pipeline_Display1.SelectedItemKeys(0)), cls_Opportunity).Link
            _Close_OK()
        End If
        Picker.Dispose()
    End Sub

    Private Sub _Close_OK()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
End Namespace
