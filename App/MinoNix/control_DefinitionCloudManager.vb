' A user control that lists template and campaign definitions held by a cloud service and lets the
' user open, install, save or delete the selected one. The tree has four group nodes: public
' templates, private templates, public campaigns and private campaigns. Ticking a group makes
' AfterCheck fetch that group's list through Definitions_View, and _DisplayDefinitions turns the
' "|" and "^" delimited reply into child nodes whose Tag holds the item id. Open, install and save
' each read that Tag, take public/private and template/campaign from the parent group, and
' download the definition part by part with Definition_Get until an empty part comes back. Opening
' loads the result into the shared objects on g and raises TemplateLoaded or CampaignLoaded, while
' View_Definitions rebuilds the ticked groups after a delete.
Namespace MinoNix
Public Class control_DefinitionCloudManager
    ''' <summary>
    ''' OpenDefinition fills these from the selected node: Definition_Name from its text and
    ''' Definition_Version from Cells(1), which _DisplayDefinitions fills from the fourth "^" field
    ''' of the list entry.
    ''' </summary>
    Public Definition_Name As String = ""
    Public Definition_Version As String = ""

    ''' <summary>
    ''' OpenDefinition raises these only after a successful load into g, and before the confirmation
    ''' box, so listeners see the new data first.
    ''' </summary>
    Public Event TemplateLoaded()
    Public Event CampaignLoaded()
    ''' <summary>
    ''' Downloads the selected definition in full. A template is loaded into both g.Contact_Template
    ''' and g.Deal_Template, and a campaign into g.Campaign. Every outcome is reported in a message
    ''' box, and the wait cursor is reset before each box is shown.
    ''' </summary>
    Public Sub OpenDefinition()
        Dim i As Integer
        Dim IsPublic As Boolean
        Dim IsTemplate As Boolean
        Dim sr As System.IO.StringReader
        Dim ds_template As dataset_Template_10
        ' Without a selection there is no Tag or parent to read, so the method stops here.
        If IsNothing(AdvTree1.SelectedNode) Then
            DevComponents.DotNetBar.MessageBoxEx.Show("Nothing is selected", "@C l o u d D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The Tag is the id string set by _DisplayDefinitions. The "None found" placeholder
        ' carries "0", and a node with no Tag converts to 0 under VB's CType(Nothing, Integer).
        i = CType(AdvTree1.SelectedNode.Tag, Integer)
        ' Both flags come only from which group node is the parent. A private campaign item gives
        ' IsPublic False and IsTemplate False, and so does any node whose parent is not one of the
        ' four groups.
        IsPublic = AdvTree1.SelectedNode.Parent Is Node_Public_Template Or AdvTree1.SelectedNode.Parent Is Node_Public_Campaign
        IsTemplate = AdvTree1.SelectedNode.Parent Is Node_Public_Template Or AdvTree1.SelectedNode.Parent Is Node_Private_Template
        Me.Definition_Name = AdvTree1.SelectedNode.Text
        Me.Definition_Version = AdvTree1.SelectedNode.Cells(1).Text
        Me.ParentForm.Cursor = Cursors.WaitCursor
        Try
            Dim CC As New CloudClientServices.client_services
            Dim buff As String = ""
            Dim part As Integer = 1
            ' Parts are numbered from 1. For example, if parts 1 and 2 return "abc" and "def" and
            ' part 3 returns "", buff ends as "abcdef" after three calls.
            Dim res As String = CC.Definition_Get(IsPublic, i, part)
            Do Until res.Length = 0
                If Strings.Left(buff, 6) = "Error:" Then
                    Me.ParentForm.Cursor = Cursors.Default
                    DevComponents.DotNetBar.MessageBoxEx.Show(buff, "@C l o u d D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    buff &= res
                    part += 1
                    res = CC.Definition_Get(IsPublic, i, part)
                End If
            Loop
            ' If the first part is already empty the loop never runs, so the item counts as empty.
            If buff.Length = 0 Then
                Me.ParentForm.Cursor = Cursors.Default
                DevComponents.DotNetBar.MessageBoxEx.Show("The @Cloud item is empty.", "@C l o u d D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Me.ParentForm.Cursor = Cursors.Default
                If IsTemplate Then
                    Try
                        ds_template = New dataset_Template_10
                        sr = New System.IO.StringReader(buff)
                        ' The reader ignores DTDs and has no XmlResolver, so no external resource
                        ' is fetched while the XML is parsed.
                        ds_template.ReadXml(System.Xml.XmlReader.Create(sr, New System.Xml.XmlReaderSettings With {.DtdProcessing = System.Xml.DtdProcessing.Ignore, .XmlResolver = Nothing}))
                        ' Each template is cleared and then filled from the same dataset. The two
                        ' boolean flags of FromDataSet are swapped between the contact call and
                        ' the deal call.
                        g.Contact_Template.ClearProperties()
                        g.Contact_Template.FromDataSet(ds_template, False, True)
                        g.Deal_Template.ClearProperties()
                        g.Deal_Template.FromDataSet(ds_template, True, False)
                        ds_template.Dispose()
                        ' The event fires before the confirmation box, so the selected node's text
                        ' is read only after listeners have run.
                        RaiseEvent TemplateLoaded()
                        DevComponents.DotNetBar.MessageBoxEx.Show(Me.AdvTree1.SelectedNode.Text & " has been downloaded.", "@C l o u d   D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "@C l o u d  D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Else
                    ' LoadFromString reports failure by returning False, and the reason is taken
                    ' from g.Campaign.ErrorMessage.
                    If Not g.Campaign.LoadFromString(buff) Then
                        DevComponents.DotNetBar.MessageBoxEx.Show(g.Campaign.ErrorMessage, "@C l o u d  D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        RaiseEvent CampaignLoaded()
                        DevComponents.DotNetBar.MessageBoxEx.Show(Me.AdvTree1.SelectedNode.Text & " has been downloaded.", "@C l o u d  D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            ' This catches failures of the service calls themselves, such as construction or
            ' Definition_Get. Template parsing errors are caught by the inner Try.
            DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "@C l o u d  D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Exposes the tree's current selection, which may be Nothing when no node is selected.
    ''' </summary>
    Public Function SelectedNode() As DevComponents.AdvTree.Node
        Return Me.AdvTree1.SelectedNode
    End Function
    ''' <summary>
    ''' Shows or hides the two top-level branches, then repaints the tree so the change appears at
    ''' once.
    ''' </summary>
    Public Sub Style(ByVal ShowTemplates As Boolean, ByVal ShowCampaigns As Boolean)
        Me.Node_Cloud_Templates.Visible = ShowTemplates
        Me.Node_Cloud_Campaigns.Visible = ShowCampaigns
        Me.AdvTree1.Refresh()
    End Sub
    ''' <summary>
    ''' Fetches the list for one group node, where type is "template" or "campaign". A private group
    ''' is relabelled with the WheelhouseName setting and queried as non-public. For public groups
    ''' the caller passes an empty list name.
    ''' </summary>
    Private Sub _GetAndDisplay_Definitions(ByVal TheNode As DevComponents.AdvTree.Node, ByVal type As String, ByVal PrivateListname As String)
        If IsNothing(TheNode) Then Exit Sub
        Me.ParentForm.Cursor = Cursors.WaitCursor
        Dim IsPublic As Boolean = True
        If TheNode Is Node_Private_Template Or TheNode Is Node_Private_Campaign Then
            TheNode.Text = "<b>" & g.Settings.WheelhouseName & "</b>"
            IsPublic = False
        End If
        Dim s As String
        Dim CC As New CloudClientServices.client_services
        s = ""
        Try
            ' A reply that begins with "Error:" is shown and then blanked, so _DisplayDefinitions
            ' puts a "None found" placeholder under the group.
            s = CC.Definitions_View(IsPublic, PrivateListname, type, "", "")
            If s.Length > 0 Then
                If s.Substring(0, 6) = "Error:" Then
                    DevComponents.DotNetBar.MessageBoxEx.Show(s, "@C l o u d ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    s = ""
                End If
            End If
        Catch ex As Exception
            s = ""
            DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "@C l o u d ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The display step runs even after an error, so the group always ends with either its list
        ' or the placeholder.
        CC.Dispose()
        Me._DisplayDefinitions(TheNode, s)
        Me.ParentForm.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Installs whatever campaign is currently held in g.Campaign, for example one loaded by
    ''' OpenDefinition.
    ''' </summary>
    Public Sub Install_Campaign()
        If g.Campaign Is Nothing Then
            DevComponents.DotNetBar.MessageBoxEx.Show("No campaign to save.", "I n s t a l l  C a m p a i g n ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Me.ParentForm.Cursor = Cursors.WaitCursor
        If g.Campaign.Install() Then
            DevComponents.DotNetBar.MessageBoxEx.Show("The campaign has been installed on this computer.", "S a v e  Ca m p a i g n ...")
        Else
            DevComponents.DotNetBar.MessageBoxEx.Show(g.Campaign.ErrorMessage, "I n s t a l l  C a m p a i g n ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Me.ParentForm.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then builds a new dataset from both the contact and deal templates on
    ''' g. That combined dataset is passed to g.Contact_Template.Install, and its ErrorMessage is
    ''' shown if the install fails.
    ''' </summary>
    Public Sub Install_Template()
        If DevComponents.DotNetBar.MessageBoxEx.Show("Install the selected template on this computer?", "I n s t a l l  T e m p l a t e...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Dim ds_template As New dataset_Template_10
        g.Contact_Template.Add2TemplateDataSet(ds_template, True)
        g.Deal_Template.Add2TemplateDataSet(ds_template, True)
        If g.Contact_Template.Install(ds_template) Then
            DevComponents.DotNetBar.MessageBoxEx.Show("The template has been installed on this computer.", "I n s t a l l  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            DevComponents.DotNetBar.MessageBoxEx.Show(g.Contact_Template.ErrorMessage, "I n s t a l l  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Empties and unticks the chosen campaign groups. The private group also gets its default
    ''' label back, replacing the WheelhouseName label set when it was loaded.
    ''' </summary>
    Public Sub Clear_Campaigns(ByVal PublicCampaigns As Boolean, ByVal PrivateCampaigns As Boolean)
        If PublicCampaigns Then
            Me.Node_Public_Campaign.Nodes.Clear()
            Me.Node_Public_Campaign.Checked = False
        End If
        If PrivateCampaigns Then
            Me.Node_Private_Campaign.Nodes.Clear()
            Me.Node_Private_Campaign.Checked = False
            Me.Node_Private_Campaign.Text = "<b>Private Campaigns</b>"
        End If
    End Sub
    ''' <summary>
    ''' Does for the template groups what Clear_Campaigns does for the campaign groups.
    ''' </summary>
    Public Sub Clear_Templates(ByVal PublicTemplates As Boolean, ByVal PrivateTemplates As Boolean)
        If PublicTemplates Then
            Me.Node_Public_Template.Nodes.Clear()
            Me.Node_Public_Template.Checked = False
        End If
        If PrivateTemplates Then
            Me.Node_Private_Template.Nodes.Clear()
            Me.Node_Private_Template.Checked = False
            Me.Node_Private_Template.Text = "<b>Private Templates</b>"
        End If
    End Sub
    ''' <summary>
    ''' Combines Clear_Templates and Clear_Campaigns: one flag covers both public groups and the
    ''' other covers both private groups.
    ''' </summary>
    Public Sub Clear(ByVal PublicDefinitions As Boolean, ByVal PrivateDefintions As Boolean)
        If PublicDefinitions Then
            Me.Node_Public_Template.Nodes.Clear()
            Me.Node_Public_Template.Checked = False
            Me.Node_Public_Campaign.Nodes.Clear()
            Me.Node_Public_Campaign.Checked = False
        End If
        If PrivateDefintions Then
            Me.Node_Private_Template.Nodes.Clear()
            Me.Node_Private_Template.Checked = False
            Me.Node_Private_Template.Text = "<b>Private Templates</b>"
            Me.Node_Private_Campaign.Nodes.Clear()
            Me.Node_Private_Campaign.Checked = False
            Me.Node_Private_Campaign.Text = "<b>Private Campaigns</b>"
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds a group's children from a reply of "|" separated entries, each holding "^"
    ''' separated fields. For example, "12^Sales^2^1.0|" gives a node with text "Sales", Cells(1)
    ''' "1.0", Cells(2) "2" and Tag "12". Empty pieces, such as the one after a trailing "|", are
    ''' skipped.
    ''' </summary>
    Private Sub _DisplayDefinitions(ByRef TheParentNode As DevComponents.AdvTree.Node, ByVal DefString As String)
        If IsNothing(TheParentNode) Then Exit Sub
        Dim s() As String
        TheParentNode.Nodes.Clear()
        Dim no_def As DevComponents.AdvTree.Node
        ' The placeholder gets two empty cells so it fills the same columns as real entries. Its
        ' Tag "0" converts to id 0.
        If DefString.Length = 0 Then
            no_def = New DevComponents.AdvTree.Node
            no_def.Text = "None found"
            no_def.Cells.Add(New DevComponents.AdvTree.Cell(""))
            no_def.Cells.Add(New DevComponents.AdvTree.Cell(""))
            no_def.Tag = "0"
            TheParentNode.Nodes.Add(no_def)
        Else
            s = Split(DefString, "|")
            Dim p() As String
            Dim no As DevComponents.AdvTree.Node
            For Each str As String In s
                If str.Length > 0 Then
                    p = Split(str, "^")
                    ' Entries with fewer than four fields are dropped, and fields after the fourth
                    ' are ignored.
                    If p.Length > 3 Then
                        no = New DevComponents.AdvTree.Node
                        no.Text = p(1)
                        no.Cells.Add(New DevComponents.AdvTree.Cell(p(3)))
                        no.Cells.Add(New DevComponents.AdvTree.Cell(p(2)))
                        ' A non-numeric id leaves the Tag unset, which later converts to 0.
                        If IsNumeric(p(0)) Then
                            no.Tag = p(0)
                        End If
                        TheParentNode.Nodes.Add(no)
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Deletes a private definition by id and returns the service result. Ids below 1 return 0
    ''' without calling the service, and any exception also gives 0.
    ''' </summary>
    Public Function Delete_Definition(ByVal ID As Integer) As Integer
        If ID < 1 Then Return 0
        Dim res As Integer = 0
        Try
            Dim CC As New CloudClientServices.client_services
            res = CC.Definition_Delete(False, ID)
        Catch ex As Exception
            res = 0
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Reloads every group that was ticked, using PrivateListName for the two private groups.
    ''' </summary>
    Public Sub View_Definitions(ByVal PrivateListName As String)
        ' Clear also unchecks all four group nodes and restores the default private labels, so the
        ' ticks are read before it.
        Dim Ticked() As Boolean = {Me.Node_Public_Template.Checked, Me.Node_Private_Template.Checked, Me.Node_Public_Campaign.Checked, Me.Node_Private_Campaign.Checked}
        Me.Clear(True, True)
        ' A single client serves all four requests, in the order public templates, private
        ' templates, public campaigns, private campaigns.
        Me.ParentForm.Cursor = Cursors.WaitCursor
        Dim CC As New CloudClientServices.client_services
        Try
            If Ticked(0) Then
                Dim s As String = CC.Definitions_View(True, "", "template", "", "")
                Me._DisplayDefinitions(Me.Node_Public_Template, s)
            End If
            If Ticked(1) Then
                Dim s As String = CC.Definitions_View(False, PrivateListName, "template", "", "")
                Me._DisplayDefinitions(Me.Node_Private_Template, s)
                ' The WheelhouseName label is set after the load because Clear has just reset it
                ' to the default text.
                Me.Node_Private_Template.Text = "<b>" & g.Settings.WheelhouseName & "</b>"
            End If
            If Ticked(2) Then
                Dim p As String = CC.Definitions_View(True, "", "campaign", "", "")
                Me._DisplayDefinitions(Me.Node_Public_Campaign, p)
            End If
            If Ticked(3) Then
                Dim p As String = CC.Definitions_View(False, PrivateListName, "campaign", "", "")
                Me._DisplayDefinitions(Me.Node_Private_Campaign, p)
                Me.Node_Private_Campaign.Text = "<b>" & g.Settings.WheelhouseName & "</b>"
            End If
        Catch ex As Exception
        End Try
        ' If any request throws, the groups after it are left empty with no message, and execution
        ' continues here so the cursor is still restored.
        Me.ParentForm.Cursor = Cursors.Default
        CC = Nothing
        GC.Collect()
    End Sub


    ''' <summary>
    ''' The designer call creates AdvTree1 and the group nodes that every other method refers to.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Deletes the selected private item after confirmation, then reloads the ticked groups.
    ''' </summary>
    Private Sub rbtn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Delete.Click
        If IsNothing(Me.AdvTree1.SelectedNode) Then
            Exit Sub
        End If
        ' The id is read before the parent check. Group nodes themselves have no parent and leave
        ' at the next step.
        Dim ID As Integer = CType(Me.AdvTree1.SelectedNode.Tag, Integer)
        If IsNothing(Me.AdvTree1.SelectedNode.Parent) Then
            Exit Sub
        End If
        ' Items under the public template and campaign groups are refused here, before the confirmation.
        If Me.AdvTree1.SelectedNode.Parent Is Node_Public_Template Or Me.AdvTree1.SelectedNode.Parent Is Node_Public_Campaign Then
            DevComponents.DotNetBar.MessageBoxEx.Show("Public items cannot be deleted.", "D e l e t e  @ C l o u d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If DevComponents.DotNetBar.MessageBoxEx.Show("Do you wish to delete " & Me.AdvTree1.SelectedNode.Text & "?", "D e l e t e  f r o m  @C l o u d...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        Try
            Me.ParentForm.Cursor = Cursors.WaitCursor
            Dim CC As New CloudClientServices.client_services
            ' ID is reused to hold the service result. Zero is treated as "not deleted", and any
            ' other value triggers a refresh with WheelhouseName as the private list name.
            ID = CC.Definition_Delete(False, ID)
            If ID = 0 Then
                Me.ParentForm.Cursor = Cursors.Default
                DevComponents.DotNetBar.MessageBoxEx.Show("Unknown error: the item was not deleted.", "D e l e t e  @ C l o u d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Me.View_Definitions(g.Settings.WheelhouseName)
            End If
            Me.ParentForm.Cursor = Cursors.Default
        Catch ex As Exception
            Me.ParentForm.Cursor = Cursors.Default
            DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "D e l e t e  @ C l o u d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the selected definition just as OpenDefinition does, then writes it to a file the
    ''' user picks. Templates and campaigns alike are read into dataset_Campaign and written back
    ''' out as XML.
    ''' </summary>
    Private Sub rbtn_SaveDefinition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_SaveDefinition1.Click
        Dim i As Integer
        Dim IsPublic As Boolean
        Dim IsTemplate As Boolean
        If IsNothing(Me.AdvTree1.SelectedNode) Then
            DevComponents.DotNetBar.MessageBoxEx.Show("Nothing is selected", "I n s t a l l ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        i = CType(Me.AdvTree1.SelectedNode.Tag, Integer)
        IsPublic = Me.AdvTree1.SelectedNode.Parent Is Node_Public_Template Or Me.AdvTree1.SelectedNode.Parent Is Node_Public_Campaign
        IsTemplate = Me.AdvTree1.SelectedNode.Parent Is Node_Public_Template Or Me.AdvTree1.SelectedNode.Parent Is Node_Private_Template
        Me.ParentForm.Cursor = Cursors.WaitCursor
        Try
            Dim CC As New CloudClientServices.client_services
            Dim buff As String = ""
            Dim part As Integer = 1
            Dim res As String = CC.Definition_Get(IsPublic, i, part)
            Do Until res.Length = 0
                If Strings.Left(buff, 6) = "Error:" Then
                    Me.ParentForm.Cursor = Cursors.Default
                    DevComponents.DotNetBar.MessageBoxEx.Show(buff, "S a v e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    buff &= res
                    part += 1
                    res = CC.Definition_Get(IsPublic, i, part)
                End If
            Loop
            If buff.Length = 0 Then
                Me.ParentForm.Cursor = Cursors.Default
                DevComponents.DotNetBar.MessageBoxEx.Show("The @Cloud item was not found.", "S a v e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Me.ParentForm.Cursor = Cursors.Default
                Dim sfd As New SaveFileDialog
                ' Only the file filter, title and default extension depend on the kind of item.
                ' The download and the write are the same for both.
                If IsTemplate Then
                    sfd.Filter = "Template (*.template)|*.template|All files (*.*)|*.*"
                    sfd.Title = "S a v e   T e m p l a t e..."
                    sfd.DefaultExt = ".template"
                Else
                    sfd.Filter = "Campaign (*.campaign)|*.campaign|All files (*.*)|*.*"
                    sfd.Title = "S a v e   C a m p a i g n..."
                    sfd.DefaultExt = ".campaign"
                End If
                ' The cursor was reset before the dialog opened, so cancelling can leave here
                ' directly.
                If sfd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                ' Any existing file is deleted before WriteXml writes to that path.
                If IO.File.Exists(sfd.FileName) Then
                    IO.File.Delete(sfd.FileName)
                End If
                Dim ds As New dataset_Campaign
                Dim sr As New System.IO.StringReader(buff)
                ds.ReadXml(System.Xml.XmlReader.Create(sr, New System.Xml.XmlReaderSettings With {.DtdProcessing = System.Xml.DtdProcessing.Ignore, .XmlResolver = Nothing}))
                ds.WriteXml(sfd.FileName)
                ds.Dispose()
                DevComponents.DotNetBar.MessageBoxEx.Show("Saved as " & sfd.FileName, "S a v e...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "S a v e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.ParentForm.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' The checked cell's node is compared with the four groups. Anything not under
    ''' Node_Cloud_Campaigns takes the template branch. Ticking a public group loads it at once, and
    ''' unticking clears it.
    ''' </summary>
    Private Sub AdvTree1_AfterCheck(ByVal sender As System.Object, ByVal e As DevComponents.AdvTree.AdvTreeCellEventArgs) Handles AdvTree1.AfterCheck
        If e.Cell.Parent.Parent Is Node_Cloud_Campaigns Then
            If e.Cell.Parent Is Node_Public_Campaign Then
                If e.Cell.Checked Then
                    _GetAndDisplay_Definitions(e.Cell.Parent, "campaign", "")
                Else
                    Clear_Campaigns(True, False)
                End If
            Else
                ' A failed login clears the private list as an uncheck would.
                If e.Cell.Checked AndAlso g.Storage.PersonalStorage_Login(True) Then
                    _GetAndDisplay_Definitions(e.Cell.Parent, "campaign", g.Settings.WheelhouseName)
                Else
                    Clear_Campaigns(False, True)
                End If
            End If
        Else
            If e.Cell.Parent Is Node_Public_Template Then
                If e.Cell.Checked Then
                    _GetAndDisplay_Definitions(e.Cell.Parent, "template", "")
                Else
                    Clear_Templates(True, False)
                End If
            Else
                ' AndAlso means the login is attempted only when the box has been ticked.
                If e.Cell.Checked AndAlso g.Storage.PersonalStorage_Login(True) Then
                    Me._GetAndDisplay_Definitions(e.Cell.Parent, "template", g.Settings.WheelhouseName)
                Else
                    Clear_Templates(False, True)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Downloads the selected definition and installs it on this computer without changing the
    ''' shared objects on g. A campaign goes into a new cls_Campaign, so g.Campaign is left as it
    ''' was.
    ''' </summary>
    Private Sub rbtn_Install_Definition1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Install_Definition1.Click
        Dim i As Integer
        Dim IsPublic As Boolean
        Dim IsTemplate As Boolean
        If IsNothing(Me.AdvTree1.SelectedNode) Then
            DevComponents.DotNetBar.MessageBoxEx.Show("Nothing is selected", "I n s t a l l ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        i = CType(Me.AdvTree1.SelectedNode.Tag, Integer)
        IsPublic = Me.AdvTree1.SelectedNode.Parent Is Node_Public_Template Or Me.AdvTree1.SelectedNode.Parent Is Node_Public_Campaign
        IsTemplate = Me.AdvTree1.SelectedNode.Parent Is Node_Public_Template Or Me.AdvTree1.SelectedNode.Parent Is Node_Private_Template
        Me.ParentForm.Cursor = Cursors.WaitCursor
        Try
            Dim CC As New CloudClientServices.client_services
            Dim buff As String = ""
            Dim part As Integer = 1
            Dim res As String = CC.Definition_Get(IsPublic, i, part)
            Do Until res.Length = 0
                If Strings.Left(buff, 6) = "Error:" Then
                    Me.ParentForm.Cursor = Cursors.Default
                    DevComponents.DotNetBar.MessageBoxEx.Show(buff, "I n s t a l l...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    buff &= res
                    part += 1
                    res = CC.Definition_Get(IsPublic, i, part)
                End If
            Loop
            If buff.Length = 0 Then
                Me.ParentForm.Cursor = Cursors.Default
                DevComponents.DotNetBar.MessageBoxEx.Show("The @Cloud item is empty.", "I n s t a l l...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Me.ParentForm.Cursor = Cursors.Default
                If IsTemplate Then
                    Try
                        Dim ds_template As New dataset_Template_10
                        Dim sr As New System.IO.StringReader(buff)
                        ds_template.ReadXml(System.Xml.XmlReader.Create(sr, New System.Xml.XmlReaderSettings With {.DtdProcessing = System.Xml.DtdProcessing.Ignore, .XmlResolver = Nothing}))
                        ' The downloaded template dataset is passed straight to Install, and the
                        ' templates held on g are not changed.
                        If g.Contact_Template.Install(ds_template) Then
                            DevComponents.DotNetBar.MessageBoxEx.Show(Me.AdvTree1.SelectedNode.Text & " has been installed.", "I n s t a l l  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            DevComponents.DotNetBar.MessageBoxEx.Show(g.Contact_Template.ErrorMessage, "I n s t a l l  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        ds_template.Dispose()
                    Catch ex As Exception
                        DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "I n s t a l l  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Else
                    ' A campaign has to load successfully before Install is called, and both steps
                    ' report failure through c.ErrorMessage.
                    Dim c As New cls_Campaign
                    If Not c.LoadFromString(buff) Then
                        DevComponents.DotNetBar.MessageBoxEx.Show(c.ErrorMessage, "I n s t a l l  C a m p a i g n...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        If c.Install Then
                            DevComponents.DotNetBar.MessageBoxEx.Show(Me.AdvTree1.SelectedNode.Text & " has been installed.", "I n s t a l l  C a m p a i g n...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            DevComponents.DotNetBar.MessageBoxEx.Show(c.ErrorMessage, "I n s t a l l  C a m p a i g n...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "I n s t a l l  C a m p a i g n...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The ribbon button and the public OpenDefinition method share one code path.
    ''' </summary>
    Private Sub rbtn_OpenDefinition1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_OpenDefinition1.Click
        OpenDefinition()
    End Sub

    ''' <summary>
    ''' Shows the ping dialog modally, owned by the parent form. Here the wait cursor is set on this
    ''' control rather than on the parent form.
    ''' </summary>
    Private Sub rbtn_Cloud_Ping_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Cloud_Ping.Click
        Me.Cursor = Cursors.WaitCursor
        Dim fp As New form_PingCloud
        fp.ShowDialog(Me.ParentForm)
        fp.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

End Class
End Namespace
