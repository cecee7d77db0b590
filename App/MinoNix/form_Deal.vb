Imports DevComponents.DotNetBar

Namespace MinoNix
''' <summary>
''' The deal editor. It shows one deal's fields as the installed deal template (g.Deal_Template)
''' labels them, with the deal's links below. Nothing is written to the deal until Save; Cancel
''' closes the dialog and leaves the deal as it was.
''' </summary>
Public Class form_Deal

    Public Delegate Sub ItemEditedEventHandler(ByVal TheItem As cls_Opportunity)
    Public Delegate Sub ItemNewEventHandler(ByVal TheItem As cls_Opportunity)
    Public Delegate Sub OpenLinkEventHandler(ByVal Link As cls_Link)
    Public Event ItemEdited As ItemEditedEventHandler
    Public Event ItemNew As ItemNewEventHandler
    Public Event OpenLink As OpenLinkEventHandler

    ''' <summary>
    ''' A new deal raises ItemNew as well as ItemEdited when it is saved.
    ''' </summary>
    Public IsNew As Boolean = False
    Public ErrorMessage As String = ""

    Private m_Deal As cls_Opportunity
    ''' <summary>
    ''' The field boxes, keyed by the template field index as a string.
    ''' </summary>
    Private m_Fields As New Hashtable

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        Set_Labels()
    End Sub

    ''' <summary>
    ''' Setting the deal shows it at once, so links added afterwards join the deal's own links.
    ''' </summary>
    Public Property Deal() As cls_Opportunity
        Get
            Return m_Deal
        End Get
        Set(ByVal value As cls_Opportunity)
            Display_Item(value)
        End Set
    End Property

    ''' <summary>
    ''' Takes the captions from the installed deal template and rebuilds the fields under them.
    ''' </summary>
    Public Sub Set_Labels()
        Me.Text = g.Deal_Template.LabelForDeals
        BuildFields()
        If Not IsNothing(m_Deal) Then Display_Item(m_Deal)
    End Sub

    ''' <summary>
    ''' One label and box for each labelled field of the template, in its column order. Revenue
    ''' (100) is computed from price, quantity and discount, and links (110) have their own panel,
    ''' so neither gets a box.
    ''' </summary>
    Public Sub BuildFields()
        panel_Fields.SuspendLayout()
        panel_Fields.Controls.Clear()
        panel_Fields.RowStyles.Clear()
        panel_Fields.RowCount = 0
        m_Fields.Clear()
        For Each oField As cls_FieldProperty In g.Deal_Template.SortedColumns()
            If oField.Label.Length > 0 And oField.Index <> 100 And oField.Index <> 110 Then
                Dim Box As New TextBox
                Box.Name = "txt_Field_" & oField.Index.ToString
                Box.Dock = DockStyle.Fill
                Box.Tag = oField.Index
                ' Journals hold several lines.
                If oField.Type = cls_FieldProperty.TypeOfField.Journal Then
                    Box.Multiline = True
                    Box.Height = 60
                    Box.ScrollBars = ScrollBars.Vertical
                End If
                Dim Caption As New Label
                Caption.Text = oField.Label
                Caption.AutoSize = True
                Caption.Anchor = AnchorStyles.Left
                panel_Fields.RowCount += 1
                panel_Fields.RowStyles.Add(New RowStyle(SizeType.AutoSize))
                panel_Fields.Controls.Add(Caption, 0, panel_Fields.RowCount - 1)
                panel_Fields.Controls.Add(Box, 1, panel_Fields.RowCount - 1)
                m_Fields.Add(oField.Index.ToString, Box)
            End If
        Next
        panel_Fields.ResumeLayout()
    End Sub

    Public Sub Display_Item(ByVal TheItem As cls_Opportunity)
        If IsNothing(TheItem) Then Exit Sub
        m_Deal = TheItem
        If m_Fields.Count = 0 Then BuildFields()
        For Each Entry As DictionaryEntry In m_Fields
            CType(Entry.Value, TextBox).Text = TheItem.Data(CInt(Entry.Key))
        Next
        Control_Links_Display1.Links = New Collection
        For Each Link As cls_Link In TheItem.Links
            Control_Links_Display1.Links.Add(Link)
        Next
        Control_Links_Display1.Display()
    End Sub

    ''' <summary>
    ''' The text shown in the box of a template field, or "" when the field has no box.
    ''' </summary>
    Public Property FieldText(ByVal Index As Integer) As String
        Get
            If Not m_Fields.ContainsKey(Index.ToString) Then Return ""
            Return CType(m_Fields(Index.ToString), TextBox).Text
        End Get
        Set(ByVal value As String)
            If m_Fields.ContainsKey(Index.ToString) Then CType(m_Fields(Index.ToString), TextBox).Text = value
        End Set
    End Property

    ''' <summary>
    ''' A deal needs a name. On success the boxes and links are written to the deal, its
    ''' modified time is stamped and the editors are told; otherwise the name box is marked and
    ''' the dialog stays open.
    ''' </summary>
    Public Function Save() As Boolean
        ErrorMessage = ""
        If IsNothing(m_Deal) Then m_Deal = New cls_Opportunity
        If FieldText(1).Trim.Length = 0 Then
            ErrorMessage = "A " & g.Deal_Template.LabelForDeals & " needs a " & g.Deal_Template.Label(cls_ItemList.cls_Field.Properties_Deal.Name) & "."
            If m_Fields.ContainsKey("1") Then CType(m_Fields("1"), TextBox).BackColor = Color.MistyRose
            Return False
        End If
        For Each Entry As DictionaryEntry In m_Fields
            m_Deal.Data(CInt(Entry.Key)) = CType(Entry.Value, TextBox).Text
        Next
        m_Deal.Links = New Collection
        For Each Link As cls_Link In Control_Links_Display1.Links
            m_Deal.Links.Add(Link, Link.ID)
        Next
        m_Deal.Modified = Now
        If IsNew Then RaiseEvent ItemNew(m_Deal)
        RaiseEvent ItemEdited(m_Deal)
        Return True
    End Function

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        If Not Save() Then
            MessageBoxEx.Show(Me, ErrorMessage, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Control_Links_Display1_OpenLink(ByVal Link As cls_Link) Handles Control_Links_Display1.OpenLink
        RaiseEvent OpenLink(Link)
    End Sub

End Class
End Namespace
