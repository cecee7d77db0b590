' Imports contacts through a wizard whose pages follow events raised by Control_Import2text1 as it
' loads a text file. When the form loads, the contact template's field indices and labels are
' handed to that control so its columns can be matched to contact fields. Each imported row then
' becomes a cls_Contact, built the same way by two buttons. One button saves the contacts to a new
' auto-saved pipeline. The other adds them to Current_Pipeline and raises PipelineUpdated.
#Region "imports"
Imports DevComponents.DotNetBar
Imports Thought.vCards
#End Region

Namespace MinoNix
Public Class form_Contact_Import

    Private ColumnNames As New SortedList
    ''' <summary>
    ''' Raised only after a merge into Current_Pipeline, not when contacts go to a new pipeline.
    ''' </summary>
    Public Event PipelineUpdated()

    Private Sub rbtn_SelectTextFile_Click(sender As System.Object, e As System.EventArgs) Handles rbtn_SelectTextFile.Click
        Control_Import2text1.LoadFileDialog()
    End Sub

    ''' <summary>
    ''' A cancelled load sends the wizard back to the file page and re-enables Next on the column
    ''' page, which the load-start handler had set to Auto.
    ''' </summary>
    Private Sub Control_Import2text1_FileLoadCancelled1() Handles Control_Import2text1.FileLoadCancelled
        Wizard1.SelectedPage = getFile
        assignColumnNames.NextButtonVisible = eWizardButtonState.True
        assignColumnNames.NextButtonEnabled = eWizardButtonState.True
    End Sub

    Private Sub Control_Import2text1_FileLoadComplete(ByVal FieldErrors As Integer) Handles Control_Import2text1.FileLoadComplete
        getFile.NextButtonVisible = eWizardButtonState.Auto
        Wizard1.SelectedPage = assignColumnNames
        ' For example, 40 rows give the title "Import Contacts [40 contacts ]".
        Me.Text = "Import Contacts [" & Control_Import2text1.Rows.Count.ToString & " contacts ]"
    End Sub

    ''' <summary>
    ''' Shows the error, then resets the pages the same way as a cancelled load.
    ''' </summary>
    Private Sub Control_Import2text1_FileLoadError(ByVal FileName As String, ByVal ErrorMessage As String) Handles Control_Import2text1.FileLoadError
        Dim Info As New TaskDialogInfo("Contact Import", eTaskDialogIcon.Delete, "There was an error importing your contacts", "The error message is: " & ErrorMessage, eTaskDialogButton.Ok)
        TaskDialog.Show(Me, Info)
        Wizard1.SelectedPage = getFile
        assignColumnNames.NextButtonVisible = eWizardButtonState.True
        assignColumnNames.NextButtonEnabled = eWizardButtonState.True

    End Sub


    Private Sub Wizard1_FinishButtonClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Wizard1.FinishButtonClick
        Me.Close()
    End Sub

    Private Sub form_Contact_Import_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        For Each FieldProperty As cls_FieldProperty In g.Contact_Template.FieldProperties
            ' Keys are the template's field indices and values are their labels, giving the
            ' control the field names its columns can be assigned to.
            Control_Import2text1.Names.Add(FieldProperty.Index, FieldProperty.FieldLabel)
        Next
    End Sub

    ''' <summary>
    ''' Jumps to the column page as soon as loading begins and leaves its Next button to the
    ''' wizard's Auto state.
    ''' </summary>
    Private Sub Control_Import2text1_FileLoadStarted() Handles Control_Import2text1.FileLoadStarted
        Wizard1.SelectedPage = assignColumnNames
        assignColumnNames.NextButtonVisible = eWizardButtonState.Auto
        assignColumnNames.NextButtonEnabled = eWizardButtonState.Auto
    End Sub


    Private Sub rbtn_SaveContacts2Pipeline_Click(sender As System.Object, e As System.EventArgs) Handles rbtn_SaveContacts2Pipeline.Click
        ' Together with IgnoreFirstRow, this flag skips only the first data row, such as a header
        ' line, and no later row.
        Dim FirstRow As Boolean = True
        Dim Pipeline As New cls_Pipeline
        For Each DataRow As DataRow In Control_Import2text1.Data.Tables(0).Rows
            If FirstRow And Control_Import2text1.IgnoreFirstRow Then
                FirstRow = False
            Else
                Dim Contact As New cls_Contact
                For i As Integer = 0 To Control_Import2text1.Columns.Count - 1
                    ' The column's tag selects how the cell is stored. Links add the value as both
                    ' arguments of Link_Add. Keywords pass "^" as the second argument. Any other
                    ' tag writes the text into Contact.Data under ColumnTag(i).
                    Dim TagValue As Integer = Control_Import2text1.Columns(i).Tag
                    Select Case TagValue
                        Case cls_ItemList.cls_Field.Properties_Contact.Links : Contact.Link_Add(DataRow(i).ToString, DataRow(i).ToString)
                        Case cls_ItemList.cls_Field.Properties_Contact.Keywords : Contact.KeywordAdd(DataRow(i).ToString, "^")
                        Case Else : Contact.Data(Control_Import2text1.ColumnTag(i)) = DataRow(i).ToString
                    End Select
                Next
                Pipeline.ContactAdd(Contact)
            End If
        Next
        ' The form is passed to the save call. The success message and path update run only if
        ' autosave was not declined and no error was flagged.
        Pipeline.Save_AutoSave(Me)
        If Not (Pipeline.AutoSaveDelcined4ThisPipeline Or Pipeline.ErrorStatus) Then
            MessageBoxEx.Show(Control_Import2text1.Count().ToString & " contacts have been saved to " & Pipeline.WindowName, "Import contacts...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The settings path is changed only when Current_Pipeline has a non-empty location.
            If Current_Pipeline.Location.Length > 0 Then g.Settings.PipelinePath = Current_Pipeline.Location
        End If

    End Sub

    ''' <summary>
    ''' Uses the same row and column mapping as the save button, but adds each contact to
    ''' Current_Pipeline without saving it.
    ''' </summary>
    Private Sub rbtn_MergeContacts_Click(sender As System.Object, e As System.EventArgs) Handles rbtn_MergeContacts.Click
        Dim FirstRow As Boolean = True
        For Each DataRow As DataRow In Control_Import2text1.Data.Tables(0).Rows
            If FirstRow And Control_Import2text1.IgnoreFirstRow Then
                FirstRow = False
            Else
                Dim Contact As New cls_Contact
                For i As Integer = 0 To Control_Import2text1.Columns.Count - 1
                    Dim TagValue As Integer = Control_Import2text1.Columns(i).Tag
                    Select Case TagValue
                        Case cls_ItemList.cls_Field.Properties_Contact.Links : Contact.Link_Add(DataRow(i).ToString, DataRow(i).ToString)
                        Case cls_ItemList.cls_Field.Properties_Contact.Keywords : Contact.KeywordAdd(DataRow(i).ToString, "^")
                        Case Else : Contact.Data(Control_Import2text1.ColumnTag(i)) = DataRow(i).ToString
                    End Select
                Next
                Current_Pipeline.ContactAdd(Contact)
            End If
        Next
        ' Lets listeners refresh after the current pipeline has gained the imported contacts.
        RaiseEvent PipelineUpdated()
        MessageBoxEx.Show(Control_Import2text1.Count().ToString & " contacts added to the pipeline.", "Import contacts...", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
End Namespace
