' A user control that holds the current sales pipeline, shows its contacts in ListView_Items and
' handles opening, saving, merging, adding, editing and deleting them. Pipeline operations replace
' or update Current_Pipeline, reset the filters, refresh the list and raise PipelineOpened so the
' host can follow. Contact edits go through non-modal form_Contact windows whose ItemNew and
' ItemEdited events call back into Item_Added and Item_Edited, which update the pipeline, the list
' and the information panel and then raise the matching Item_ events. Record navigation shares one
' cursor, RecordIndex, which is 1-based with 0 meaning no current record; every Record_ function
' resolves its row through Record_By_Index, which also caches the contact in m_Kontact.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Timers

Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.AdvTree

Imports System.Drawing.Drawing2D

Imports System.ComponentModel


Namespace Library
Partial Public Class control_Contact_Display
    Inherits System.Windows.Forms.UserControl


#Region "Properties"


    Private m_SortOrder As ColumnSorting


#End Region

#Region "User Interface"

    Public Event OpenLink As OpenLinkEventHandler

    Public Event Item_Created As Item_CreatedEventHandler
    Public Event Item_Deleted As Item_DeletedEventHandler
    Public Event Item_Changed As Item_ChangedEventHandler

    Public Event Task_New As Task_NewEventHandler

    Public Event Appointment_New As Appointment_NewEventHandler
    Public Event Appointment_Changed As Appointment_ChangedEventHandler

#End Region

#Region "Pipeline"

#End Region


#Region "Private Members"

    ''' <summary>
    ''' Seven labels indexed 0 to 6, with index 0 ("Unknown") as the lowest entry.
    ''' </summary>
    Public RatingDescription() As String = {"Unknown", _
                                         "Very Low", _
                                         "Low", _
                                         "Average", _
                                         "Positive", _
                                         "Very Positive", _
                                         "Excellent"}

    ''' <summary>
    ''' Evaluated once when the control is constructed; true when the operating system reports
    ''' visual theme support.
    ''' </summary>
    Private isRunningXPOrLater As Boolean = OSFeature.Feature.IsPresent(OSFeature.Themes)

    Dim Selected_Keys As New ArrayList
    Dim myIsClosed As Boolean = False
    ''' <summary>
    ''' Navigation cursor: 0 means no current record, and a value n means list row n - 1, so
    ''' RecordIndex 3 points at ListView_Items.Items(2).
    ''' </summary>
    Dim RecordIndex As Integer = 0

    Dim m_DateRangeDescription As String = ""
    Dim m_CategoryIndex As Integer


#End Region

#Region "Controls"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents images_Categories As System.Windows.Forms.ImageList
    Friend WithEvents RibbonBar_Contacts As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Action_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Edit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents rbtn_Context_Menu As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_Edit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_SelectAll As DevComponents.DotNetBar.ButtonItem

#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_CategoryIndex = 0
        m_SortOrder = ColumnSorting.None
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Child components are released only on an explicit Dispose, not on the finalizer path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


#End Region

#Region "Pipeline"

    ''' <summary>
    ''' Shared pipelines are silently skipped, and read-only ones only produce a warning, before
    ''' anything is written.
    ''' </summary>
    Public Sub Pipeline_Save(ByVal ThePipeline As cls_Pipeline)
        If ThePipeline.Type = cls_Pipeline.PipelineType.Is_Shared Then
            Exit Sub
        ElseIf ThePipeline.Is_ReadOnly Then
            ShowMessage("Save...", _
                        g.Summary_Warning("This file is read-only. It cannot be saved."))
            Exit Sub
        End If
        Dim msg As String
        ' An empty Location means the pipeline has never been saved, so it goes through Save As
        ' with filter 1 (the XML entry).
        If Current_Pipeline.Location = "" Then
            Call Pipeline_SaveAs(Current_Pipeline, 1, "Save pipeline...")
        ElseIf Not Current_Pipeline.Save Then
            ShowMessage("Save", _
                        g.Summary_Warning(ThePipeline.ErrorMessage))
        Else
            msg = g.Summary_Line("Pipeline", Current_Pipeline.Location, True)
            msg &= NewLine & Current_Pipeline.SummaryContacts(False)
            ShowMessage("Save...", msg)
        End If
    End Sub

    ''' <summary>
    ''' FilterIndex is 1-based against the filter string: 1 is XML, 2 is CSV and 3 is tab-delimited
    ''' text.
    ''' </summary>
    Public Sub Pipeline_SaveAs(ByVal ThePipeline As cls_Pipeline, ByVal FilterIndex As Integer, ByVal SaveDialog_Title As String)
        If ThePipeline.Type = cls_Pipeline.PipelineType.Is_Shared Then
            Exit Sub
        ElseIf ThePipeline.Is_ReadOnly Then
            ShowMessage("Save", _
                         g.Summary_Warning("This file is read-only. It cannot be saved."))
            Exit Sub
        End If
        Dim fd As New SaveFileDialog
        With fd
            .Filter = "Sales Pipeline ( XML ) Files|*.xml|Comma Delimited (CSV)|*.csv|Tab Delimited (TXT)|*.txt"
            .FilterIndex = FilterIndex
            .AddExtension = True
            .Title = SaveDialog_Title
            .OverwritePrompt = True
            .ValidateNames = True
            .FileName = ""
            ' Cancelling the dialog leaves the pipeline and its Location unchanged.
            If .ShowDialog = DialogResult.Cancel Then Exit Sub
            If Not Current_Pipeline.Save(.FileName, False) Then
                ShowMessage("Save", _
                             g.Summary_Warning(ThePipeline.ErrorMessage))
            Else
                Dim msg As String
                msg = g.Summary_Line("Pipeline", Current_Pipeline.Location, True)
                msg &= NewLine & Current_Pipeline.SummaryContacts(False)
                ShowMessage("Save as...", msg)
                ' After a successful Save As, PipelineOpened is raised so listeners see the new
                ' file location.
                RaiseEvent PipelineOpened(Current_Pipeline)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Replaces the current pipeline with an empty one; Reset clears the filters and refreshes
    ''' listeners before the cursor is cleared.
    ''' </summary>
    Public Sub Pipeline_New()
        Current_Pipeline = New cls_Pipeline

        Reset()
        RecordIndex = 0
        Dim msg As String = g.Summary_Line("Pipeline", Current_Pipeline.Location, True)
        msg &= Current_Pipeline.SummaryContacts(False)
        ShowMessage("New pipeline...", msg)
        RaiseEvent PipelineOpened(Current_Pipeline)
    End Sub

    ''' <summary>
    ''' Called through form_Contact.ItemNew. The contact's owner is set before it enters the
    ''' pipeline, and it is keyed by its ID.
    ''' </summary>
    Private Sub Item_Added(ByVal TheContact As cls_Contact)
        'The owner becomes the current user
        TheContact.SalesOwner = g.Settings.UserInfo(1)
        ' Any exception from adding, displaying or raising the event is reported in the
        ' information panel instead of propagating. If Add throws, Dirty is not set and nothing is
        ' displayed.
        Try
            Current_Pipeline.Contacts.Add(TheContact.ID, TheContact)
            Current_Pipeline.Dirty = True
            ShowMessage("Added item...", TheContact.Summary_Html)
            Display_Item(TheContact, False)
            RaiseEvent Item_Created(TheContact)
        Catch ex As Exception
            ShowMessage("Adding Item", g.Summary_Warning(ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Called through form_Contact.ItemEdited; ownership moves to the current user only when the
    ''' EditingChangesOwnership setting is on.
    ''' </summary>
    Private Sub Item_Edited(ByVal TheContact As cls_Contact)
        If g.Settings.EditingChangesOwnership Then
            'The owner becomes the current user
            TheContact.SalesOwner = g.Settings.UserInfo(1)
        End If
        Dim updateOK As Boolean
        updateOK = Current_Pipeline.Update(TheContact)
        If updateOK Then
            Display_Change_Item(TheContact)
            ShowMessage("Edit", TheContact.Summary_Html)
            RaiseEvent Item_Changed(TheContact)
        Else
            ' A failed update is reported in a modal message box rather than the information
            ' panel, and no Item_Changed is raised.
            MessageBoxEx.Show("Not able to update: " & Current_Pipeline.ErrorMessage, "Edit...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The panel text is treated as markup, which is why callers pass HTML-style summaries.
    ''' </summary>
    Public Sub ShowMessage(ByVal Title As String, ByVal Message As String)
        panel_Information.TitleText = Title
        panel_Information.Text = Message
    End Sub

    Public Sub ShowMessage(ByVal Title As String, ByVal Message As String, ByVal DetailMessage As String)
        panel_Information.TitleText = Title
        ' The detail text is placed after two line breaks and shown in italics.
        panel_Information.Text = Message & "<br></br><br></br><i>" & DetailMessage & "</i>"

    End Sub

    ''' <summary>
    ''' Each list row's Tag holds the contact key used to look it up in Current_Pipeline.Contacts.
    ''' On success the cursor becomes row + 1, so row 4 gives RecordIndex 5. An out-of-range index,
    ''' such as -1 on an empty list, throws inside the Try, which resets the cursor to 0 and returns
    ''' Nothing.
    ''' </summary>
    Friend Function Record_By_Index(ByVal ListViewIndex As Integer) As cls_Contact
        If ListView_Items.Items Is Nothing Then
            RecordIndex = 0
            Return Nothing
        Else
            Try
                Dim item_id As String = ListView_Items.Items(ListViewIndex).Tag
                m_Kontact = Current_Pipeline.Contacts.Item(item_id)
                'Used for next and previous operations 
                RecordIndex = ListViewIndex + 1
                Return m_Kontact
            Catch ex As Exception
                RecordIndex = 0
                Return Nothing
            End Try
        End If
    End Function

    ''' <summary>
    ''' With nothing selected this falls back to the first row; otherwise it uses the first selected
    ''' row and moves the cursor to it.
    ''' </summary>
    Friend Function Record_First_Selected() As cls_Contact

        If ListView_Items.SelectedItems.Count = 0 Then
            Return Record_First()
        End If
        Try
            Dim item_id As String = ListView_Items.SelectedItems(0).Tag
            m_Kontact = Current_Pipeline.Contacts.Item(item_id)

            'Used for next and previous operations 
            RecordIndex = ListView_Items.SelectedItems(0).Index + 1

            Return m_Kontact

        Catch ex As Exception
            RecordIndex = 0
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' FirstSelected makes this defer to the selection-aware lookup instead of always taking row 0.
    ''' </summary>
    Friend Function Record_First(Optional ByVal FirstSelected As Boolean = False) As cls_Contact

        If ListView_Items.Items Is Nothing Then
            RecordIndex = 0
            Return Nothing
        End If
        If FirstSelected Then
            Return Record_First_Selected()
        End If
        Return Record_By_Index(0)

    End Function

    ''' <summary>
    ''' Re-resolves the cursor against the current rows, clamping it so a stale value still yields a
    ''' record. With 10 rows, RecordIndex 0 gives row 0, 12 gives row 9 and 4 gives row 3.
    ''' </summary>
    Friend Function Record_Current() As cls_Contact

        If ListView_Items.Items Is Nothing Then
            RecordIndex = 0
            Return Nothing
        End If

        Dim newIndex As Integer = RecordIndex

        'There is no current record
        'Use the first
        If newIndex < 1 Then
            Return Record_By_Index(0)
        End If

        'Overshot the end; use the last available record
        If newIndex > ListView_Items.Items.Count Then
            Return Record_By_Index(ListView_Items.Items.Count - 1)
        End If

        Return Record_By_Index(newIndex - 1)
    End Function

    ''' <summary>
    ''' On an empty list Count - 1 is -1, which Record_By_Index turns into Nothing with RecordIndex
    ''' 0.
    ''' </summary>
    Friend Function Record_Last() As cls_Contact

        If ListView_Items.Items Is Nothing Then
            RecordIndex = 0
            Return Nothing
        End If

        Return Record_By_Index(ListView_Items.Items.Count - 1)


    End Function

    ''' <summary>
    ''' Moves the cursor by Increment and clamps it to the list. With 9 rows: RecordIndex 3 and +1
    ''' gives row 3 (RecordIndex 4), 3 and -5 gives row 0, and 9 and +1 stays on row 8.
    ''' </summary>
    Friend Function Record_By_Increment(ByVal Increment As Integer) As cls_Contact

        If ListView_Items.Items Is Nothing Then
            RecordIndex = 0
            Return Nothing
        End If

        Dim newIndex As Integer = RecordIndex + Increment

        'Underrun; use the first record
        If newIndex < 1 Then
            Return Record_By_Index(0)
        End If

        'Overshot the end; use the last available record
        If newIndex > ListView_Items.Items.Count Then
            Return Record_By_Index(ListView_Items.Items.Count - 1)
        End If

        Return Record_By_Index(newIndex - 1)

    End Function

    ''' <summary>
    ''' Narrows the display to the selected contacts; nothing happens with no selection.
    ''' </summary>
    Friend Sub Show_Selected()
        If ListView_Items.SelectedItems.Count = 0 Then Exit Sub
        Dim items_to_display As New ArrayList
        Display_Items(SelectedItemKeys)
    End Sub

    ''' <summary>
    ''' Displays only the contacts that are not selected; nothing happens on an empty list.
    ''' </summary>
    Friend Sub Hide_Selected()
        If ListView_Items.Items.Count = 0 Then Exit Sub
        Dim items_to_display As New ArrayList
        Display_Items(UnSelectedItemKeys)
    End Sub

    ''' <summary>
    ''' Clears the filters and notifies listeners with the current pipeline, without replacing it.
    ''' </summary>
    Public Sub Reset()
        _Filter_Reset(True)
        RaiseEvent PipelineOpened(Current_Pipeline)
    End Sub

#End Region

#Region "Events"
    ''' <summary>
    ''' The form is non-modal, so the new contact arrives later through ItemNew and Item_Added. The
    ''' labels must be assigned before Set_Labels applies them.
    ''' </summary>
    Private Sub _Contact_New()
        Dim NewContactForm As New form_Contact
        NewContactForm.Labels = Contact_Template
        NewContactForm.Set_Labels()
        AddHandler NewContactForm.ItemNew, AddressOf Item_Added
        NewContactForm.Show()

    End Sub

    ''' <summary>
    ''' Contact links open the contact editor by location. All other link types except NotSet are
    ''' passed on to the host through OpenLink.
    ''' </summary>
    Private Sub _OpenLink_handler(ByVal Link As cls_Link)
        If Link Is Nothing Then Exit Sub
        If Link.Type = Library.cls_Link.LinkType.Contact Then
            Item_Edit(Link.Location)
        Else
            If Link.Type <> cls_Link.LinkType.NotSet Then RaiseEvent OpenLink(Link)
        End If
    End Sub

    ''' <summary>
    ''' The wait cursor only covers building the form. Because the form is shown non-modally, the
    ''' cursor is restored straight after Show, and changes come back later through ItemEdited.
    ''' </summary>
    Private Sub _Contact_Edit(ByRef TheContact As cls_Contact)
        Me.ParentForm.Cursor = Cursors.WaitCursor

        Dim frm As New form_Contact
        frm.Labels = Contact_Template
        frm.Set_Labels()
        AddHandler frm.ItemEdited, AddressOf Item_Edited
        AddHandler frm.OpenLink, AddressOf _OpenLink_handler

        frm.Display_Item(TheContact)

        ' Saved sizes are applied only above 300 high or 400 wide, so small or zero settings keep
        ' the designer size.
        If g.Settings.Edit_Height > 300 Then frm.Height = g.Settings.Edit_Height
        If g.Settings.Edit_Width > 400 Then frm.Width = g.Settings.Edit_Width


        frm.Show()

        Me.ParentForm.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Passes the task ID straight on to the host.
    ''' </summary>
    Private Sub _Task_New_handler(ByVal TaskID As String)
        RaiseEvent Task_New(TaskID)
    End Sub

    Private Sub _Appointment_New(ByVal TheAppointment As cls_Appointment)
        RaiseEvent Appointment_New(TheAppointment)
    End Sub

    Private Sub _Appointment_Changed(ByVal TheAppointment As cls_Appointment)
        RaiseEvent Appointment_Changed(TheAppointment)
    End Sub

    ''' <summary>
    ''' TheList holds contact keys. A Nothing or empty list deletes nothing and raises no event.
    ''' </summary>
    Private Sub _Contact_Delete(ByVal TheList As ArrayList)
        If TheList Is Nothing Then Exit Sub
        If TheList.Count = 0 Then Exit Sub

        Dim current_id As String = ""
        ' Records the key of the current row before removal so the cursor can follow that contact
        ' after rows shift. With RecordIndex 0 the lookup of row -1 throws, and current_id stays
        ' empty.
        Try
            current_id = ListView_Items.Items.Item(RecordIndex - 1).Tag
        Catch ex As Exception
            'Don't know what to do
        End Try

        Dim item_to_delete As String
        Dim list_count As Integer = 0
        Dim pipeline_count As Integer = Current_Pipeline.Contacts.Count

        ' list_count counts every key passed in, so the "Deleted" total equals TheList.Count.
        For Each item_to_delete In TheList
            Current_Pipeline.Contacts.Remove(item_to_delete)
            list_count += 1
        Next

        Display_Delete_Item(TheList)

        If list_count > 0 Then
            Current_Pipeline.Dirty = True
        End If
        ShowMessage("Deleted: " & list_count.ToString, Current_Pipeline.SummaryContacts(False))
        ' Re-finds the remembered contact. If it was at RecordIndex 5 and two earlier rows were
        ' deleted, it is now at row 2, giving RecordIndex 3. If its key is no longer listed,
        ' RecordIndex keeps its old value.
        If current_id.Length > 0 Then
            Dim item As ListViewItem
            For Each item In ListView_Items.Items
                If item.Tag = current_id Then
                    RecordIndex = item.Index + 1
                End If
            Next
        Else
            RecordIndex = 0
        End If
        RaiseEvent Item_Deleted(TheList)

    End Sub

    ''' <summary>
    ''' An empty FileName opens a file dialog, while a non-empty name that does not exist only
    ''' produces a warning and keeps the current pipeline.
    ''' </summary>
    Public Sub Pipeline_Open(Optional ByVal FileName As String = "",
                             Optional ByVal NewOneOnError As Boolean = True)
        Dim caption As String
        caption = "O p e n  S a l e s  P i p e l i n e..."

        If FileName.Length = 0 Then

            Dim fd As OpenFileDialog
            fd = New OpenFileDialog
            fd.Filter = "Desktop Sales Manager Sales Pipelines (*.XML)|*.xml|All files (*.*)|*.*"
            fd.Title = caption
            fd.CheckFileExists = True
            fd.CheckPathExists = True
            fd.ValidateNames = True
            fd.AddExtension = True
            fd.Multiselect = False

            If fd.ShowDialog = DialogResult.Cancel Then Exit Sub

            FileName = fd.FileName
        ElseIf Not File.Exists(FileName) Then
            ShowMessage("Open", g.Summary_Warning("Unable to find the sales pipeline file " & FileName))
            Exit Sub
        End If


        ' The new pipeline becomes current even when Load fails; the error is shown, and the
        ' filters, list and listeners are still refreshed with it.
        Current_Pipeline = New cls_Pipeline
        If Not Current_Pipeline.Load(FileName) Then
            ShowMessage("Open", _
                        g.Summary_Warning(Current_Pipeline.ErrorMessage))
        End If

        _Filter_Reset(True)

        ' Sets the cursor to 1 so the first listed row is the current record.
        RecordIndex = 1
        Display_Items()

        RaiseEvent PipelineOpened(Current_Pipeline)

    End Sub

    ''' <summary>
    ''' Alternates row colours: when the box is checked, rows 0, 2 and 4 take the panel's background
    ''' colour and rows 1 and 3 stay white. Forcing it while unchecked paints every row white. Each
    ''' sub-item is painted as well as the item.
    ''' </summary>
    Private Sub _ListColorize(Optional ByVal Force As Boolean = False)

        If Not chk_Colorize.Checked And Not Force Then Exit Sub

        Dim back_color As Color
        Dim firstColorApplied As Boolean

        Dim item As ListViewItem
        Dim column_index As Integer

        firstColorApplied = True
        For Each item In ListView_Items.Items
            If firstColorApplied And chk_Colorize.Checked Then
                back_color = panel_Information.Style.BackColor1.Color
            Else
                back_color = Color.White
            End If
            item.BackColor = back_color
            For column_index = 0 To item.SubItems.Count - 1
                item.SubItems.Item(column_index).BackColor = back_color
            Next
            firstColorApplied = Not firstColorApplied
        Next

    End Sub

#End Region

#Region "Merge"

    ''' <summary>
    ''' Each file is loaded into its own pipeline. Failed loads are collected as warnings and
    ''' skipped, and idx counts only the files that loaded. Successful ones are merged into one
    ''' temporary aggregate before anything touches the current pipeline.
    ''' </summary>
    Private Sub Pipeline_Merge(ByVal PipelineFileNames() As String)
        Dim ThePipeline As New cls_Pipeline
        Dim items_count As Integer = 0
        Dim FileName As String
        Dim NewPipeline As cls_Pipeline
        Dim idx As Integer
        Dim entry_total As Integer = 0
        Dim load_errors As String = ""

        For Each FileName In PipelineFileNames
            NewPipeline = New cls_Pipeline
            If Not NewPipeline.Load(FileName) Then
                load_errors &= g.Summary_Warning(FileName & ": " & NewPipeline.ErrorMessage)
                Continue For
            End If
            idx += 1
            entry_total += NewPipeline.Contacts.Count
            items_count += ThePipeline.MergeContacts(NewPipeline, False, True)
        Next
        ' When no file contributed contacts, only the warnings are shown and the current pipeline
        ' is left untouched.
        If ThePipeline.Contacts.Count = 0 Then
            ShowMessage("Merge...", g.Summary_Warning("There are no items to merge") & load_errors)
            Exit Sub
        End If
        Dim itm As System.Collections.DictionaryEntry
        Dim TheContact As cls_Contact
        ' Item_Created fires for every aggregated contact before the merge into the current
        ' pipeline, whether or not that merge later accepts it.
        For Each itm In ThePipeline.Contacts
            TheContact = CType(itm.Value, cls_Contact)

            RaiseEvent Item_Created(TheContact)

        Next
        Dim merged_count As Integer = Current_Pipeline.MergeContacts(ThePipeline, False, True)
        Reset()
        Dim msg As String = Current_Pipeline.SummaryContacts(True) & NewLine & g.Summary_Line("Pipelines merged", idx.ToString, False)
        msg &= g.Summary_Line("Items attempted", entry_total.ToString, False)
        msg &= g.Summary_Line("Items merged", merged_count.ToString, False)
        ' This is the number of loaded contacts minus the number merged into the current pipeline.
        Dim missing As Integer = entry_total - merged_count
        msg &= g.Summary_Line("Items not merged", missing.ToString, False)
        msg &= load_errors
        ShowMessage("Merge...", msg)

    End Sub

#End Region

#Region "Listview columns and sorting"

    ''' <summary>
    ''' Builds the list columns in a fixed order of template fields, taking each header text from
    ''' Contact_Template. Each column's Tag holds its field number, so other code can map a column
    ''' back to its field.
    ''' </summary>
    Public Sub _Setup_ListColumns(ByVal ListView As ListView)

        Dim listColumns As Integer() = {enumContactTemplate.Company_Name, _
                                        enumContactTemplate.Sales_Stage, _
                                        enumContactTemplate.Status, _
                                        enumContactTemplate.Last_Action, _
                                        enumContactTemplate.Last_Action_Date, _
                                        enumContactTemplate.LastCallbackDate, _
                                        enumContactTemplate.DateCreated, _
                                        enumContactTemplate.Benchmark, _
                                        enumContactTemplate.Rating, _
                                        enumContactTemplate.Location, _
                                        enumContactTemplate.First_Name, _
                                        enumContactTemplate.Last_Name, _
                                        enumContactTemplate.Title, _
                                        enumContactTemplate.Business_Phone, _
                                        enumContactTemplate.Extension, _
                                        enumContactTemplate.Business_Fax, _
                                        enumContactTemplate.Home_Phone, _
                                        enumContactTemplate.Cell_Phone, _
                                        enumContactTemplate.Last_Called, _
                                        enumContactTemplate.Last_Emailed, _
                                        enumContactTemplate.LastMeetingDate, _
                                        enumContactTemplate.SalesInvolvement, _
                                        enumContactTemplate.Sales_Team, _
                                        enumContactTemplate.Sales_Owner}

        Dim i As Integer
        Dim contactItem As Integer
        Dim u As ColumnHeader
        ListView.Columns.Clear()

        For i = 0 To listColumns.Length - 1
            contactItem = CInt(listColumns(i))
            u = ListView.Columns.Add(Contact_Template.Label(contactItem))
            u.Tag = CInt(contactItem)
        Next

        ' Column index 1 is Sales_Stage in the order above; it is set to 125 pixels wide.
        ListView_Items.Columns.Item(1).Width = 125
    End Sub


#End Region

#Region "Context Menu"

#End Region

End Class
End Namespace
