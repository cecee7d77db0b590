' Applies bulk changes to the items selected in a contact display control's list view: a rating, a
' progress percentage, a template field value or a journal entry. The caller must set
' Contact_Template and Contact_Display_Control before the form loads, because Load fills the combo
' boxes from the template and every handler calls into the display control. Each change goes
' through a Set… method on that control, and focus is then handed back to its list view.
Imports DevComponents.DotNetBar
Namespace MinoNix
Public Class form_Contact_Change
    ''' <summary>
    ''' Seven descriptions ordered from worst to best, indices 0 to 6.
    ''' </summary>
    Public RatingDescription() As String = {"Worst Possible", _
                                            "Very Negative", _
                                            "Negative", _
                                            "Neutral", _
                                            "Positive", _
                                            "Very Positive", _
                                            "Best Possible"}

    ''' <summary>
    ''' Supplies the labels for the combo boxes and maps a chosen label back to its field index.
    ''' </summary>
    Public Contact_Template As cls_Template
    Public Contact_Display_Control As control_Contact_Display
    Private m_address As New cls_Address

#Region "CURRENT CONTACT"
#Region "Load Labels to Combo Boxes"

    ''' <summary>
    ''' With no template, the method exits before clearing, so both combo boxes keep whatever items
    ''' they already had.
    ''' </summary>
    Private Sub _LoadLabels2Control(ByVal TheTemplate As cls_Template)
        If TheTemplate Is Nothing Then Exit Sub
        cbo_Fields.Items.Clear()
        cbo_Journal.Items.Clear()


        ' Scans template indices 1 to 300 and lists every one with a non-empty label.
        For i As Integer = 1 To 300
            If TheTemplate.Label(i).Length > 0 Then
                ' These three indices are the ones the journal box maps to, so they are left out
                ' of the plain field list.
                If i <> 114 And i <> 130 And i <> 131 Then
                    cbo_Fields.Items.Add(TheTemplate.Label(i))
                End If
            End If
        Next

        ' Item order matters: the journal handler maps positions 0, 1 and 2 to indices 114, 130
        ' and 131.
        cbo_Journal.Items.Add("Journal")
        cbo_Journal.Items.Add(TheTemplate.Label(cls_ItemList.cls_Field.Properties_Contact.Journal1))
        cbo_Journal.Items.Add(TheTemplate.Label(cls_ItemList.cls_Field.Properties_Contact.Journal2))

    End Sub


#End Region
#End Region

#Region "Change Progress"

    Private Sub SliderItemFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderItemFrom.ValueChanged
        Try
            ' Shows the value as a percentage in the slider text, for example 40 becomes "40%".
            SliderItemFrom.Text = SliderItemFrom.Value.ToString & "%"

            RibbonBarProgress.Refresh()
            Contact_Display_Control.ListView_Items.Focus()
        Catch ex As Exception

        End Try
    End Sub

#End Region
#Region "Form Load"
    Private Sub form_Contact_Change_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
#Region "Load conboboxes and lables"
        _LoadLabels2Control(Contact_Template)

#End Region


#Region "Display details"
        Try
            ' For three selected items, the title becomes "Change... [3 items selected]"; the Try
            ' keeps a missing display control from stopping the load.
            Me.Text = "Change... [" & (Contact_Display_Control.ListView_Items.SelectedItems.Count).ToString & " items selected]"
        Catch ex As Exception

        End Try
#End Region
    End Sub
#End Region
#Region "Focus"


    Private Sub form_Contact_Change_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Contact_Display_Control.ListView_Items.Focus()
    End Sub

    Private Sub RibbonBar1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonBarProgress.MouseHover, RibbonBar3.MouseHover, RibbonBar5.MouseHover, RibbonBar6.MouseHover
        Contact_Display_Control.ListView_Items.Focus()
    End Sub

#End Region

#Region "Shown"
    Private Sub form_Contact_Change_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        Contact_Display_Control.ListView_Items.Focus()
    End Sub
#End Region

#Region "Rating"
    Private Sub rbtn_Rating_Change_Click(sender As System.Object, e As System.EventArgs) Handles rbtn_Rating_Change.Click
        Contact_Display_Control.SetSelected_Rating(Me.RatingItem1.Rating)
        Contact_Display_Control.ListView_Items.Focus()
    End Sub
#End Region
#Region "Progress"
    Private Sub rbtn_Progress_Change_Click(sender As System.Object, e As System.EventArgs) Handles rbtn_Progress_Change.Click
        Contact_Display_Control.SetSelected_Progress(Me.SliderItemFrom.Value)
        Contact_Display_Control.ListView_Items.Focus()
    End Sub
#End Region
#Region "Data Field"

    Private Sub rbtn_Field_Change_Click(sender As System.Object, e As System.EventArgs) Handles rbtn_Field_Change.Click
        If cbo_Fields.SelectedItem Is Nothing Then
            MessageBoxEx.Show("You must select a field to change", "Change a field...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Turns the chosen label back into its template index, and writes the text box value into
        ' that field on the selected items.
        Contact_Display_Control.SetSelectedFieldValue(Contact_Template.IndexFromLabel(CStr(cbo_Fields.SelectedItem)), txt_Field.Text)
        Contact_Display_Control.ListView_Items.Focus()
    End Sub
#End Region

#Region "Journal"

    Private Sub rbtn_Journal_AddEntry_Click(sender As System.Object, e As System.EventArgs) Handles rbtn_Journal_AddEntry.Click
        If cbo_Journal.SelectedItem Is Nothing Then
            MessageBoxEx.Show("You must select a journal", "Add a journal entry...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' SelectedIndex is zero-based and Choose is one-based, so index 0 gives 114, index 1 gives
        ' 130 and index 2 gives 131.
        Contact_Display_Control.SetSelected_JournalEntry(Choose(cbo_Journal.SelectedIndex + 1, 114, 130, 131), txtJournalEntry.Text)

        Contact_Display_Control.ListView_Items.Focus()
    End Sub
#End Region

#Region "Continue"

    Private Sub rbtn_Continue_Click(sender As System.Object, e As System.EventArgs) Handles rbtn_Continue.Click
        ' Once this form closes, focus goes back to the list in the display control, which is
        ' outside this form.
        Me.Close()
        Contact_Display_Control.ListView_Items.Focus()
    End Sub

#End Region
End Class
End Namespace
