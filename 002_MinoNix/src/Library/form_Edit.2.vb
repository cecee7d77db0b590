Imports System.ComponentModel

Namespace Library
Partial Public Class form_Edit
	Inherits DevComponents.DotNetBar.Office2007Form

	Friend WithEvents DotNetBarManager1 As DevComponents.DotNetBar.DotNetBarManager

#Region " Interface functions for hosting app.  "

	Private m_ResetLayout As String            ' Initial value for sub component positioning.

  ' BETTER be New or Edit.
  Private myIsNew As Boolean
  Private myOppStatus As cls_Opportunity.OpportunityState   ' Save status when starting this form for later comparison.

	Public Delegate Sub ItemEditedEventHandler(ByVal TheOpportunity As cls_Opportunity)
	Public Event ItemEdited As ItemEditedEventHandler
	Public Delegate Sub ItemNewEventHandler(ByVal TheOpportunity As cls_Opportunity)
	Public Event ItemNew As ItemNewEventHandler

	Public Delegate Sub AppointmentChangedEventHandler(ByVal TheAppointment As cls_Appointment)
	Public Event AppointmentChanged As AppointmentChangedEventHandler

#End Region ' Events passed back to the interface.

	Private Sub form_Edit_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Saves default layout.
    m_ResetLayout = _GetLayout()

    ' The designer layout must be captured before this assignment, or Reset would restore the
    ' saved layout instead. An empty saved layout leaves the designer layout in place.
    If common.g.Settings.Edit_Layout.Length > 0 _
    Then DotNetBarManager1.LayoutDefinition = common.g.Settings.Edit_Layout
  End Sub

	''' <summary>
	''' The layout is saved on every auto-hide change or resize of the bottom bar.
	''' </summary>
	Private Sub Bar2_AutoHideChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bar_Bottom.AutoHideChanged, Bar_Bottom.Resize
		_Update_Edit_Layout_Settings()
	End Sub

	Private Sub btn_ResetLayout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbn_Reset_Layout.Click
    DotNetBarManager1.LayoutDefinition = m_ResetLayout
		_Update_Edit_Layout_Settings()
  End Sub

	Private Sub rbtn_Status_Unknown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Status_Unknown.Click, rbtn_Status_Engaged.Click, rbtn_Status_Contract.Click, rbtn_Status_Won.Click, rbtn_Status_Lost.Click, rbtn_Status_Postponed.Click

		' Any exception skips the remaining steps, so the journal note and myOppStatus may not be
		' updated.
		Try
			Dim _buttonItem As DevComponents.DotNetBar.ButtonItem = CType(sender, DevComponents.DotNetBar.ButtonItem)
			' Each button's Tag text is both the label shown and the state name parsed into
			' myOppStatus.
			Dim _state As String = CStr(_buttonItem.Tag)

			_Show_StatusInStatusButton(_state)

      If common.g.Settings.Journal_LogEnabled Then
        Journal.Add_Journal_Note("Status changed to " & _state)
      End If
      myOppStatus = common.g.StateFromString(_state)
		Catch _e As Exception

		End Try
  End Sub

	Private Sub DotNetBarManager1_BarDock(ByVal sender As Object, ByVal e As System.EventArgs)
		_Update_Edit_Layout_Settings()
	End Sub

	Private Sub form_Edit_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Resize also fires while the form is hidden, and those sizes are not saved.
    If Not MyBase.Visible Then Return

    common.g.Settings.Edit_Height = MyBase.Height
    common.g.Settings.Edit_Width = MyBase.Width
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
      MultiField1.IsValid = False
    Else
      ' The form closes only after the event handlers return. An empty first field instead marks
      ' it invalid and keeps the form open.
      If myIsNew Then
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
    ShowProperties(Opportunity)
		Try
			Dim _mf As multiField = CType(sender, multiField)
			' Only valid fields get the focus highlight, so an invalid field keeps its own look.
			If _mf.IsValid Then
				_mf.HighlightBackground(True)
			End If
		Catch
		End Try
	End Sub

	Private Sub MultiField5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiField1.Leave, _
	 MultiField2.Leave, _
	 MultiField3.Leave, _
	 MultiField4.Leave, _
	 MultiField5.Leave, _
	 MultiField6.Leave, _
	 MultiField7.Leave, _
	 MultiField8.Leave, MultiField9.Leave, MultiField10.Leave, MultiField11.Leave, MultiField12.Leave, MultiField13.Leave, MultiField14.Leave, MultiField15.Leave, MultiField16.Leave, MultiField17.Leave, MultiField18.Leave, MultiField19.Leave

    common.g.CheckFormat(CType(sender, multiField))
		Try
			Dim _mf As multiField = CType(sender, multiField)
			If _mf.IsValid Then
				_mf.HighlightBackground(False)
			End If
		Catch
		End Try
	End Sub

#Region " Links "

	Private Sub _Link_Add2List(ByVal myLink As cls_Link)
    ' Send data to correct fields on the form.
    ' Vertical position is important.
    Dim _item As ListViewItem = list_Links.Items.Add(myLink.Description)

    ' Add additional items to selected item.
    _item.SubItems.Add(myLink.Location)
    ' Is_URL is stored as "True" or "False" text so Boolean.Parse can read it back. Keep this
    ' subitem order in step with _Link_GetFromList.
    _item.SubItems.Add(myLink.Is_URL.ToString)
    _item.SubItems.Add(myLink.Created.ToString)
    _item.Tag = myLink.ID   'Contains the ID of this record.
    ' Image 16 marks a web link and 17 a file link.
    _item.ImageIndex = 16
    If Not myLink.Is_URL Then _item.ImageIndex = 17
	End Sub

	''' <summary>
	''' Reads back the columns written by _Link_Add2List: text is Description, then Location, Is_URL
	''' and Created at subitems 1 to 3, and the ID in Tag. Any parse failure returns a blank
	''' cls_Link.
	''' </summary>
	Private Function _Link_GetFromList(ByVal myItem As ListViewItem) As cls_Link
		Dim _Link As cls_Link = New cls_Link

		Try
      _Link.Description = myItem.Text
      _Link.Location = myItem.SubItems(1).Text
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
    If _form.ShowDialog = DialogResult.Cancel Then Return

    Dim _Link As cls_Link = New cls_Link
    ' Append a title to the list of Links.
    _Link_Add2List(_form.Link_Retrieve())

    'Kill it.
    _form.Dispose()
    _form = Nothing
	End Sub

	Private Sub btn_Link_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Link_Delete.Click
    If IsNothing(list_Links.SelectedItems) Then Return

    ' Remove selected items
    For _i As Integer = list_Links.SelectedItems.Count - 1 To 0 Step -1
      Try
        ' Counting down keeps the remaining indexes valid while each Remove shrinks SelectedItems.
        list_Links.SelectedItems(_i).Remove()
      Catch
        ' Possibly already deleted.
      End Try
    Next
  End Sub

	Private Sub btn_Link_GoTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Link_GoTo.Click
    If IsNothing(list_Links.SelectedItems) Then Return
    ' Every selected item is opened, using its Location column.
    For Each _item As ListViewItem In list_Links.SelectedItems
      common.g.Website(_item.SubItems(1).Text)
    Next
  End Sub

#End Region ' Links

	Private Sub Control_Appointment_List1_AppointmentChanged(ByVal TheAppointment As cls_Appointment)
		RaiseEvent AppointmentChanged(TheAppointment)
	End Sub

End Class
End Namespace
