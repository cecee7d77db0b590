Option Strict Off
Option Explicit On
Imports WPTDynInt3
Imports DevComponents.DotNetBar
Imports System.ComponentModel

Namespace Library
Partial Public Class form_Import
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Const Comma As String = "{Comma}"

#Region " RECORD NAVIGATION EVENTS "

    Private Sub rbtn_Records_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The list is refilled for the new record before Display_Fields redraws the mappings. The
        ' index is passed on without a range check here.
        _Fill_InputField_List(m_RecordIndex - 1)
        Display_Fields()

    End Sub

    Private Sub rbtn_Records_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        _Fill_InputField_List(m_RecordIndex + 1)
        Display_Fields()

    End Sub

#End Region

#Region " FILE SELECTION EVENTS "

    Private Sub rbtn_ImportFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' All three mappings are cleared before the dialog opens, because they hold column
        ' positions of the previous file. They stay cleared even if the user cancels.
        _ResetArrays(True, True, True)
        Display_Fields()

        Dim FileDialog As New OpenFileDialog

        '  Set properties of dialogue        
        With FileDialog
            ' The order sets the filter indexes, and comma-delimited is the first, default choice.
            .Filter = "Comma Delimited Text File (*.CSV)|*.CSV|Tab Delimited Text File (*.TXT)|*.TXT|Tab Delimited Text File (*.TAB)|*.tab|All files (*.*)|*.*"
            .Title = "I m p o r t  T e x t  F i l e..."
            .CheckFileExists = True
            .CheckPathExists = True
            .ValidateNames = True
            .AddExtension = True
            .Multiselect = False
        End With

        '  Exit if cancel selected
        If FileDialog.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        Else
            txt_File_ImportName.Text = FileDialog.FileName
        End If

    End Sub

#End Region

#Region " IMPORT FIELD ADDRESS CONVERSION EVENTS "

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The flags are in the order names, addresses, data, as in _Reset_InputFields. This clears
        ' only the data mappings.
        _ResetArrays(False, False, True)
        Display_Fields()
        _Reset_InputFields(False, False, True)
    End Sub

    Private Sub rbtn_Field_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ListBoxIndex As Integer
        Dim ListViewIndex As Integer
        '
        '  Exit if no list selected
        If ListBox_Data.SelectedItem Is Nothing = True Then
            Exit Sub
        End If
        '
        '  Exit if no items in listview selected
        If ListView_Data.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        '
        '  Pick selected item in listview (data fields) and update linked field
        ListBoxIndex = ListBox_Data.SelectedIndex
        ListViewIndex = ListView_Data.SelectedItems(0).Index
        ' The list view row is the target field and the stored value is the position of the input
        ' column in ListBox_Data; -1 means not linked. Only the first selected row is changed.
        m_DataFields(ListViewIndex) = ListBoxIndex
        Display_Fields()
        _Reset_InputFields(False, False, True)
        ' Display_Fields redraws the list, so the edited row is scrolled back into view
        ' afterwards.
        ListView_Data.Items(ListViewIndex).EnsureVisible()
    End Sub

    Private Sub rbtn_Field_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ListviewIndex As Integer
        '
        '  Exit if no items in listview selected
        If ListView_Data.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        '
        '  Pick selected item in listview (data fields) and reset correspondence
        ListviewIndex = ListView_Data.SelectedItems(0).Index
        ' -1 unlinks the field, the same value that _ResetArrays gives every field.
        m_DataFields(ListviewIndex) = -1
        Display_Fields()
        _Reset_InputFields(False, False, True)
    End Sub

    Private Sub WizardPage4_AfterPageDisplayed(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.WizardPageChangeEventArgs)

        ' Initialize Pipeline 
        PictureBox_Ready.Visible = True
        PictureBox_Importing.Visible = False
        PictureBox_Done.Visible = False
        ProgressBarX1.Value = 0

    End Sub

    Private Sub rbtn_Address_Update1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ListboxIndex As Integer
        Dim ListViewIndex As Integer
        '
        '  Exit if no list selected
        If ListBox_Address.SelectedItem Is Nothing = True Then
            Exit Sub
        End If
        '
        '  Exit if no items in listview selected
        If ListView_Addresses.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        '
        '  Pick selected item in listview (assigned data fields) and update linked field
        ListboxIndex = ListBox_Address.SelectedIndex
        ListViewIndex = ListView_Addresses.SelectedItems(0).Index
        ' The address row index is the key and the value is the position of the input column in
        ' ListBox_Address.
        m_AddressFields(ListViewIndex) = ListboxIndex
        Display_Fields()
        _Reset_InputFields(False, True, False)
        ListView_Addresses.Items(ListViewIndex).EnsureVisible()
    End Sub

    Private Sub rbtn_Name_Update1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ListboxIndex As Integer
        Dim ListViewIndex As Integer
        '
        '  Exit if no target selected
        If ListBox_Names.SelectedItem Is Nothing = True Then
            Exit Sub
        End If
        '
        '  Exit if no targets selected
        If ListView_Name.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        '
        '  Identify ListView index
        ListboxIndex = ListBox_Names.SelectedIndex
        ListViewIndex = ListView_Name.SelectedItems(0).Index
        '
        '  Populate Name array 
        m_NameFields(ListViewIndex) = ListboxIndex
        Display_Fields()
        _Reset_InputFields(True, False, False)
        ListView_Name.Items(ListViewIndex).EnsureVisible()
    End Sub

    Private Sub rbtn_Address_ResetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '
        '  Clear Address array and reset all display columns for Address variables
        _ResetArrays(False, True, False)
        Display_Fields()
        _Reset_InputFields(False, True, False)
    End Sub

    Private Sub rbtn_Name_ResetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '
        '  Clear Name array and reset all display columns for Name variables
        _ResetArrays(True, False, False)
        Display_Fields()
        _Reset_InputFields(True, False, False)
    End Sub

    Private Sub rbtn_Name_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        '
        '  Exit if no targets selected
        If ListView_Name.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        '
        '  Identify ListView index and unlink associated item from array
        i = ListView_Name.SelectedItems(0).Index
        m_NameFields(i) = -1
        Display_Fields()
        _Reset_InputFields(True, False, False)
    End Sub

    Private Sub rbtn_Address_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        '
        '  Exit if no targets selected
        If ListView_Addresses.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        '
        '  Identify ListView index and unlink associated item from array
        i = ListView_Addresses.SelectedItems(0).Index
        m_AddressFields(i) = -1
        Display_Fields()
        _Reset_InputFields(False, True, False)
    End Sub

    Private Sub WizardPageFiles_NextButtonClick(ByVal sender As Object, ByVal e As CancelEventArgs)

        If txt_File_ImportName.TextLength = 0 Then
            MessageBoxEx.Show("You must enter the name or select the file to be imported", "Import a file...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        ElseIf System.IO.File.Exists(txt_File_ImportName.Text) = False Then
            MessageBoxEx.Show("The file you wish to import does not exist. Please check the name of the file carefully", "Import a file...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        Else
            ' A destination name is required only when a new pipeline file is chosen. An existing
            ' destination needs no name here.
            If rdo_File_Destination_New.Checked = True Then
                If txt_File_DestinationName.TextLength = 0 Then
                    MessageBoxEx.Show("You must enter the name or select the file that will be the new output pipeline file", "Import a file...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.Cancel = True
                    Exit Sub
                End If
            End If

            ' Load the text file 
            ListView_Links.Items.Clear()
            Load_TextFile_Into_Dataset(txt_File_ImportName.Text)

            ' Test validity of current page 
            If rawData Is Nothing Then
                e.Cancel = True
            ElseIf rawData.Tables.Count = 0 Then
                e.Cancel = True
            ElseIf rawData.Tables(0).Rows.Count = 0 Then
                e.Cancel = True
            Else

                ' Fill the input field listbox accordingly on the next page
                _Fill_InputField_List(0)

            End If

        End If


    End Sub


#End Region

#Region " Web Link event handlers "

    Private Sub rbtn_Link_Add_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        '  Exit if no items in listbox selected
        If ListBox_Link.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        '  Pick selected item in listbox (link fields) and add it as a website link
        Dim ListBoxIndex As Integer

        ListBoxIndex = ListBox_Link.SelectedIndex
        ' The item text is the column position as a string. The same column can be added more than
        ' once.
        With ListView_Links.Items.Add(ListBoxIndex.ToString)
            ' InputBox returns an empty string on Cancel, so the link is still added, with a blank
            ' description.
            .SubItems.Add(InputBox("Link Description", "Website link"))
            .SubItems.Add(ListBox_Link.SelectedItem)
        End With


    End Sub

    Private Sub rbtn_Link_ResetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Clear all links
        ListView_Links.Items.Clear()

    End Sub

    Private Sub rbtn_Link_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '  Exit if no targets selected
        If ListView_Links.SelectedItems Is Nothing Then
            Exit Sub
        ElseIf ListView_Links.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' Only the first selected link is removed.
        ListView_Links.SelectedItems(0).Remove()
    End Sub


    Public Delegate Sub Pipeline_NewEventHandler(ThePipeline As cls_Pipeline)
    Public Delegate Sub Pipeline_MergeEventHandler(ThePipeline As cls_Pipeline)

#End Region

End Class


End Namespace
