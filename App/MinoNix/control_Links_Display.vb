Namespace MinoNix
''' <summary>
''' The links of a contact or deal: a list of cls_Link. Double-click or "Open" raises OpenLink,
''' "Rename" edits the description (Link_Changed), "Delete" removes the link (LinkDeleted), and
''' LinkAdd adds one (Link_Created).
''' </summary>
Public Class control_Links_Display

    Public Event OpenLink(ByVal Link As cls_Link)
    Public Event Link_Changed(ByVal TheLink As cls_Link)
    Public Event Link_Created(ByVal TheLink As cls_Link)
    Public Event LinkDeleted(ByVal TheLinkID As String)

    Private m_Links As New Collection

    ''' <summary>
    ''' The links shown, keyed by link ID. Setting it shares the caller's collection, so the
    ''' changes made here are the caller's; Display shows it.
    ''' </summary>
    Public Property Links As Collection
        Get
            Return m_Links
        End Get
        Set(ByVal value As Collection)
            If value Is Nothing Then value = New Collection
            m_Links = value
        End Set
    End Property

    ''' <summary>
    ''' Adds a link and shows it. A link without a location, or with a location already in the
    ''' list, is not added and the result is False.
    ''' </summary>
    Public Function LinkAdd(ByVal TheLink As cls_Link) As Boolean
        If Not _Add(TheLink) Then Return False
        Display()
        RaiseEvent Link_Created(TheLink)
        Return True
    End Function

    Private Function _Add(ByVal TheLink As cls_Link) As Boolean
        If TheLink Is Nothing Then Return False
        If String.IsNullOrWhiteSpace(TheLink.Location) Then Return False
        For Each Existing As cls_Link In m_Links
            If String.Equals(Existing.Location, TheLink.Location, StringComparison.OrdinalIgnoreCase) Then Return False
        Next
        Try
            m_Links.Add(TheLink, TheLink.ID)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Public Sub Clear()
        m_Links = New Collection
        ListView_Links.Items.Clear()
    End Sub

    Public Sub Display()
        ListView_Links.BeginUpdate()
        ListView_Links.Items.Clear()
        For Each TheLink As cls_Link In m_Links
            Dim Item As New ListViewItem(TheLink.Description)
            Item.SubItems.Add(TheLink.Type.ToString)
            Item.SubItems.Add(TheLink.Location)
            Item.Tag = TheLink
            ListView_Links.Items.Add(Item)
        Next
        ListView_Links.EndUpdate()
    End Sub

    ''' <summary>
    ''' Shows the links held in a links string (cls_Link.Export2String texts joined by "^").
    ''' </summary>
    Public Sub Display(ByVal LinksString As String)
        Clear()
        If Not String.IsNullOrEmpty(LinksString) Then
            For Each Part As String In Split(LinksString, "^")
                If Part.Length = 0 Then Continue For
                Dim TheLink As New cls_Link
                TheLink.FromString(Part)
                _Add(TheLink)
            Next
        End If
        Display()
    End Sub

    ''' <summary>
    ''' Shows a link to each contact of the current pipeline whose key is given.
    ''' </summary>
    Public Sub Display(ByVal ItemKeys As ArrayList)
        Clear()
        If ItemKeys IsNot Nothing Then
            For Each Key As String In ItemKeys
                Dim TheContact As cls_Contact = common.Current_Pipeline.ContactFind(Key)
                If TheContact IsNot Nothing Then _Add(TheContact.Link)
            Next
        End If
        Display()
    End Sub

    Private Function _SelectedLink() As cls_Link
        If ListView_Links.SelectedItems.Count = 0 Then Return Nothing
        Return ListView_Links.SelectedItems(0).Tag
    End Function

    Private Sub ListView_Links_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_Links.DoubleClick, mnu_Open.Click
        Dim TheLink As cls_Link = _SelectedLink()
        If TheLink IsNot Nothing Then RaiseEvent OpenLink(TheLink)
    End Sub

    Private Sub mnu_Rename_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Rename.Click
        If ListView_Links.SelectedItems.Count > 0 Then ListView_Links.SelectedItems(0).BeginEdit()
    End Sub

    Private Sub ListView_Links_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles ListView_Links.AfterLabelEdit
        ' Label is Nothing when the edit was cancelled.
        If e.Label Is Nothing Then Exit Sub
        Dim TheLink As cls_Link = ListView_Links.Items(e.Item).Tag
        TheLink.Description = e.Label
        RaiseEvent Link_Changed(TheLink)
    End Sub

    Private Sub mnu_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_Delete.Click
        Dim TheLink As cls_Link = _SelectedLink()
        If TheLink Is Nothing Then Exit Sub
        For i As Integer = m_Links.Count To 1 Step -1
            If m_Links(i) Is TheLink Then m_Links.Remove(i)
        Next
        Display()
        RaiseEvent LinkDeleted(TheLink.ID)
    End Sub
End Class
End Namespace
