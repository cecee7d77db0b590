' Connects the contact list control's ribbon controls to the selection, sorting, colouring and
' action routines kept in other parts of the class. Loading restores the information panel state
' and the colourize flag from settings, then builds a contact template and applies its labels to
' the control. Paired From/To sliders for progress and rating keep From no greater than To by
' moving the other slider when one crosses it. Each Select/Clear button pair calls the same
' Select_By_* routine and differs only in the final Boolean. The sorters order ListViewItems by
' looking up each item's cls_Contact through its Tag and comparing DataKey(FieldIndex); groups are
' ordered as dates, numbers or header text.
Imports DevComponents.DotNetBar

Namespace Library
Partial Public Class control_Contact_Display
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents chk_Colorize As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents RibbonBarProgress As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents cbo_Select_FieldList As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents txt_Field_Text As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents SliderItemFrom As DevComponents.DotNetBar.SliderItem
    Friend WithEvents SliderItemTo As DevComponents.DotNetBar.SliderItem

#Region " Events "
    Public Delegate Sub ListRefreshedEventHandler()
    Public Delegate Sub FilterChangedEventHandler(ByVal FilterDescription As String)
    Public Delegate Sub OpenLinkEventHandler(ByVal Link As cls_Link)
    Public Delegate Sub ItemClickedEventHandler(ByVal SelectedKeys As ArrayList)

    Public Delegate Sub PipelineOpenedEventHandler(ByVal ThePipeline As cls_Pipeline)
    Public Delegate Sub PipelineClosedEventHandler()
    Public Delegate Sub Item_CreatedEventHandler(ByVal TheItem As cls_Contact)
    Public Delegate Sub Item_ChangedEventHandler(ByVal TheItem As cls_Contact)
    Public Delegate Sub Item_DeletedEventHandler(ByVal ItemKeys As ArrayList)
    Public Delegate Sub TemplateLoadedEventHandler(ByVal TheTemplate As cls_Template)
    Public Delegate Sub Task_NewEventHandler(ByVal TaskID As String)
    Public Delegate Sub Appointment_NewEventHandler(ByVal TheAppointment As cls_Appointment)
    Public Delegate Sub Appointment_ChangedEventHandler(ByVal TheAppointment As cls_Appointment)
#End Region

#Region " Form Load "
    Private Sub control_Contact_Display_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try


            ' Any exception in this block is reported. A failure at any step skips the later steps
            ' of this block, but the template labels below are still loaded.
            panel_Information.Expanded = My.Settings.Pipeline_Display_Info_Expanded

            ' The rating and progress sliders take their text colour from the information panel's
            ' foreground colour, so their captions match the panel style.
            chk_Colorize.Checked = g.Settings.Colorize
            SliderItem_RatingFrom.TextColor = panel_Information.Style.ForeColor.Color
            SliderItem_RatingTo.TextColor = panel_Information.Style.ForeColor.Color

            SliderItemFrom.TextColor = panel_Information.Style.ForeColor.Color
            SliderItemTo.TextColor = panel_Information.Style.ForeColor.Color

        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Contact display...")
        End Try

        ' The template needs Set_Contacts_Data_Labels to fill its labels before
        ' _LoadLabels2Control applies them. Each load builds a fresh template.
        Try
            ' Load template fields
            Contact_Template = New cls_Template
            Contact_Template.Set_Contacts_Data_Labels()
            _LoadLabels2Control(Contact_Template)

        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Contact display...")
        End Try

    End Sub
#End Region


#Region " Remember info expanded"
    ''' <summary>
    ''' The expanded state is saved on every toggle. Any error from saving is ignored, so the panel
    ''' still expands or collapses.
    ''' </summary>
    Private Sub panel_Information_ExpandedChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles panel_Information.ExpandedChanged
        Try
            My.Settings.Pipeline_Display_Info_Expanded = panel_Information.Expanded
            My.Settings.Save()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region " Rearrange Columns "

    ' ****************************************************************************************************
    ' Autosize all Columns
    private Sub rbtn_Columns_Autosize_Click(sender As Object, e As System.EventArgs)

        ' ColumnContent sizes each column to its widest cell. Header text is not taken into
        ' account, so a header can end up truncated.
        ListView_Items.AutoResizeColumns(System.Windows.Forms.ColumnHeaderAutoResizeStyle.ColumnContent)

    End Sub

    private Sub rbtn_Columns_All_Click(sender As Object, e As System.EventArgs)
        ' Set all columns to the same width, roughly 1/20 the width of the list

        Dim column As System.Windows.Forms.ColumnHeader
        Dim totalWidth As Integer = 75 '   This sets the minimum width. Too small, you end up with tiny columns

        ' For example, a 1000-pixel list gives 1000/20 - 1 = 49, which is below the minimum, so
        ' every column becomes 75. A 2000-pixel list gives 99. CInt rounds the fractional result.
        Dim w As Integer = CInt((ListView_Items.Width / 20) - 1)
        ' Assign the larger of the two values
        If totalWidth > w Then w = totalWidth

        For Each column In ListView_Items.Columns
            column.Width = w
        Next column

    End Sub
#End Region

#Region " Column Sorting "
    Public Enum ColumnSorting
        Ascending = 0
        Descending = 1
        None = 2
    End Enum

    ''' <summary>
    ''' Orders ListViewGroups for one direction. The order field starts at 0, which is
    ''' SortOrder.None, and any order other than Ascending reverses the result.
    ''' </summary>
    Private Class ListViewGroupSorter
        Implements System.Collections.IComparer

        Private order As SortOrder = 0
        Public Sub New(ByVal theOrder As SortOrder)
            order = theOrder
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) _
            As Integer Implements System.Collections.IComparer.Compare
            ' Parameters are of type Object, so they must be converted
            ' to ListViewGroup objects.
            Dim reval As Integer = 0
            ' Percent signs are removed before the type checks, so progress headers such as "12%"
            ' and "9%" compare as the numbers 12 and 9. As plain strings, "12" would sort before
            ' "9".
            Dim xx As String = CStr(Replace(x.ToString, "%", ""))
            Dim yy As String = CStr(Replace(y.ToString, "%", ""))
            ' Both values must pass the same test. A date paired with a number, or any other mixed
            ' pair, falls through to the header string comparison.
            If IsDate(xx) And IsDate(yy) Then
                reval = Date.Compare(CDate(x.ToString), CDate(y.ToString))
            ElseIf IsNumeric(xx) And IsNumeric(yy) Then
                reval = CDec(xx).CompareTo(CDec(yy))
            Else
                reval = String.Compare(CType(x, System.Windows.Forms.ListViewGroup).Header, CType(y, System.Windows.Forms.ListViewGroup).Header)
            End If
            ' Return the natural order 1
            ' Reverse the order -1
            If order = SortOrder.Ascending Then
                Return reval
            Else
                Return -reval
            End If
        End Function
    End Class

    ''' <summary>
    ''' Sorts in descending order by swapping the arguments, so that x is read as the second item
    ''' and y as the first, and then running the same comparison as Ascend. FieldIndex and Contacts
    ''' must be set before sorting begins. Column is stored but Compare does not read it.
    ''' </summary>
    Private Class Descend
        Implements System.Collections.IComparer

        Private Column As Integer
        Public FieldIndex As Integer
        Private xOpp As cls_Contact
        Private yOpp As cls_Contact
        Public Contacts As Hashtable

        Sub New(ByVal aColumn As Integer)
            Column = aColumn
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) _
            As Integer Implements System.Collections.IComparer.Compare

            Dim i1 As ListViewItem = CType(y, ListViewItem)
            Dim i2 As ListViewItem = CType(x, ListViewItem)

            ' Each item's Tag must be a key in Contacts. A missing key returns Nothing, and the
            ' DataKey call on it then throws.
            xOpp = Contacts(i1.Tag)
            yOpp = Contacts(i2.Tag)

            Return xOpp.DataKey(FieldIndex).CompareTo(yOpp.DataKey(FieldIndex))

        End Function
    End Class

    ''' <summary>
    ''' The ascending counterpart of Descend. It has the same setup rules, and the arguments are
    ''' compared in their given order.
    ''' </summary>
    Private Class Ascend
        Implements System.Collections.IComparer

        Private Column As Integer
        Public FieldIndex As Integer
        Private xOpp As cls_Contact
        Private yOpp As cls_Contact
        Public Contacts As Hashtable

        Sub New(ByVal aColumn As Integer)
            Column = aColumn
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) _
            As Integer Implements System.Collections.IComparer.Compare

            Dim i1 As ListViewItem = CType(x, ListViewItem)
            Dim i2 As ListViewItem = CType(y, ListViewItem)

            xOpp = Contacts(i1.Tag)
            yOpp = Contacts(i2.Tag)

            Return xOpp.DataKey(FieldIndex).CompareTo(yOpp.DataKey(FieldIndex))


        End Function
    End Class

#End Region

#Region " Filters "

    ''' <summary>
    ''' The new flag is stored in the shared settings before the list is recoloured, so
    ''' _ListColorize reads the current choice.
    ''' </summary>
    private Sub chk_Colorize_CheckedChanged(sender As Object, e As DevComponents.DotNetBar.CheckBoxChangeEventArgs)
        g.Settings.Colorize = chk_Colorize.Checked
        _ListColorize(True)
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the keys currently on display, which picks up column or data changes
    ''' without changing which items are shown.
    ''' </summary>
    private Sub rbtn_Columns_Refresh_Click(sender As Object, e As System.EventArgs)
        Display_Items(AllDisplayedItemKeys)
    End Sub


#Region " State "

    ''' <summary>
    ''' The From slider pushes To up to itself rather than being held back by it. For example, with
    ''' To at 40, moving From to 60 sets To to 60 and the caption to "From 60%". Refresh redraws the
    ''' ribbon bar so the new caption appears.
    ''' </summary>
    private Sub SliderItemFrom_ValueChanged(sender As Object, e As System.EventArgs)
        Try
            If SliderItemTo.Value < SliderItemFrom.Value Then
                SliderItemTo.Value = SliderItemFrom.Value
            End If

            SliderItemFrom.Text = "From " & SliderItemFrom.Value.ToString & "%"
            RibbonBarProgress.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This mirrors the From handler by pulling From down to To. Because each handler only moves
    ''' the other slider toward equality, the two values can never end up crossed.
    ''' </summary>
    private Sub SliderItemTo_ValueChanged(sender As Object, e As System.EventArgs)
        Try
            If SliderItemFrom.Value > SliderItemTo.Value Then
                SliderItemFrom.Value = SliderItemTo.Value
            End If

            SliderItemTo.Text = "Up to " & SliderItemTo.Value.ToString & "%"
            RibbonBarProgress.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The six status check boxes are passed in a fixed order. Select and Clear differ only in the
    ''' final flag.
    ''' </summary>
    private Sub rbtn_Status_Select_Click(sender As Object, e As System.EventArgs)
        Select_By_Status(chk_Filter_Status_Unknown.Checked, chk_Filter_Status_Lead.Checked, chk_Filter_Status_Engaged.Checked, Chk_Filter_Status_Customer.Checked, chk_Filter_Status_Hold.Checked, chk_Filter_Status_Completed.Checked, True)
    End Sub
    private Sub rbtn_Status_Clear_Click(sender As Object, e As System.EventArgs)
        Select_By_Status(chk_Filter_Status_Unknown.Checked, chk_Filter_Status_Lead.Checked, chk_Filter_Status_Engaged.Checked, Chk_Filter_Status_Customer.Checked, chk_Filter_Status_Hold.Checked, chk_Filter_Status_Completed.Checked, False)
    End Sub

#End Region

#Region " Fields "

    private Sub rbtn_Field_Select_Click(sender As Object, e As System.EventArgs)
        If cbo_Select_FieldList.SelectedItem Is Nothing Then
            MessageBoxEx.Show("You must choose a field to search...", "Select by field...")
            Exit Sub
        End If
        Dim i As Integer

        ' The combo list is zero-based, but the field numbers given to Select_By_Text are offset
        ' by one. For example, the third entry, at index 2, searches field 3.
        i = cbo_Select_FieldList.SelectedIndex + 1
        Select_By_Text(i, txt_Field_Text.TextBox.Text, True)
    End Sub
    private Sub rbtn_Field_Clear_Click(sender As Object, e As System.EventArgs)
        If cbo_Select_FieldList.SelectedItem Is Nothing Then
            MessageBoxEx.Show("You must choose a field to search...", "Select by field...")
            Exit Sub
        End If
        Dim i As Integer

        i = cbo_Select_FieldList.SelectedIndex + 1

        Select_By_Text(i, txt_Field_Text.TextBox.Text, False)
    End Sub

#End Region

#Region " Progress "
    Private Sub rbtn_Progress_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Select_By_Progress(SliderItemFrom.Value, SliderItemTo.Value, False)
    End Sub
    Private Sub rbtn_Progress_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Select_By_Progress(SliderItemFrom.Value, SliderItemTo.Value, True)
    End Sub
#End Region

#Region " Rating "
    ''' <summary>
    ''' The same clamping is applied as for the progress sliders. The caption shows the
    ''' RatingDescription text for the value instead of a number.
    ''' </summary>
    Private Sub SliderItem_RatingFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderItem_RatingFrom.ValueChanged
        If SliderItem_RatingFrom.Value > SliderItem_RatingTo.Value Then
            SliderItem_RatingTo.Value = SliderItem_RatingFrom.Value
        End If

        SliderItem_RatingFrom.Text = "From " & RatingDescription(SliderItem_RatingFrom.Value)
    End Sub
    Private Sub SliderItem_RatingTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderItem_RatingTo.ValueChanged
        If SliderItem_RatingTo.Value < SliderItem_RatingFrom.Value Then
            SliderItem_RatingFrom.Value = SliderItem_RatingTo.Value
        End If

        SliderItem_RatingTo.Text = "To " & RatingDescription(SliderItem_RatingTo.Value)
    End Sub

    Private Sub rbtn_Rating_Select_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles rbtn_Rating_Select.Click
        Select_By_Rating(SliderItem_RatingFrom.Value, SliderItem_RatingTo.Value, True)
    End Sub
    Private Sub rbtn_Rating_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) handles rbtn_Rating_Clear.Click
        Select_By_Rating(SliderItem_RatingFrom.Value, SliderItem_RatingTo.Value, False)
    End Sub

#End Region

#Region " All "

    ''' <summary>
    ''' This handler serves both the ribbon button and the list view's select-all button.
    ''' </summary>
    private Sub rbtn_SelectAll_Select_Click(sender As Object, e As System.EventArgs) handles rbtn_SelectAll_Select.Click, cbtn_Listview_SelectAll.Click 
        Select_By_All(True)
    End Sub
    private Sub rbtn_SelectAll_Clear_Click(sender As Object, e As System.EventArgs) handles rbtn_SelectAll_Clear.Click 
        Select_By_All(False)
    End Sub

#End Region



#End Region

#Region " Actions "

    ''' <summary>
    ''' The selected keys are captured before any options dialog opens. The cursor is reset on every
    ''' exit path.
    ''' </summary>
    private Sub rbtn_Action_Email_Click(sender As Object, e As System.EventArgs) handles rbtn_Action_Email.Click, rbtn_Action_Email1.Click 
        ' Compose email 
        ' grab a list of all selected contacts
        ParentForm.Cursor = Cursors.WaitCursor

        Dim m As form_Email
        Dim SelectedKeys As ArrayList = Me.SelectedItemKeys
        Dim UseAddress As form_Email.AddressCombination

        ' The loop repeats until an email address is set and the SMTP check passes. Answering No,
        ' or cancelling the options dialog, leaves without composing. Because Or evaluates both
        ' operands, SMTP_IsReady runs even when the address is empty.
        While common.g.Settings.UserInfo.Email.Length = 0 Or (Not common.g.SMTP_IsReady())
            If MessageBoxEx.Show("Your user information must provide your email address and mail server information in order to send mail. Would you like to set your options now?", "Send email...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                ParentForm.Cursor = Cursors.Default
                Exit Sub
            End If

            Using o As New form_Options
                If o.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    ParentForm.Cursor = Cursors.Default
                    Exit Sub
                End If
            End Using
        End While

        ' Either is the default when no radio button is checked. Otherwise the first checked
        ' button wins, in the order Email1, Email2, Both.
        UseAddress = form_Email.AddressCombination.Either
        If rdo_email_use_email1.Checked Then
            UseAddress = form_Email.AddressCombination.Email1
        ElseIf rdo_email_use_email2.Checked Then
            UseAddress = form_Email.AddressCombination.Email2
        ElseIf rdo_email_use_both.Checked Then
            UseAddress = form_Email.AddressCombination.Both
        End If

        m = New form_Email
        m.UseAddresses = UseAddress

        ' The close handler is attached before the form is shown, so it also runs when this modal
        ' dialog closes.
        AddHandler m.FormClosed, AddressOf _form_closed_handler

        ' Display form with contact information selected
        m.Display_Addresses(SelectedKeys, common.Current_Pipeline, common.g.Contact_Template)

        Call m.IsContact()

        ' The wait cursor is cleared before ShowDialog blocks, so the user does not see it while
        ' working in the email form. The form is disposed once the dialog returns.
        ParentForm.Cursor = Cursors.Default

        m.ShowDialog()
        m.Dispose()
    End Sub
#End Region

#Region " Tasks "
    private Sub rbtn_Task_Appointment_Click(sender As Object, e As System.EventArgs) handles rbtn_Task_Appointment.Click 
        Appointment_Create_New()
    End Sub

    private Sub rbtn_Action_Document_Click(sender As Object, e As System.EventArgs) handles rbtn_Action_Document.Click 
        Document_New()
    End Sub

    ''' <summary>
    ''' Four buttons share this handler. The clicked ButtonItem's Tag is passed to Task_Create_New,
    ''' so each button's Tag decides which kind of task is created.
    ''' </summary>
    private Sub rbtn_Action_Task_Click(sender As Object, e As System.EventArgs) handles rbtn_Action_Task.Click, rbtn_Task_Call.Click, rbtn_Task_Email.Click, rbtn_Task_Document.Click 
        Task_Create_New(CType(sender, ButtonItem).Tag)
    End Sub
#End Region


End Class
End Namespace
