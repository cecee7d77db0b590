' Handles the ribbon and list-view commands of the pipeline display: selecting, editing, creating,
' deleting, sorting, filtering, finding, clipboard work, merging, saving, exporting and locking of
' opportunities held in Current_Pipeline. Each list row's Tag carries its opportunity key, so
' handlers turn selected rows into keys, act on Current_Pipeline with them, rebuild the list
' through Display_Items when the set changes, and report through ShowMessage with HTML text built
' by g.Summary_Line. State shared across handlers lives in class fields: m_Opp, Selected_Keys,
' RecordIndex, m_SortOrder and m_DateRangeDescription. Filtering has to run before Display_Items,
' and the row counts in its report are read only after that redisplay.
#Region "Imports"
Imports System
Imports System.IO
Imports System.Collections
Imports Microsoft.Win32
Imports DevComponents.DotNetBar

#End Region


Namespace Library
Partial Public Class control_Pipeline_Display
	Inherits System.Windows.Forms.UserControl
	Implements interface_Item_Control

#Region "1st Level Event Handlers"

	''' <summary>
	''' Builds Selected_Keys from the selection and raises ItemClicked with it. Several rows show a
	''' combined summary, and one row shows that opportunity's own name and HTML summary.
	''' </summary>
	Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		If ListView_Items.SelectedItems.Count = 0 Then Exit Sub


		' Multi-select path: a row whose Tag cannot be added is skipped silently, so the key list
		' can be shorter than the selection.
		If ListView_Items.SelectedItems.Count > 1 Then
			Selected_Keys = New ArrayList
			For Each theItem As ListViewItem In ListView_Items.SelectedItems
				Try
					Selected_Keys.Add(theItem.Tag)

				Catch ex As Exception

				End Try

			Next

			ShowMessage("Selcted Items", Current_Pipeline.Retrieve_Summary(Selected_Keys))

		Else
			If ListView_Items.SelectedItems.Item(0) Is Nothing Then Exit Sub
			' The Tag is used directly as the key into Current_Pipeline.Opportunities, and the
			' found opportunity is kept in the m_Opp field.
			m_Opp = Current_Pipeline.Opportunities(ListView_Items.SelectedItems.Item(0).Tag)


			ShowMessage(m_Opp.Name, m_Opp.Summary_Html)


			' Create a list to hold one item
			Selected_Keys = New ArrayList
			Selected_Keys.Add(ListView_Items.SelectedItems.Item(0).Tag)

		End If

		' RecordIndex is 1-based so that 0 can mean no current record; selecting the third row
		' (Index 2) gives 3, and SortManager depends on this.
		RecordIndex = ListView_Items.SelectedItems.Item(0).Index + 1
		RaiseEvent ItemClicked(Selected_Keys)

	End Sub
	''' <summary>
	''' Builds an HTML summary of count, total and average revenue, average age, average days to
	''' closing, and how many items are due this month or have a closed date set. Nothing or an
	''' empty collection returns "", which also keeps the averages below from dividing by zero.
	''' </summary>
	Private Function _Summary_Opportunities(ByVal TheList As Collection) As String
		' Inputs	:	TheList			(Collection)
		' Outputs	:	Return			(String)

		If TheList Is Nothing Then Return ""
		If TheList.Count = 0 Then Return ""


		' Variable "declarations"
		Dim Age As Long = 0, DaysUntilClosing As Long = 0, OverDue As Long = 0, Closed As Long = 0
		Dim TheValue As Double = 0, DueThisMonth As Long = 0, ItemCount As Integer
		Dim SummaryText As String

		' Iterate thru all items in the collection
		For Each m_Opp In TheList
			' The loop variable is the class field m_Opp, so after this call that field refers to
			' the last item in TheList.
			TheValue += m_Opp.Revenue(Labels.AmountIndex, Labels.QuantityIndex, Labels.DiscountIndex)
			Age += m_Opp.AgeInDays
			DaysUntilClosing += m_Opp.DaysUntilClosing
			If m_Opp.IsOverdue Then OverDue += 1
			If m_Opp.IsClosedDateSet Then Closed += 1
			If m_Opp.IsDueThisMonth Then DueThisMonth += 1
		Next

		' How many items in the list?
		ItemCount = TheList.Count
		' Age and DaysUntilClosing are Long, so each average is rounded back to a whole number:
		' totals of 25 days over 2 items give 12.5, stored as 12 (rounding to even).
		Age /= ItemCount
		DaysUntilClosing /= ItemCount

		' Format the summary text
		SummaryText = "   There are <b>" & ItemCount.ToString & "</b> items."
		' Revenue lines appear only when the total is positive; with a zero or negative total,
		' both the total and the average are left out.
		If TheValue > 0 Then
			Try
				SummaryText &= "<br></br>   The revenue is <b>" & FormatCurrency(TheValue) & "</b>"
				' Average revenue is the total over the item count: 3 items totalling 900 show
				' 300, formatted as currency.
				SummaryText &= "<br></br>   The average revenue is <b>" & FormatCurrency(TheValue / ItemCount) & "</b>"
			Catch ex As Exception

			End Try
		End If
		Try
			SummaryText &= "<br></br>   The average age is <b>" & Age.ToString & "</b> days."
			SummaryText &= "<br></br>   The average number of days until due is <b>" & DaysUntilClosing.ToString & "</b> days."
			SummaryText &= "<br></br>   Due this month: <b>" & DueThisMonth.ToString & "</b>"
			SummaryText &= "<br></br>   Closed: <b>" & Closed.ToString & "</b>"
		Catch ex As Exception

		End Try

		' Return
		Return SummaryText

	End Function

#End Region

#Region "Actions - Edit, New, Merge, Save As, Export, Delete"
	''' <summary>
	''' Shared by the ribbon and list-view Edit buttons. It edits only the first selected row, and
	''' any failure while looking up or editing is swallowed with no message.
	''' </summary>
	Private Sub rbtn_Action_Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_Edit.Click, cbtn_Listview_Edit.Click

		' Is anything selected?
		If ActiveControl Is Nothing Then
			' Both guards give the same warning, whether no control has focus or no row is
			' selected.
			ShowMessage("Edit item...", g.Summary_Warning("Nothing selected"))
			Exit Sub
		ElseIf ListView_Items.SelectedItems.Count = 0 Then
			ShowMessage("Edit item...", g.Summary_Warning("Nothing selected"))
			Exit Sub
		End If
		Try
			' Get the opportunity object and edit it
			m_Opp = Current_Pipeline.Opportunities(ListView_Items.SelectedItems.Item(0).Tag)
			_Opportunity_Edit(m_Opp)
		Catch ex As Exception


		End Try

	End Sub
	''' <summary>
	''' Toggles the direction: when the current order is Ascending the column sorts Descending, and
	''' from any other state it sorts Ascending. Colouring is then reapplied because the rows have
	''' moved.
	''' </summary>
	Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
		' Inputs	:	sender			(Object)
		'			:	e				(ColumnClickEventArgs)

		If m_SortOrder = ColumnSorting.Ascending Then
			SortManager(e.Column, Status.ColumnSorting.Descending)
		Else
			SortManager(e.Column, Status.ColumnSorting.Ascending)
		End If

		_ListColorize(False)

	End Sub
	''' <summary>
	''' Sorts the list by one column while keeping the current record. The key of the row at
	''' RecordIndex is saved before sorting, and its new position is found afterwards.
	''' </summary>
	Private Sub SortManager(ByVal theColumn As Integer, ByVal sort As Status.ColumnSorting)
		' Inputs	:	theColumn		(Integer)
		'			:	sort			(Status.ColumnSorting)


		' Get the key of the current record
		Dim theKey As String = ""
		Try
			' Reads the key by position before the rows are reordered; if RecordIndex points past
			' the list, the error is caught and theKey stays empty.
			If RecordIndex > 0 Then theKey = ListView_Items.Items.Item(RecordIndex - 1).Tag
		Catch ex As Exception
		End Try


		' Each column's Tag holds the field index, used both for the column label in the summary
		' and as the sorter's FieldIndex.
		Dim index As Integer = ListView_Items.Columns.Item(theColumn).Tag

		Dim m_Summary As String = _
			g.Summary_Line("Column", Labels.Label(index), False)

		' None is treated like Descending, so only an explicit Ascending request takes the other
		' branch.
		If sort = Status.ColumnSorting.Descending Or sort = Status.ColumnSorting.None Then
			m_Summary &= g.Summary_Line("Sort", "Descending")
			' The sorter gets the column number, the opportunity collection and the field index.
			' Assigning it to ListViewItemSorter makes the ListView sort right away.
			Dim Sorter As New Descend(theColumn)

			' Set the Opportunities in the Collection to be sorted
			Sorter.Opportunities = Current_Pipeline.Opportunities

			' Which field are we sorting by
			Sorter.FieldIndex = index

			' Sort the Opportunities
			ListView_Items.ListViewItemSorter = Sorter

			' Set the state of the sort order
			m_SortOrder = ColumnSorting.Descending

			' Sorter has served it's purpose so release the memory it is occupying
			Sorter = Nothing
		ElseIf sort = Status.ColumnSorting.Ascending Then
			m_Summary &= g.Summary_Line("Sort", "Ascending")
			Dim Sorter As New Ascend(theColumn)

			' Set the Opportunities in the Collection to be sorted
			Sorter.Opportunities = Current_Pipeline.Opportunities

			' Which field are we sorting by
			Sorter.FieldIndex = index

			' Sort the Opportunities
			ListView_Items.ListViewItemSorter = Sorter

			' Set the state of the sort order
			m_SortOrder = ColumnSorting.Ascending

			' Sorter has served it's purpose so release the memory it is occupying
			Sorter = Nothing
		End If


		' Rows are compared by subtracting the saved key from each Tag, which treats keys as
		' numbers. A non-numeric key throws, and RecordIndex then falls back to 0.
		If theKey.Length > 0 Then
			Try
				For Each Itm As ListViewItem In ListView_Items.Items
					If Itm.Tag - theKey = 0 Then
						' The loop does not stop at a match, so RecordIndex ends on the last row
						' whose key matches.
						RecordIndex = Itm.Index + 1
					End If
				Next
			Catch ex As Exception
				RecordIndex = 0
			End Try
		End If
		ShowMessage("Sort...", m_Summary & Current_Pipeline.Summary(0))

		Exit Sub


	End Sub

	''' <summary>
	''' Shared by the ribbon and list-view New buttons.
	''' </summary>
	Private Sub rbtn_Action_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_New.Click, cbtn_Listview_New.Click
		' Purpose	:	Create a New Opportunity
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		_Opportunity_New()

	End Sub

	''' <summary>
	''' Multiselect lets several pipeline XML files be chosen, and all the chosen names are passed
	''' together to Pipeline_Merge.
	''' </summary>
	Private Sub rbtn_Action_Merge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_pipeline_Merge.Click
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		OpenFileDialog1.Filter = "Sales Pipeline (*.XML)|*.xml"
		OpenFileDialog1.Title = "O p e n  S a l e s  P i p e l i n e s ..."
		OpenFileDialog1.AddExtension = True
		OpenFileDialog1.DefaultExt = ".xml"
		OpenFileDialog1.Multiselect = True
		OpenFileDialog1.CheckFileExists = True

		If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub

		Pipeline_Merge(OpenFileDialog1.FileNames)

	End Sub

	Private Sub rbtn_Actio_SaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Pipeline_SaveAs.Click
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		' -------------------------------------------------------------------------------
		' Prompt the user for different name to save under
		' -------------------------------------------------------------------------------
		SaveFileDialog1.Filter = "Sales Pipeline (*.XML)|*.xml"
		SaveFileDialog1.Title = "S a v e  View As S a l e s  P i p e l i n e ..."
		SaveFileDialog1.AddExtension = True
		SaveFileDialog1.DefaultExt = ".xml"
		SaveFileDialog1.CheckPathExists = True
		SaveFileDialog1.OverwritePrompt = True
		' The file name is cleared each time so the dialog does not offer the previous one.
		SaveFileDialog1.FileName = ""
		If SaveFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
		' On failure the pipeline's own ErrorMessage is shown as a warning. On success the summary
		' reports Current_Pipeline.Location, the path it was saved to.
		If Not Current_Pipeline.Save(SaveFileDialog1.FileName, False) Then
			' Must be completed or for error
			ShowMessage("Save", g.Summary_Warning(Current_Pipeline.ErrorMessage))
		Else
			Dim m_Summary As String = g.Summary_Line("Saved as", Current_Pipeline.Location, True)

			m_Summary &= Current_Pipeline.Summary(0)

			ShowMessage("Save as...", m_Summary)

		End If

	End Sub
	''' <summary>
	''' Saves the current view under a name the user picks, offering XML, CSV and tab-delimited
	''' text, and reports how many opportunities the pipeline holds.
	''' </summary>
	Private Sub rbtn_Action_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Pipeline_Export.Click
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		' -------------------------------------------------------------------------------
		' Prompt the user for a file name
		' -------------------------------------------------------------------------------
		SaveFileDialog1.Filter = "Sales Pipeline (*.XML)|*.xml|Comma Delimited Text (*.CSV)|*.csv|Tab Delimited Text (*.TXT)|*.txt"
		SaveFileDialog1.Title = "E x p o r t  V i e w  A s  S a l e s  P i p e l i n e ..."
		SaveFileDialog1.AddExtension = True
		SaveFileDialog1.DefaultExt = ".csv"
		' FilterIndex is 1-based, so 2 preselects the CSV entry, matching DefaultExt.
		SaveFileDialog1.FilterIndex = 2
		SaveFileDialog1.CheckPathExists = True
		SaveFileDialog1.OverwritePrompt = True

		' Cancel pressed
		If SaveFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub

		If Not Current_Pipeline.Save(SaveFileDialog1.FileName, False) Then
			' Must be completed or for error
			ShowMessage("Export", g.Summary_Warning(Current_Pipeline.ErrorMessage))
		Else

			' The count reported is the whole Opportunities collection, not only the rows
			' currently shown.
			Dim m_Summary As String = g.Summary_Line("Items exported", Current_Pipeline.Opportunities.Count.ToString, True)
			m_Summary &= Current_Pipeline.Summary(0)
			ShowMessage("Export...", m_Summary)

		End If

	End Sub

	''' <summary>
	''' Deletes the selected rows' keys via _GetKeyList. The guard checks only that some control has
	''' focus, not that any row is selected.
	''' </summary>
	Private Sub rbtn_Action_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_Delete.Click, cbtn_Listview_Delete.Click
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		' Is anything selected?
		If ActiveControl Is Nothing Then
			ShowMessage("Delete items...", g.Summary_Warning("Nothing selected"))
			Exit Sub
		End If

		_Opportunity_Delete(_GetKeyList)

	End Sub

	''' <summary>
	''' Opens the first selected row for editing; an empty selection does nothing.
	''' </summary>
	Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		If ListView_Items.SelectedItems Is Nothing Then Exit Sub
		If ListView_Items.SelectedItems.Count = 0 Then Exit Sub

		m_Opp = Current_Pipeline.Opportunities(ListView_Items.SelectedItems.Item(0).Tag)
		_Opportunity_Edit(m_Opp)

	End Sub

#End Region

#Region "Controls - ListView"

	''' <summary>
	''' Show_Selected(True) and Show_Selected(False) below share one helper and differ only in the
	''' flag.
	''' </summary>
	Private Sub cbtn_Listview_ShowSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbtn_Listview_ShowSelected.Click

		Show_Selected(True)

	End Sub

	Private Sub cbtn_Listview_HideSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbtn_Listview_HideSelected.Click

		Show_Selected(False)

	End Sub
	''' <summary>
	''' Focus moves to the list first so that ActiveControl is set and the Edit and Delete guards
	''' pass once every row is selected.
	''' </summary>
	Private Sub cbtn_Listview_SelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbtn_Listview_SelectAll.Click
		' Purpose	:	Select all records in the ListView
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		Me.ActiveControl = ListView_Items
		ListView_Items.Focus()
		For Each itm As ListViewItem In ListView_Items.Items

			itm.Selected = True

		Next


	End Sub

	''' <summary>
	''' Both visibility resets run before Display_Items, so rows hidden either way reappear.
	''' </summary>
	Private Sub cbtn_Listview_ShowAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbtn_Listview_ShowAll.Click
		' Purpose	:	Show all records in the ListView
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		Current_Pipeline.Visibility_Reset(True)
		Current_Pipeline.Visibility_Reset_CategoryVisibility(True)
		Display_Items()

	End Sub

#End Region

#Region "Controls - Filter"

	''' <summary>
	''' One handler serves all nine week, month and quarter buttons. Each button's Tag is the period
	''' description, and it is stored so that closing the status popup can reapply the same period.
	''' </summary>
	Private Sub rbtn_Filter_Month_Current_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Filter_Week_Previous.Click, rbtn_Filter_Week_Current.Click, rbtn_Filter_Week_Next.Click, rbtn_Filter_Month_Previous.Click, rbtn_Filter_Quarter_Previous.Click, rbtn_Filter_Quarter_Current.Click, rbtn_Filter_Quarter_Next.Click, rbtn_Filter_Month_Current.Click, rbtn_Filter_Month_Next.Click
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		m_DateRangeDescription = CType(sender, ButtonItem).Tag
		Filter_Items(m_DateRangeDescription)

	End Sub
	''' <summary>
	''' Checks the closed-date box before filtering with the Overdue button's Tag as the
	''' description.
	''' </summary>
	Private Sub rbtn_Filter_Overdue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Filter_Overdue.Click
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		m_DateRangeDescription = CType(sender, ButtonItem).Tag
		chk_Filter_Date_Closed.Checked = True
		Filter_Items(m_DateRangeDescription)


	End Sub

	''' <summary>
	''' Clears the filters through _Filter_Reset(True).
	''' </summary>
	Private Sub rbtn_Filter_Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Filter_Reset.Click
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)


		_Filter_Reset(True)

	End Sub

	''' <summary>
	''' Turns a period description into a start date and unit, applies every filter control to
	''' Current_Pipeline, redraws the list, reports the filter state and raises FilterChanged.
	''' </summary>
	Private Sub Filter_Items(ByVal DateRangeDescription As String)
		' Inputs	:	DateRangeDescription	(String)

		' Wait...
		Me.Cursor = Cursors.WaitCursor

		' Does the Filter Include a Date
		Dim m_DateRangeFull As String
		Dim TheDate As DateTime = Today
		Dim DateOption As cls_Pipeline.OpportunityDateType
		Dim DateUnits As cls_Opportunity.BookingDateType
		' Each case matches one button's Tag. Any other description, such as the empty one from
		' Find, leaves TheDate at Today and DateUnits at its default value.
		Select Case DateRangeDescription
			Case rbtn_Filter_Month_Current.Tag.ToString
				TheDate = g.Settings.FY_Year.Start_Of_The_Month(Today)
				DateUnits = cls_Opportunity.BookingDateType.Month
			Case rbtn_Filter_Month_Next.Tag.ToString
				TheDate = g.Settings.FY_Year.Start_Of_The_Month(Today)
				' Next and previous months and quarters step from the start of the current period,
				' so on any day of a month, "next month" begins one month after that month's
				' start.
				TheDate = DateAdd(DateInterval.Month, 1, TheDate)
				DateUnits = cls_Opportunity.BookingDateType.Month
			Case rbtn_Filter_Month_Previous.Tag.ToString
				TheDate = g.Settings.FY_Year.Start_Of_The_Month(Today)
				TheDate = DateAdd(DateInterval.Month, -1, TheDate)
				DateUnits = cls_Opportunity.BookingDateType.Month
			Case rbtn_Filter_Quarter_Current.Tag.ToString
				TheDate = g.Settings.FY_Year.Start_Of_The_Quarter(Today)
				DateUnits = cls_Opportunity.BookingDateType.Quarter
			Case rbtn_Filter_Quarter_Next.Tag.ToString
				TheDate = g.Settings.FY_Year.Start_Of_The_Quarter(Today)
				TheDate = DateAdd(DateInterval.Quarter, 1, TheDate)
				DateUnits = cls_Opportunity.BookingDateType.Quarter
			Case rbtn_Filter_Quarter_Previous.Tag.ToString
				TheDate = g.Settings.FY_Year.Start_Of_The_Quarter(Today)
				TheDate = DateAdd(DateInterval.Quarter, -1, TheDate)
				DateUnits = cls_Opportunity.BookingDateType.Quarter
			Case rbtn_Filter_Week_Current.Tag.ToString
				TheDate = g.Date_StartOfPeriod(Today, cls_Opportunity.BookingDateType.Week)

				DateUnits = cls_Opportunity.BookingDateType.Week
			Case rbtn_Filter_Week_Next.Tag.ToString
				TheDate = g.Date_StartOfPeriod(Today, cls_Opportunity.BookingDateType.Week)
				' Weeks step by 7 days from the start of the current week, since no FY-year helper
				' is used for weeks.
				TheDate = DateAdd(DateInterval.Day, 7, TheDate)
				DateUnits = cls_Opportunity.BookingDateType.Week
			Case rbtn_Filter_Week_Previous.Tag.ToString
				TheDate = g.Date_StartOfPeriod(Today, cls_Opportunity.BookingDateType.Week)
				TheDate = DateAdd(DateInterval.Day, -7, TheDate)
				DateUnits = cls_Opportunity.BookingDateType.Week
		End Select

		' Booking_and_Closed is the default date field. Modified is assigned last, so it wins when
		' both the Created and Modified boxes are checked.
		DateOption = cls_Pipeline.OpportunityDateType.Booking_and_Closed
		If chk_Filter_Date_Created.Checked Then DateOption = cls_Pipeline.OpportunityDateType.Created
		If chk_Filter_Date_Modified.Checked Then DateOption = cls_Pipeline.OpportunityDateType.Modified


		' Status flags are passed negated while progress flags are passed as checked. The order of
		' the arguments must follow Filter's parameter list.
		Current_Pipeline.Filter(TheDate, DateUnits, DateRangeDescription, False, DateOption, cbo_Find.ControlText, _
		 Not chk_Filter_Status_Unknown.Checked, Not chk_Filter_Status_Engaged.Checked, Not chk_Filter_Status_Contract.Checked, _
		 Not chk_Filter_Status_Won.Checked, Not chk_Filter_Status_Lost.Checked, Not chk_Filter_Status_Postponed.Checked, _
		 chk_Filter_Progress_0.Checked, chk_Filter_Progress_25.Checked, chk_Filter_Progress_50.Checked, chk_Filter_Progress_75.Checked, chk_Filter_Progress_100.Checked)

		Display_Items()

		Dim m_Message As String
		Dim FilteredItems As Integer


		m_Message = g.Summary_Line("Showing", ListView_Items.Items.Count.ToString, True)
		m_Message &= g.Summary_Line("Total items", Current_Pipeline.Opportunities.Count.ToString, False)

		' Hidden rows are the total minus the shown rows: 40 opportunities with 25 shown report 15
		' filtered.
		FilteredItems = Current_Pipeline.Opportunities.Count - ListView_Items.Items.Count
		m_Message &= g.Summary_Line("Filtered items", FilteredItems.ToString, False)
		' This reports the period passed in, so after a Find it shows None.
		m_Message &= g.Summary_Line("Date range", IIf(DateRangeDescription.Length > 0, DateRangeDescription, "None"), False)
		m_Message &= g.Summary_Line("Contains text", IIf(cbo_Find.Text.Length > 0, cbo_Find.Text, "None specified"), False)

		m_Message &= g.Summary_Line("Show Unknown", chk_Filter_Status_Unknown.Checked.ToString, False)
		m_Message &= g.Summary_Line("Show Engaged", chk_Filter_Status_Engaged.Checked.ToString, False)
		m_Message &= g.Summary_Line("Show Contract", chk_Filter_Status_Contract.Checked.ToString, False)
		m_Message &= g.Summary_Line("Show Won", chk_Filter_Status_Won.Checked.ToString, False)
		m_Message &= g.Summary_Line("Show Lost", chk_Filter_Status_Lost.Checked.ToString, False)
		m_Message &= g.Summary_Line("Show Postponed", chk_Filter_Status_Postponed.Checked.ToString, False)

		m_Message &= g.Summary_Line("Show Progress - None", chk_Filter_Progress_0.Checked.ToString, False)
		m_Message &= g.Summary_Line("Show Progress - 25%", chk_Filter_Progress_25.Checked.ToString, False)
		m_Message &= g.Summary_Line("Show Progress - 50%", chk_Filter_Progress_50.Checked.ToString, False)
		m_Message &= g.Summary_Line("Show Progress - 75%", chk_Filter_Progress_75.Checked.ToString, False)
		m_Message &= g.Summary_Line("Show Progress - Completed", chk_Filter_Progress_100.Checked.ToString, False)
		ShowMessage("Filter...", m_Message)


		' The separator string is put on both sides of the description for the FilterChanged text.
		m_DateRangeFull = " " & Chr(149) & " "
		Dim m_DateRange As String = DateRangeDescription

		' Arrow
		Me.Cursor = Cursors.Default

		RaiseEvent FilterChanged(m_DateRangeFull & m_DateRange & m_DateRangeFull)


	End Sub

	''' <summary>
	''' Returns the start of the period containing StartDate. With Use_FY, months and quarters come
	''' from the FY-year helpers and weeks from the general helper; a period matching none of these
	''' cases returns Today.
	''' </summary>
	Private Function _Filter_Start_Of_Period(ByVal StartDate As Date, ByVal Period As cls_Opportunity.BookingDateType, _
	  ByVal Use_FY As Boolean) As Date
		' Purpose	:	Get the start of a period
		' Inputs	:	StartDate		(Date)
		'			:	Period			(cls_Opportunity.BookingDateType)
		'			:	Use_FY			(Boolean)
		' Output	:	(Date)

		Dim TheDate As Date = Today
		If Use_FY Then
			Select Case Period
				Case cls_Opportunity.BookingDateType.Week
					TheDate = g.Date_StartOfPeriod(StartDate, Period)
				Case cls_Opportunity.BookingDateType.Month
					TheDate = g.Settings.FY_Year.Start_Of_The_Month(StartDate)
				Case cls_Opportunity.BookingDateType.Quarter
					TheDate = g.Settings.FY_Year.Start_Of_The_Quarter(StartDate)
			End Select
		Else
			' Without FY rules, the general helper handles every period type.
			TheDate = g.Date_StartOfPeriod(StartDate, Period)
		End If

		Return TheDate

	End Function

#End Region

#Region "Find"
	''' <summary>
	''' The search text is added to the history first, then the filter runs with an empty period,
	''' which drops any date range. m_DateRangeDescription is left unchanged.
	''' </summary>
	Private Sub rbtn_Find_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Find.Click
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)


		_Filter_Add2List()
		Filter_Items("")

	End Sub
	''' <summary>
	''' Adds the current search text to the drop-down history unless it is empty or already present,
	''' so the list holds no duplicates.
	''' </summary>
	Private Sub _Filter_Add2List()

		If cbo_Find.ControlText.Length = 0 Then Exit Sub

		Dim TheFind As String = cbo_Find.ControlText
		Dim wasItemInList As Boolean = False

		For i As Integer = 0 To cbo_Find.Items.Count - 1

			' Exact comparison: text differing only in case counts as a new entry when string
			' comparison is binary.
			If cbo_Find.Items.Item(i) = TheFind Then
				wasItemInList = True
				Exit For
			End If

		Next

		If Not wasItemInList Then
			cbo_Find.Items.Add(TheFind)
		End If

	End Sub

	''' <summary>
	''' Closing the status popup reapplies the filter with the last stored period so the status
	''' boxes take effect.
	''' </summary>
	Private Sub rbtn_Filter_Status_PopupClose(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Filter_Status.PopupClose

		Filter_Items(m_DateRangeDescription)

	End Sub

#End Region

#Region "Clipboard"
	''' <summary>
	''' Cut removes the selected keys from the pipeline and returns how many were cut. The list is
	''' then redrawn, and the message includes the clipboard's summary.
	''' </summary>
	Private Sub rbtn_Action_Cut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_Cut.Click
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		' Wait
		Me.Cursor = Cursors.WaitCursor
		' _GetKeyList supplies the keys of the selected rows.
		Dim Number As Integer = Current_Pipeline.Cut(_GetKeyList)

		' Cut
		Display_Items()

		' Say it's Done
		Dim m_Summary As String = g.Summary_Line("Cut", Number.ToString, True)
		m_Summary &= NewLine & g.Clipboard.Summary(0)
		ShowMessage("Cut...", m_Summary)

		' Arrow
		Me.Cursor = Cursors.Default

	End Sub
	''' <summary>
	''' Copy puts the selected keys on the clipboard without redrawing the list, then reports the
	''' count and the clipboard summary.
	''' </summary>
	Private Sub rbtn_Action_Copy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_Copy.Click
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		' Wait
		Me.Cursor = Cursors.WaitCursor
		Dim Number As Integer = Current_Pipeline.Copy(_GetKeyList)

		Dim m_Summary As String = g.Summary_Line("Copy", Number.ToString, True)
		m_Summary &= NewLine & g.Clipboard.Summary(0)
		ShowMessage("Copy...", m_Summary)

		' Arrow
		Me.Cursor = Cursors.Default

	End Sub
	''' <summary>
	''' Paste merges g.Clipboard into the current pipeline and reports the number merged, using the
	''' pipeline's summary instead of the clipboard's.
	''' </summary>
	Private Sub rbtn_Action_Paste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Action_Paste.Click
		' Inputs	:	sender			(Object)
		'			:	e				(EventArgs)

		' Wait
		Me.Cursor = Cursors.WaitCursor
		' Both Boolean options are passed as True; the returned count drives the Merged line.
		Dim Number As Integer = Current_Pipeline.MergeOpportunities(g.Clipboard, True, True)

		' Paste it in...
		Display_Items()

		Dim m_Summary As String = g.Summary_Line("Merged", Number.ToString, True)
		m_Summary &= NewLine & Current_Pipeline.Summary(0)
		ShowMessage("Merge...", m_Summary)


		' Arrow
		Me.Cursor = Cursors.Default

	End Sub
#End Region

	''' <summary>
	''' Multi-user mode is switched on before locking. Each selected key is locked and then
	''' announced through Item_Changed with its opportunity, so listeners see every item change one
	''' at a time.
	''' </summary>
	Private Sub cbtn_ListView_Lock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbtn_ListView_Lock.Click
		'Force multi-user mode
		Current_Pipeline.Is_MultiUser = True

		'Lock selected opportunities
		For Each ITM As ListViewItem In ListView_Items.SelectedItems
			Dim theKey As String = ITM.Tag
			Current_Pipeline.Lock(theKey)
			RaiseEvent Item_Changed(Current_Pipeline.Opportunities.Item(theKey))
		Next

	End Sub

	''' <summary>
	''' Creates a new pipeline through Pipeline_New.
	''' </summary>
	Private Sub rbtn_Pipeline_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Pipeline_New.Click
		Pipeline_New()
	End Sub
End Class
End Namespace
