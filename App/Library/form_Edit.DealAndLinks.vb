' Edits one deal in a docked-bar window. It has up to nineteen template-driven fields, three
' journals, a link list and a status button. The constructor labels the fields and starts a blank
' deal, and assigning Opportunity loads an existing one. Saving reads Opportunity, which copies
' the form back into the deal, raises ItemNew or ItemEdited with it, and closes the form. The dock
' layout and window size are written to the settings store under "EditForm" as they change, and
' the stored layout is reapplied on load.
Imports System.ComponentModel

Namespace MinoNix
Partial Public Class form_Edit
	Inherits DevComponents.DotNetBar.Office2007Form

	Friend WithEvents DotNetBarManager1 As DevComponents.DotNetBar.DotNetBarManager

#Region " Interface functions for hosting app.  "

	''' <summary>
	''' Captured in Load before any stored layout is applied, so Reset Layout returns to the
	''' designer's arrangement.
	''' </summary>
	Private m_ResetLayout As String            ' Initial value for sub component positioning.

  ' BETTER be New or Edit.
  Private myIsNew As Boolean
  ''' <summary>
  ''' Holds the status the user last picked; the Opportunity getter writes it into the deal, so
  ''' choosing a status takes effect only when the deal is read.
  ''' </summary>
  Private myOppStatus As cls_Opportunity.OpportunityState   ' Save status when starting this form for later comparison.

	''' <summary>
	''' ItemEdited and ItemNew are raised by Save with the deal just read from the form;
	''' AppointmentChanged relays the appointment list's event to the host.
	''' </summary>
	Public Delegate Sub ItemEditedEventHandler(ByVal TheOpportunity As cls_Opportunity)
	Public Event ItemEdited As ItemEditedEventHandler
	Public Delegate Sub ItemNewEventHandler(ByVal TheOpportunity As cls_Opportunity)
	Public Event ItemNew As ItemNewEventHandler

	Public Delegate Sub AppointmentChangedEventHandler(ByVal TheAppointment As cls_Appointment)
	Public Event AppointmentChanged As AppointmentChangedEventHandler

#End Region ' Events passed back to the interface.

	Private Sub form_Edit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Saves default layout.
    m_ResetLayout = _GetLayout()

    ' An empty setting means nothing was saved yet, so the designer layout stays.
    If m_Settings.GetSetting("EditForm", "Layout", "").Length > 0 _
    Then DotNetBarManager1.LayoutDefinition = m_Settings.GetSetting("EditForm", "Layout", "")
  End Sub

	''' <summary>
	''' Saves the layout whenever the bottom bar auto-hides or resizes.
	''' </summary>
	Private Sub Bar_Bottom_AutoHideChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bar_Bottom.AutoHideChanged, Bar_Bottom.Resize
		_Update_Edit_Layout_Settings()
	End Sub

	Private Sub btn_ResetLayout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbn_Reset_Layout.Click
    ' Applying and then saving the default makes the next load start from it too.
    DotNetBarManager1.LayoutDefinition = m_ResetLayout
		_Update_Edit_Layout_Settings()
  End Sub

	Private Sub rbtn_Status_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Status_Unknown.Click, rbtn_Status_Engaged.Click, rbtn_Status_Contract.Click, rbtn_Status_Won.Click, rbtn_Status_Lost.Click, rbtn_Status_Postponed.Click

		Try
			Dim _buttonItem As DevComponents.DotNetBar.ButtonItem = CType(sender, DevComponents.DotNetBar.ButtonItem)
			' Each status button's Tag holds a state name; it is parsed case-insensitively below.
			Dim _state As String = CStr(_buttonItem.Tag)

			_Show_StatusInStatusButton(_state)

      If common.g.Settings.Journal_LogEnabled Then
        Journal.Add_Journal_Note("Status changed to " & _state)
      End If
      ' If the tag names no state, Parse throws and the empty Catch leaves myOppStatus as it was,
      ' after the button text and journal note have already changed.
      myOppStatus = CType([Enum].Parse(GetType(cls_Opportunity.OpportunityState), _state, True), cls_Opportunity.OpportunityState)
		Catch _e As Exception

		End Try
  End Sub

	Private Sub DotNetBarManager1_BarDock(ByVal sender As Object, ByVal e As System.EventArgs)
		_Update_Edit_Layout_Settings()
	End Sub

	Private Sub form_Edit_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    ' Size changes while the form is hidden are not stored.
    If Not MyBase.Visible Then Return

    m_Settings.SaveSetting("EditForm", "Height", MyBase.Height)
    m_Settings.SaveSetting("EditForm", "Width", MyBase.Width)
	End Sub

	Private Sub DotNetBarManager1_DockTabChange(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.DockTabChangeEventArgs)
		_Update_Edit_Layout_Settings()
  End Sub

	Private Sub DotNetBarManager1_EndUserCustomize(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.EndUserCustomizeEventArgs)
		_Update_Edit_Layout_Settings()
  End Sub

	Private Sub ButtonItem_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Save.Click, rbtn_File_Save.Click
    ' Criteria for Save
    ' The first field must not be empty.
    If MultiField1.Text.Length < 1 Then
      ' The form stays open; the error is cleared in multifieldLeave once the field with index 1
      ' has text.
      Validator.SetError(MultiField1, "A name is needed.")
    Else
      If myIsNew Then
        ' Reading Opportunity here copies fields, journals, links and status into the deal and
        ' stamps Modified with the current time.
        RaiseEvent ItemNew(Opportunity)
      Else
				RaiseEvent ItemEdited(Opportunity)
			End If
			Me.Close()
		End If
	End Sub

	Private Sub rbtn_File_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_File_Close.Click
		Me.Close()
	End Sub

	Private Sub multifieldEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiField1.Enter, MultiField2.Enter, MultiField3.Enter, MultiField4.Enter, MultiField5.Enter, MultiField6.Enter, MultiField7.Enter, MultiField8.Enter, MultiField9.Enter, MultiField10.Enter, MultiField11.Enter, MultiField12.Enter, MultiField13.Enter, MultiField14.Enter, MultiField15.Enter, MultiField16.Enter, MultiField17.Enter, MultiField18.Enter, MultiField19.Enter
    ' Reading Opportunity first writes the current edits into the deal, so the figures panel
    ' reflects unsaved input.
    ShowProperties(Opportunity)
		Try
			Dim _mf As multiField = CType(sender, multiField)
			' A field showing a validation error keeps its colour instead of the focus highlight.
			If Validator.GetError(_mf).Length = 0 Then
				_mf.BackColor = SystemColors.Info
			End If
		Catch
		End Try
	End Sub

	Private Sub multifieldLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiField1.Leave, _
	 MultiField2.Leave, _
	 MultiField3.Leave, _
	 MultiField4.Leave, _
	 MultiField5.Leave, _
	 MultiField6.Leave, _
	 MultiField7.Leave, _
	 MultiField8.Leave, MultiField9.Leave, MultiField10.Leave, MultiField11.Leave, MultiField12.Leave, MultiField13.Leave, MultiField14.Leave, MultiField15.Leave, MultiField16.Leave, MultiField17.Leave, MultiField18.Leave, MultiField19.Leave

		Try
			Dim _mf As multiField = CType(sender, multiField)
			' And evaluates both sides; only the field whose template index is 1 has its error
			' cleared here.
			If _mf.Index = 1 And _mf.Text.Length > 0 Then Validator.SetError(_mf, "")
			If Validator.GetError(_mf).Length = 0 Then
				_mf.BackColor = SystemColors.Control
			End If
		Catch
		End Try
	End Sub

#Region " Links "

	''' <summary>
	''' Column order Description, Location, Is_URL, Created must match the positions
	''' _Link_GetFromList reads back; image 16 marks URLs and 17 anything else.
	''' </summary>
	Private Sub _Link_Add2List(ByVal myLink As cls_Link)
    ' Send data to correct fields on the form.
    ' Vertical position is important.
    Dim _item As ListViewItem = list_Links.Items.Add(myLink.Description)

    ' Add additional items to selected item.
    _item.SubItems.Add(myLink.Location)
    _item.SubItems.Add(myLink.Is_URL.ToString)
    _item.SubItems.Add(myLink.Created.ToString)
    _item.Tag = myLink.ID   'Contains the ID of this record.
    _item.ImageIndex = 16
    If Not myLink.Is_URL Then _item.ImageIndex = 17
	End Sub

	''' <summary>
	''' Rebuilds a link from a row by the same column positions; any parse failure, such as a date
	''' text CDate can't read, yields a blank cls_Link instead of an exception.
	''' </summary>
	Private Function _Link_GetFromList(ByVal myItem As ListViewItem) As cls_Link
		Dim _Link As cls_Link = New cls_Link

		Try
      _Link.Description = myItem.Text
      _Link.Location = myItem.SubItems(1).Text
      ' Is_URL was stored via ToString, so "True" or "False" parses back.
      _Link.Is_URL = Boolean.Parse(myItem.SubItems(2).Text)
      _Link.Created = CDate(myItem.SubItems(3).Text)
      _Link.ID = CStr(myItem.Tag)
		Catch
			_Link = New cls_Link
		End Try
    Return _Link
	End Function

	Private Sub btn_Link_Add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Link_Add.Click
    ' Create a new Link form and shows it.
    ' Add new links to listview.
    Dim _form As form_Link = New form_Link
    ' Cancelling disposes the dialog and adds nothing.
    If _form.ShowDialog = DialogResult.Cancel Then
      _form.Dispose()
      Return
    End If

    Dim _Link As cls_Link = New cls_Link
    ' Append a title to the list of Links.
    _Link_Add2List(_form.Link_Retrieve())

    'Kill it.
    _form.Dispose()
    _form = Nothing
	End Sub

	Private Sub btn_Link_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Link_Delete.Click
    ' Walking the selection backwards matters because each Remove shrinks SelectedItems; with
    ' three selected, indices 2, 1, 0 stay valid, whereas forward indexing would skip items.
    If IsNothing(list_Links.SelectedItems) Then Return

    ' Remove selected items
    For _i As Integer = list_Links.SelectedItems.Count - 1 To 0 Step -1
      Try
        list_Links.SelectedItems(_i).Remove()
      Catch
        ' Possibly already deleted.
      End Try
    Next
  End Sub

	Private Sub btn_Link_GoTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Link_GoTo.Click
    If IsNothing(list_Links.SelectedItems) Then Return
    For Each _item As ListViewItem In list_Links.SelectedItems
      ' Column 1 holds the link's location, passed to common.g.Website for each selected row.
      common.g.Website(_item.SubItems(1).Text)
    Next
  End Sub

#End Region ' Links

	Private Sub Control_Appointment_List1_AppointmentChanged(ByVal TheAppointment As cls_Appointment)
		RaiseEvent AppointmentChanged(TheAppointment)
	End Sub

#Region " Deal "

	''' <summary>
	''' Stores layout and size for this form.
	''' </summary>
	Private m_Settings As New clsSettings
	Private m_Opportunity As cls_Opportunity

	''' <summary>
	''' Labels are set before ShowProperties so fields carry the template's properties; myIsNew
	''' stays True until a deal is assigned, making Save raise ItemNew.
	''' </summary>
	Public Sub New()
		InitializeComponent()
		Set_Labels()
		' Until a deal is given, the form creates a new one.
		myIsNew = True
		m_Opportunity = New cls_Opportunity
		myOppStatus = m_Opportunity.State
		ShowProperties(m_Opportunity)
	End Sub

	''' <summary>
	''' Setting the deal shows it for editing. Reading it writes the form back into the deal: the
	''' fields, the three journals, the links and the status.
	''' </summary>
	Public Property Opportunity() As cls_Opportunity
		Get
			For Each _mf As multiField In _Fields()
				' Hidden fields and those with index 0, which Set_Labels gives to unused fields,
				' are not written back.
				If _mf.Visible And _mf.Index > 0 Then m_Opportunity.Data(_mf.Index) = _mf.Text
			Next
			m_Opportunity.Journal = Journal.Text
			m_Opportunity.Journal1 = Journal1.Text
			m_Opportunity.Journal2 = Journal2.Text
			' Links are rebuilt from the list on every read, keyed by ID; a second row with the
			' same ID is dropped.
			m_Opportunity.Links = New Collection
			For Each _item As ListViewItem In list_Links.Items
				Dim _Link As cls_Link = _Link_GetFromList(_item)
				If Not m_Opportunity.Links.Contains(_Link.ID) Then m_Opportunity.Links.Add(_Link, _Link.ID)
			Next
			m_Opportunity.State = myOppStatus
			m_Opportunity.Modified = Now
			Return m_Opportunity
		End Get
		Set(ByVal value As cls_Opportunity)
			' Nothing is ignored, so the form keeps its blank deal and stays in new mode.
			If IsNothing(value) Then Return
			myIsNew = False
			m_Opportunity = value
			For Each _mf As multiField In _Fields()
				' Fields with index 0 keep their text.
				If _mf.Index > 0 Then _mf.Text = value.Data(_mf.Index)
			Next
			Journal.Text = value.Journal
			Journal1.Text = value.Journal1
			Journal2.Text = value.Journal2
			list_Links.Items.Clear()
			For Each _Link As cls_Link In value.Links
				_Link_Add2List(_Link)
			Next
			myOppStatus = value.State
			' The button shows the enum name, the same text the status buttons' tags carry.
			_Show_StatusInStatusButton(myOppStatus.ToString)
			ShowProperties(value)
		End Set
	End Property

	Private Function _Fields() As multiField()
		' Set_Labels fills fields in this array order, so MultiField1 gets the first usable
		' template column.
		Return New multiField() {MultiField1, MultiField2, MultiField3, MultiField4, MultiField5, MultiField6, MultiField7, MultiField8, MultiField9, MultiField10, MultiField11, MultiField12, MultiField13, MultiField14, MultiField15, MultiField16, MultiField17, MultiField18, MultiField19}
	End Function

	''' <summary>
	''' Gives the fields the installed deal template's labels and types in its column order. The
	''' journals (104, 108, 109) have their own panels and links (110) their list, and revenue (100)
	''' is computed, so those take no field; fields left over are hidden.
	''' </summary>
	Public Sub Set_Labels()
		Me.Text = common.g.Deal_Template.LabelForDeals
		DockContainerItem_Journal.Text = common.g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.Journal)
		DockContainerItem_Journal1.Text = common.g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.Journal1)
		DockContainerItem_Journal2.Text = common.g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.Journal2)
		Dim _Fields_ As multiField() = _Fields()
		Dim _Next As Integer = 0
		' Example: columns Name, Revenue, Company, Journal, all labelled, give Name to MultiField1
		' and Company to MultiField2, and hide MultiField3 to 19. Columns with empty labels, and
		' any beyond the nineteenth usable one, get no field.
		For Each oField As cls_FieldProperty In common.g.Deal_Template.SortedColumns()
			Select Case oField.Index
				Case cls_ItemList.cls_Field.Properties_Deal.Revenue, cls_ItemList.cls_Field.Properties_Deal.Journal, cls_ItemList.cls_Field.Properties_Deal.Journal1, cls_ItemList.cls_Field.Properties_Deal.Journal2, cls_ItemList.cls_Field.Properties_Deal.Links
				Case Else
					If oField.Label.Length > 0 And _Next < _Fields_.Length Then
						_Fields_(_Next).FieldProperties = oField
						_Fields_(_Next).Visible = True
						_Next += 1
					End If
			End Select
		Next
		For _i As Integer = _Next To _Fields_.Length - 1
			' Index 0 marks an unused field, which both the Opportunity getter and setter skip.
			_Fields_(_i).Index = 0
			_Fields_(_i).Visible = False
		Next
	End Sub

	''' <summary>
	''' The figures panel and the rating meter for a deal.
	''' </summary>
	Private Sub ShowProperties(ByVal TheOpportunity As cls_Opportunity)
		' A Nothing deal leaves the panel showing its previous values.
		If IsNothing(TheOpportunity) Then Return
		lblExpectedDate.Text = TheOpportunity.DaysUntilClosingString
		lblSalesCycle.Text = TheOpportunity.SalesCycleDaysString
		lblWeightedRevenue.Text = FormatCurrency(TheOpportunity.RevenueWeighted)
		lblProbability.Text = TheOpportunity.ProbabilityString
		lblLastModified.Text = TheOpportunity.Modified.ToString("g")
		' The closed-date label shows the stored Data value only for closed deals and stays blank
		' otherwise.
		lblClosedDate.Text = IIf(TheOpportunity.IsClosed, TheOpportunity.Data(117), "")
		lblBOD.Text = TheOpportunity.AgeString
		lblFYMonth.Text = TheOpportunity.FY_BookingMonthString
		lblFYQuarter.Text = TheOpportunity.FY_BookingQuarterString
		lblFYDay.Text = TheOpportunity.FY_BookingDay.ToString
		LabelItem_ItemRevenue.Text = FormatCurrency(TheOpportunity.Revenue)
		LabelItem_Due_Days.Text = TheOpportunity.DaysUntilClosingString
		' Ratings run 0 to 5 and the meter 0 to 100.
		meterRating.Value = TheOpportunity.Rating * 20
	End Sub

	Private Function _GetLayout() As String
		Return DotNetBarManager1.LayoutDefinition
	End Function

	Private Sub _Update_Edit_Layout_Settings()
		' Written under the same key that Load reads, so the last arrangement is restored next
		' time.
		m_Settings.SaveSetting("EditForm", "Layout", _GetLayout())
	End Sub

	Private Sub _Show_StatusInStatusButton(ByVal State As String)
		' Only the caption changes; the status value itself lives in myOppStatus.
		rbtn_Status.Text = State
	End Sub

#End Region

End Class
End Namespace
