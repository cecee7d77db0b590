' Provides date-boundary helpers, a clamped list font size, creation of new deals pre-linked to
' contacts, and ways to select and read the deal rows in ListViewEx1. Each row's Tag holds a key
' into Current_Pipeline.Opportunities. The selection and key-reading members look each key up
' there and reuse the shared m_Opp field as scratch, so they overwrite whatever it held. Deal
' creation runs form_Deal modally, then marks the pipeline dirty, shows the deal and raises
' Item_Created.
Imports MinoNix.common

Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid

Namespace MinoNix
Partial Public Class control_Pipeline_Display
    Inherits System.Windows.Forms.UserControl
    Implements interface_Item_Control

    Public Property [Type]() As PipelineType
        Get
            Return myType
        End Get
        Set(ByVal value As PipelineType)
            myType = value
        End Set
    End Property

#Region " Routines for Tools "

#Region "     Get First Of Month "
    ''' <summary>
    ''' Keeps only the year and month, so any time of day is dropped and the result is midnight on
    ''' day 1. The argument is ByRef but is never changed.
    ''' </summary>
    Private Function getfirstOfMonth(ByRef Dt As Date) As Date
        Return New Date(Dt.Year, Dt.Month, 1, 0, 0, 0)
    End Function
#End Region

#Region "     Get Last Of Month  "
    Private Function getlastOfMonth(ByRef Dt As Date) As Date
        Dim lastDate As Date
        lastDate = New Date(Dt.Year, Dt.Month, 1, 23, 59, 59)
        ' Starting at the first of the month at 23:59:59, one month forward then one day back
        ' lands on the month's last day at that time; any day in April gives April 1, then May 1,
        ' then April 30 at 23:59:59.
        lastDate = lastDate.AddMonths(1).AddDays(-1)
        Return lastDate
    End Function
#End Region

#Region "     Get first Of Week "
    Private Function getfirstOfWeek(ByRef Dt As Date) As Date
        ' DayOfWeek counts Sunday as 0, so subtracting it gives the Sunday that starts the week at
        ' midnight; a Thursday (4) moves back four days.
        Return Dt.Date.AddDays(-CInt(Dt.DayOfWeek))
    End Function
#End Region

#Region "     Get last Of Week "
    Private Function getlastOfWeek(ByRef Dt As Date) As Date
        Dim lastWeekDate As Date = New Date
        ' A value equal to the default Date is returned unchanged rather than moved to a Saturday.
        If Dt > New Date Then
            Dim tempdate As New Date
            ' A Wednesday (3) moves forward 3 days and a Sunday (0) moves forward 6.
            tempdate = Dt.AddDays(6 - Dt.DayOfWeek)
            ' Rebuilt from its parts so the Saturday ends at 23:59:59 whatever time Dt carried.
            lastWeekDate = New Date(tempdate.Year, tempdate.Month, tempdate.Day, 23, 59, 59)
        End If
        Return lastWeekDate
    End Function
#End Region

#Region "    Set and Get Font Size "

    Public Property SetFontSize() As Integer
        Get
            ' The font size is a Single, and CInt rounds it to the nearest whole number.
            Return CInt(Me.ListViewEx1.Font.Size)
        End Get
        Set(ByVal value As Integer)
            ' Requests below 6 or above 16 are clamped; 20 becomes 16 and 3 becomes 6.
            If value < 6 Then
                value = 6
            End If
            If value > 16 Then
                value = 16
            End If
            ' Only the family name is carried over, so the new font has the default style for that
            ' constructor.
            Me.ListViewEx1.Font = New Font(Me.ListViewEx1.Font.FontFamily.Name, value)
        End Set
    End Property


#End Region

#End Region

    ''' <summary>
    ''' Opens a new deal with ContactLink already attached and returns the saved deal's link. It
    ''' returns Nothing on Cancel or if any post-dialog step throws. The dialog is disposed on every
    ''' path.
    ''' </summary>
    Public Function NewLinkedDeal(ByVal ContactLink As cls_Link) As cls_Link
        Dim Dlg As New form_Deal
        Dlg.Deal = New cls_Opportunity
        Dlg.Control_Links_Display1.LinkAdd(ContactLink)
        AddHandler Dlg.OpenLink, AddressOf _OpenLink_handler
        ' Only Cancel is treated as abandoning the deal; any other dialog result goes on to save
        ' it.
        If Dlg.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.Cancel Then
            Dlg.Dispose()
            Return Nothing
        End If
        Try
            ' Dirty is set first, so it stays set even if showing or displaying the deal later
            ' throws.
            common.Current_Pipeline.Dirty = True
            Me.ShowMessage("Deal Added", Dlg.Deal.Summary_Html)
            Me.Display_Item(Dlg.Deal)
            RaiseEvent Item_Created(Dlg.Deal)
            Return Dlg.Deal.Link
        Catch ex As Exception
            Me.ShowMessage("Adding Deal", common.g.Summary_Warning(ex.Message))
            Return Nothing
        Finally
            Dlg.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Same flow as the single-link overload, but the links are built from contact IDs. IDs missing
    ''' from Current_Pipeline.Contacts are skipped silently, and an empty list opens the dialog with
    ''' no links.
    ''' </summary>
    Public Function NewLinkedDeal(ByVal ContactIds As ArrayList) As cls_Link
        Dim Dlg As New form_Deal
        Dlg.Deal = New cls_Opportunity
        Dim ContactID As String
        Dim newContact As cls_Contact

        For Each ContactID In ContactIds
            If common.Current_Pipeline.Contacts.ContainsKey(ContactID) Then
                newContact = common.Current_Pipeline.Contacts(ContactID)
                Dlg.Control_Links_Display1.LinkAdd(newContact.Link)
            End If
        Next

        AddHandler Dlg.OpenLink, AddressOf _OpenLink_handler
        If Dlg.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.Cancel Then
            Dlg.Dispose()
            Return Nothing
        End If
        Try
            common.Current_Pipeline.Dirty = True
            Me.ShowMessage("Deal Added", Dlg.Deal.Summary_Html)
            Me.Display_Item(Dlg.Deal)
            RaiseEvent Item_Created(Dlg.Deal)
            Return Dlg.Deal.Link
        Catch ex As Exception
            Me.ShowMessage("Adding Deal", common.g.Summary_Warning(ex.Message))
            Return Nothing
        Finally
            Dlg.Dispose()
        End Try
    End Function


#Region " Select By "
    Public Sub SelectItems(ByVal KeyList As ArrayList)
        ' The existing selection is cleared first, so afterwards exactly the rows whose Tag
        ' appears in KeyList are selected.
        Me.ListViewEx1.SelectedItems.Clear()
        Dim item As ListViewItem
        For Each item In Me.ListViewEx1.Items
            If KeyList.Contains(item.Tag) Then
                item.Selected = True
            End If
        Next
    End Sub


#Region " Select By Date Expected "
    ''' <summary>
    ''' Adds matching rows to the current selection without clearing it. Both bounds are inclusive.
    ''' A start equal to the value its string converts to, or an end equal to #12:00:00 AM#, means
    ''' that bound is not applied.
    ''' </summary>
    Public Sub Select_By_DateExpected(ByVal StartDate As Date, ByVal EndDate As Date)
        Dim Compare1 As Boolean
        Dim Compare2 As Boolean
        Dim CardItem As ListViewItem
        For Each CardItem In Me.ListViewEx1.Items
            ' Every row's Tag is looked up directly, with no ContainsKey check as
            ' SelectemItemsLinkedContactKeys has.
            m_Opp = Current_Pipeline.Opportunities(CardItem.Tag)
            Compare1 = True
            ' With StartDate unset, Compare1 stays True and this row passes on the start side.
            If (StartDate <> "12:00:00 AM") AndAlso m_Opp.BookingDate(cls_Opportunity.BookingDateType.Day) < StartDate Then Compare1 = False
            Compare2 = True
            If (EndDate <> #12:00:00 AM#) AndAlso m_Opp.BookingDate(cls_Opportunity.BookingDateType.Day) > EndDate Then Compare2 = False
            If Compare1 And Compare2 Then
                CardItem.Selected = True
            End If
        Next
        ' ShowMessage is called with no arguments before the alert reports selected rows,
        ' displayed rows and all deals in the pipeline.
        ShowMessage()
        common.Alert(Me, g.Deal_Template.LabelForDeals, g.Deal_Template.LabelForDeals & " selected: " & Me.ListViewEx1.SelectedItems.Count.ToString & "<br/>Deals displayed: " & Me.ListViewEx1.Items.Count.ToString & "<br/>Deals: " & common.Current_Pipeline.Opportunities.Count.ToString)
        Me.ListViewEx1.Focus()
    End Sub
#End Region

#Region " Select By Date Modified "
    ''' <summary>
    ''' Same selection rule as Select_By_DateExpected, tested against the deal's Modified value.
    ''' </summary>
    Public Sub Select_By_DateModified(ByVal StartDate As Date, ByVal EndDate As Date)
        Dim Compare1 As Boolean
        Dim Compare2 As Boolean
        Dim CardItem As ListViewItem
        For Each CardItem In Me.ListViewEx1.Items
            m_Opp = Current_Pipeline.Opportunities(CardItem.Tag)
            Compare1 = True
            If (StartDate <> "12:00:00 AM") AndAlso m_Opp.Modified < StartDate Then Compare1 = False
            Compare2 = True
            If (EndDate <> #12:00:00 AM#) AndAlso m_Opp.Modified > EndDate Then Compare2 = False
            If Compare1 And Compare2 Then
                CardItem.Selected = True
            End If
        Next
        ShowMessage()
        Alert(Me, g.Deal_Template.LabelForDeals, g.Deal_Template.LabelForDeals & " selected: " & Me.ListViewEx1.SelectedItems.Count.ToString & "<br/>Deals displayed: " & Me.ListViewEx1.Items.Count.ToString & "<br/>Deals: " & common.Current_Pipeline.Opportunities.Count.ToString)
        Me.ListViewEx1.Focus()
    End Sub
#End Region

#Region " Select By Date Created "
    ''' <summary>
    ''' Same selection rule again, tested against DateCreated.
    ''' </summary>
    Public Sub Select_By_DateCreated(ByVal StartDate As Date, ByVal EndDate As Date)
        Dim Compare1 As Boolean
        Dim Compare2 As Boolean
        Dim CardItem As ListViewItem
        For Each CardItem In Me.ListViewEx1.Items
            m_Opp = Current_Pipeline.Opportunities(CardItem.Tag)
            Compare1 = True
            If (StartDate <> "12:00:00 AM") AndAlso m_Opp.DateCreated < StartDate Then Compare1 = False
            Compare2 = True
            If (EndDate <> #12:00:00 AM#) AndAlso m_Opp.DateCreated > EndDate Then Compare2 = False
            If Compare1 And Compare2 Then
                CardItem.Selected = True
            End If
        Next
        ShowMessage()
        Alert(Me, g.Deal_Template.LabelForDeals, g.Deal_Template.LabelForDeals & " selected: " & Me.ListViewEx1.SelectedItems.Count.ToString & "<br/>Deals displayed: " & Me.ListViewEx1.Items.Count.ToString & "<br/>Deals: " & common.Current_Pipeline.Opportunities.Count.ToString)
        Me.ListViewEx1.Focus()
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Builds a new list of every row's Tag in display order, so changing the returned list does
    ''' not touch the view.
    ''' </summary>
    Public ReadOnly Property ItemKeys() As ArrayList
        Get
            Dim listviewitem As ListViewItem
            Dim itemlist As New ArrayList
            If Me.ListViewEx1.Items.Count = 0 Then
                Return itemlist
            End If
            For Each listviewitem In Me.ListViewEx1.Items
                itemlist.Add(listviewitem.Tag)
            Next
            Return itemlist
        End Get
    End Property

    ''' <summary>
    ''' Like ItemKeys but covers only selected rows; with nothing selected it returns an empty list.
    ''' </summary>
    Public ReadOnly Property SelectedItemKeys() As ArrayList
        Get
            Dim listviewitem As ListViewItem
            Dim itemlist As New ArrayList
            If Me.ListViewEx1.SelectedItems.Count = 0 Then
                Return itemlist
            End If
            For Each listviewitem In Me.ListViewEx1.SelectedItems
                itemlist.Add(listviewitem.Tag)
            Next
            Return itemlist
        End Get
    End Property

    ''' <summary>
    ''' Gathers the Location of every Contact-type link across the selected deals, in the order
    ''' first met. Rows whose Tag is not in Opportunities are skipped.
    ''' </summary>
    Public ReadOnly Property SelectemItemsLinkedContactKeys() As ArrayList
        Get
            Dim ContactArray As New ArrayList
            If Me.ListViewEx1.SelectedItems.Count > 0 Then
                Dim listviewitem As ListViewItem
                Dim Links As cls_Link
                For Each listviewitem In Me.ListViewEx1.SelectedItems
                    If Current_Pipeline.Opportunities.ContainsKey(listviewitem.Tag) Then
                        m_Opp = Current_Pipeline.Opportunities(listviewitem.Tag)
                        If m_Opp.Links.Count > 0 Then
                            For Each Links In m_Opp.Links
                                If Links.Type = cls_Link.LinkType.Contact Then
                                    ' The Contains check keeps each contact once when several
                                    ' selected deals share it, at the cost of a linear search per
                                    ' link.
                                    If Not ContactArray.Contains(Links.Location) Then
                                        ContactArray.Add(Links.Location)
                                    End If
                                End If
                            Next
                        End If
                    End If
                Next
            End If
            Return ContactArray
        End Get
    End Property


End Class
End Namespace
