' Shows a tree of cloud definitions, templates and campaigns, each split into a public and a
' private list, fetched through a SOAP web service client. It lets the user open, install, save to
' file or delete the selected entry. Ticking a list node fetches that list with Definitions_View,
' and _DisplayDefinitions turns the "|" and "^" delimited reply into child rows whose Tag holds
' the numeric ID. The action handlers read that ID back and download the definition XML in
' numbered chunks with Definition_Get until a chunk comes back empty. Whether an entry is public,
' and whether it is a template, is decided only by which list node is its parent. The list nodes'
' Checked flags are shared state: the check handler sets them, the Clear methods reset them, and
' View_Definitions reads them.
Imports MinoNix
Imports MinoNix.common

Partial Public Class control_DefinitionCloudManager

    'PUBLIC PROPERTIES...
    Public Definition_Name As String = ""
    ''' <summary>
    ''' OpenDefinition fills both fields from the selected row before the download starts, so they
    ''' hold the row's values even when the download then fails. Definition_Version is the row's
    ''' Cells(1), which _DisplayDefinitions fills with field 3 of the record.
    ''' </summary>
    Public Definition_Version As String = ""

    'PUBLIC EVENTS...
    Public Event TemplateLoaded()
    ''' <summary>
    ''' Each event is raised only by OpenDefinition, after the downloaded XML has been loaded and
    ''' before the success message. Handlers can rely on Definition_Name and Definition_Version
    ''' already being set.
    ''' </summary>
    Public Event CampaignLoaded()


    'PUBLIC Methods...
    Public Sub OpenDefinition()

        ' A list node can also be the selection, so this guard only rules out an empty selection.
        If IsNothing(AdvTree1.SelectedNode) Then
            DevComponents.DotNetBar.MessageBoxEx.Show("Nothing is selected", "@C l o u d D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The Tag is the numeric string from field 0 of the record, or "0" for the "None found"
        ' placeholder. VB converts it to Integer implicitly here.
        Dim ID As Integer = AdvTree1.SelectedNode.Tag
        ' Both flags come only from the parent's identity. A row under neither public list counts
        ' as private, and a row under neither template list counts as a campaign.
        Dim Public_Definition As Boolean = AdvTree1.SelectedNode.Parent Is Node_Public_Template Or AdvTree1.SelectedNode.Parent Is Node_Public_Campaign
        Dim TheTemplate As Boolean = AdvTree1.SelectedNode.Parent Is Node_Public_Template Or AdvTree1.SelectedNode.Parent Is Node_Private_Template

        'SET...
        Me.Definition_Name = AdvTree1.SelectedNode.Text
        Me.Definition_Version = AdvTree1.SelectedNode.Cells(1).Text

        ' Every early exit inside the download resets the cursor before showing its message box.
        Me.ParentForm.Cursor = Cursors.WaitCursor

        Try
            'GET THE XML FILE...
            Dim CLOUD As New Cloud_WebServices.wheelhouse_servicesSoapClient()
            Dim xml As String = ""
            Dim xmlReply As String = ""

            ' Chunk indexes start at 1, and an empty reply ends the loop. For example, a
            ' definition held in 3 chunks costs 4 service calls: indexes 1 to 3 return text, and
            ' index 4 returns "". An exception from the service skips straight to the outer Catch.
            Dim i As Integer = 1
            xmlReply = CLOUD.Definition_Get(Public_Definition, ID, i)
            Do While xmlReply.Length <> 0

                ' This tests the text accumulated from earlier replies, before the current reply
                ' is appended. When that text begins with "Error:", the accumulated text is what
                ' gets shown.
                If Strings.Left(xml, 6) = "Error:" Then
                    'ERROR!
                    Me.ParentForm.Cursor = Cursors.Default
                    DevComponents.DotNetBar.MessageBoxEx.Show(xml, "@C l o u d D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                xml &= xmlReply
                i += 1
                xmlReply = CLOUD.Definition_Get(Public_Definition, ID, i)
            Loop

            ' Empty here means the very first Definition_Get call returned "".
            If xml.Length = 0 Then
                'ERROR!
                Me.ParentForm.Cursor = Cursors.Default
                DevComponents.DotNetBar.MessageBoxEx.Show("The @Cloud item is empty.", "@C l o u d D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'COMPLETED...
            Me.ParentForm.Cursor = Cursors.Default

            ' One parsed dataset feeds two loads: contact first with flags (False, True), then
            ' deal with (True, False). Each load is preceded by ClearProperties, so no values from
            ' a previous definition survive.
            If TheTemplate Then
                'TEMPLATE...
                Try

                    'PARSE...
                    Dim DS As New dataset_Template_10
                    Dim r As New System.IO.StringReader(xml)
                    ' ReadXml parses the whole string into the typed dataset. Malformed XML throws
                    ' into the inner Catch, so TemplateLoaded is not raised and the outer Catch is
                    ' not reached.
                    DS.ReadXml(r)

                    'LOAD...
                    g.Contact_Template.ClearProperties()
                    g.Contact_Template.FromDataSet(DS, False, True)

                    g.Deal_Template.ClearProperties()
                    g.Deal_Template.FromDataSet(DS, True, False)

                    'DISPOSE...
                    DS.Dispose()

                    'EVENT...
                    RaiseEvent TemplateLoaded()

                    ' The row text is read again here. The modal message boxes keep the selection
                    ' from changing in between.
                    DevComponents.DotNetBar.MessageBoxEx.Show(AdvTree1.SelectedNode.Text & " has been downloaded.", "@C l o u d   D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Catch ex As Exception
                    DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "@C l o u d  D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

                'DONE...
                Exit Sub
            End If

            'CAMPAIGN... 
            If Not g.Campaign.LoadFromString(xml) Then
                'ERROR!
                DevComponents.DotNetBar.MessageBoxEx.Show(g.Campaign.ErrorMessage, "@C l o u d  D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'EVENT...
            RaiseEvent CampaignLoaded()
            ' This is reached only for non-template rows whose XML g.Campaign.LoadFromString
            ' accepted. The event fires before the message box, so handlers run while the dialog
            ' is still to come.
            DevComponents.DotNetBar.MessageBoxEx.Show(AdvTree1.SelectedNode.Text & " has been downloaded.", "@C l o u d  D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            ' This catches service and connection failures from the chunk loop, and any failure
            ' outside the template branch's own Try.
            DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "@C l o u d  D o w n l o a d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Returns the tree's current selection unchanged. It can be Nothing, a list node or a
    ''' definition row, so callers must check which.
    ''' </summary>
    Public Function SelectedNode() As DevComponents.AdvTree.Node

        'PUBLIC NODE...
        Return AdvTree1.SelectedNode

    End Function


    ''' <summary>
    ''' Only the two top-level group nodes are toggled. Their child lists keep their contents and
    ''' ticks while hidden.
    ''' </summary>
    Public Sub Style(ByVal ShowTemplates As Boolean, ByVal ShowCampaigns As Boolean)

        'VISIBILITY...
        Node_Cloud_Templates.Visible = ShowTemplates
        Node_Cloud_Campaigns.Visible = ShowCampaigns

        'REFRESH...
        AdvTree1.Refresh()

    End Sub


    ''' <summary>
    ''' Fetches one list from the service and renders it under TheNode. Type is "template" or
    ''' "campaign". PrivateListname is "" for public lists and the name from the settings for
    ''' private ones.
    ''' </summary>
    Private Sub _GetAndDisplay_Definitions(ByVal TheNode As DevComponents.AdvTree.Node, ByVal type As String, ByVal PrivateListname As String)

        'GET AND SHOW DEFINITIONS...
        If IsNothing(TheNode) Then Exit Sub

        'WAIT...
        Me.ParentForm.Cursor = Cursors.WaitCursor

        'MANAGE NAMES...
        Dim PublicList As Boolean = True
        ' A private list is relabelled with the settings name. The Clear methods put the default
        ' "Private ..." label back.
        If TheNode Is Node_Private_Template Or TheNode Is Node_Private_Campaign Then
            TheNode.Text = "<b>" & g.Settings.WheelhouseName & "</b>"
            PublicList = False
        End If

        'GET...
        Dim s As String
        Dim CLOUD As New Cloud_WebServices.wheelhouse_servicesSoapClient
        s = ""
        ' After this block, s holds either the list reply or "". The client is closed on both
        ' paths, and _DisplayDefinitions always runs, so any failure ends as a single "None found"
        ' row.
        Try

            s = CLOUD.Definitions_View(PublicList, PrivateListname, type, "", "")

            If s.Length > 0 Then
                ' A reply starting with "Error:" is shown, then blanked so the list renders empty.
                ' A non-empty reply of 1 to 5 characters makes Substring throw, which the Catch
                ' below also turns into a message and an empty list.
                If s.Substring(0, 6) = "Error:" Then
                    'ERROR...
                    DevComponents.DotNetBar.MessageBoxEx.Show(s, "@C l o u d ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    s = ""
                End If
            End If

        Catch ex As Exception
            'ERROR...
            s = ""
            DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "@C l o u d ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        'CLOSE...
        CLOUD.Close()

        'SHOW...
        _DisplayDefinitions(TheNode, s)

        'DONE...
        Me.ParentForm.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' The success or failure result comes only from TheCampaign.Install. Its ErrorMessage is shown
    ''' when Install returns False.
    ''' </summary>
    Public Sub Install_Campaign(ByVal TheCampaign As cls_Campaign)

        'INSTALLS CAMPAIGN TO LOCAL COMPUTER...
        If TheCampaign Is Nothing Then
            DevComponents.DotNetBar.MessageBoxEx.Show("No campaign to save.", "I n s t a l l  C a m p a i g n ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'WAIT...
        Me.ParentForm.Cursor = Cursors.WaitCursor

        'INSTALL...
        If TheCampaign.Install() Then
            'DONE...
            DevComponents.DotNetBar.MessageBoxEx.Show("The campaign has been installed on this computer.", "S a v e  Ca m p a i g n ...")
        Else
            DevComponents.DotNetBar.MessageBoxEx.Show(TheCampaign.ErrorMessage, "I n s t a l l  C a m p a i g n ...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' The cursor is reset on both Install outcomes, but not on the early Nothing exit, which
        ' runs before the cursor is changed.
        Me.ParentForm.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Answering No returns before any dataset is built or anything is written. Only a Yes leads to
    ''' Install.
    ''' </summary>
    Public Sub Install_Template(ByVal TheTemplate As cls_Template)

        'INSTALLS TEMPLATE TO LOCAL COMPUTER...

        If DevComponents.DotNetBar.MessageBoxEx.Show("Install the selected template on this computer?", "I n s t a l l  T e m p l a t e...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        'BUILD TEMPLATE...
        Dim DS As New dataset_Template_10
        TheTemplate.Add2TemplateDataSet(DS, True)
        TheTemplate.Add2TemplateDataSet(DS, True)

        'INSTALL...
        If TheTemplate.Install(DS) Then
            DevComponents.DotNetBar.MessageBoxEx.Show("The template has been installed on this computer.", "I n s t a l l  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            DevComponents.DotNetBar.MessageBoxEx.Show(g.Contact_Template.ErrorMessage, "I n s t a l l  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub


    ''' <summary>
    ''' Each flag clears one list independently. Public and private campaigns can be cleared on
    ''' their own, as AdvTree1_AfterCheck does when a single list is unticked.
    ''' </summary>
    Public Sub Clear_Campaigns(ByVal PublicCampaigns As Boolean, ByVal PrivateCampaigns As Boolean)

        'PUBLIC CAMPAIGN...
        If PublicCampaigns Then
            Node_Public_Campaign.Nodes.Clear()
            ' View_Definitions decides which lists to refetch from these Checked flags. Leaving a
            ' cleared list ticked would make it reappear on the next refresh.
            Node_Public_Campaign.Checked = False
        End If

        'PRIVATE...
        If PrivateCampaigns Then
            Node_Private_Campaign.Nodes.Clear()
            Node_Private_Campaign.Checked = False
            ' Restores the default label, which _GetAndDisplay_Definitions and View_Definitions
            ' replace with the settings name while the list is shown.
            Node_Private_Campaign.Text = "<b>Private Campaigns</b>"
        End If

    End Sub


    ''' <summary>
    ''' Mirrors Clear_Campaigns for the two template lists, with the same rules for ticks and the
    ''' private label.
    ''' </summary>
    Public Sub Clear_Templates(ByVal PublicTemplates As Boolean, ByVal PrivateTemplates As Boolean)

        'PUBLIC...
        If PublicTemplates Then
            Node_Public_Template.Nodes.Clear()
            Node_Public_Template.Checked = False '...used in Cell changed event
        End If

        'PRIVATE...
        If PrivateTemplates Then
            Node_Private_Template.Nodes.Clear()
            Node_Private_Template.Checked = False '...used in Cell changed event
            Node_Private_Template.Text = "<b>Private Templates</b>"
        End If

    End Sub


    ''' <summary>
    ''' Combines the template and campaign clears. Callers choose the public side, the private side
    ''' or both.
    ''' </summary>
    Public Sub Clear(ByVal PublicDefinitions As Boolean, ByVal PrivateDefintions As Boolean)

        'DEFINITIONS PUBLIC...
        If PublicDefinitions Then
            Node_Public_Template.Nodes.Clear()
            Node_Public_Template.Checked = False '...used in Cell changed event
            Node_Public_Campaign.Nodes.Clear()
            Node_Public_Campaign.Checked = False '...used in Cell changed event
        End If

        'DEFINITIONS PRIVATE...
        If PrivateDefintions Then
            Node_Private_Template.Nodes.Clear()
            Node_Private_Template.Checked = False '...used in Cell changed event
            Node_Private_Template.Text = "<b>Private Templates</b>"
            Node_Private_Campaign.Nodes.Clear()
            Node_Private_Campaign.Checked = False '...used in Cell changed event
            Node_Private_Campaign.Text = "<b>Private Campaigns</b>"
        End If

    End Sub


    ''' <summary>
    ''' Each record in DefString is separated by "|", and its fields by "^". Field 0 is the ID,
    ''' field 1 the row text, field 3 the first extra cell and field 2 the second. For example,
    ''' "12^Leads^x^2|" gives one row "Leads" with cells "2" and "x" and Tag "12". The empty record
    ''' after the trailing "|" is skipped.
    ''' </summary>
    Private Sub _DisplayDefinitions(ByRef TheParentNode As DevComponents.AdvTree.Node, ByVal DefString As String)

        'DISPLAYS A CONTACT, TEMPLATE, OR CAMPAIGN STRING BY ADDING NODES TO A PARENT NODE...
        If IsNothing(TheParentNode) Then Exit Sub

        'CLEAR...
        TheParentNode.Nodes.Clear()

        ' An empty reply becomes a single placeholder row. Its two empty cells keep the column
        ' layout of real rows, and its Tag "0" gives ID 0 in the action handlers.
        If DefString.Length = 0 Then
            'NONE...
            Dim NewNode As New DevComponents.AdvTree.Node : NewNode.Text = "None found"
            NewNode.Cells.Add(New DevComponents.AdvTree.Cell(""))
            NewNode.Cells.Add(New DevComponents.AdvTree.Cell(""))
            NewNode.Tag = "0"
            TheParentNode.Nodes.Add(NewNode)

            Exit Sub
        End If

        'SPLIT...
        Dim listall() As String = Split(DefString, "|")

        'DISPLAY...
        For Each Def As String In listall
            If Def.Length > 0 Then
                Dim d() As String = Split(Def, "^")
                ' Records with fewer than four fields are dropped silently. Extra fields beyond
                ' the fourth are ignored.
                If d.Length > 3 Then
                    Dim NewNode As New DevComponents.AdvTree.Node : NewNode.Text = d(1)
                    NewNode.Cells.Add(New DevComponents.AdvTree.Cell(d(3)))
                    NewNode.Cells.Add(New DevComponents.AdvTree.Cell(d(2)))
                    ' A non-numeric ID still adds the row, but leaves its Tag unset.
                    If IsNumeric(d(0)) Then NewNode.Tag = d(0)
                    TheParentNode.Nodes.Add(NewNode)
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' Returns whatever Definition_Delete returns for a private definition. It returns 0 without
    ''' calling the service when ID is below 1, and 0 when the call throws. rbtn_Delete_Click treats
    ''' 0 as not deleted.
    ''' </summary>
    Public Function Delete_Definition(ByVal ID As Integer) As Integer

        'PUBLIC METHOD: DELETE A DEFINITION...
        If ID < 1 Then Return 0

        'DELETE...
        Dim i As Integer = 0
        Try
            Dim CLOUD As New Cloud_WebServices.wheelhouse_servicesSoapClient
            i = CLOUD.Definition_Delete(False, ID)
        Catch ex As Exception
            i = 0
        End Try

        Return i

    End Function


    Public Sub View_Definitions(ByVal PrivateListName As String)

        'CLEAR... (it unticks the lists, so their ticks are read first)
        Dim Ticked() As Boolean = {Node_Public_Template.Checked, Node_Private_Template.Checked, Node_Public_Campaign.Checked, Node_Private_Campaign.Checked}
        ' Clear also restores the private labels. Each private list refetched below is relabelled
        ' afterwards.
        Clear(True, True) 'PUBLIC AND PRIVATE

        'WAIT...
        Me.ParentForm.Cursor = Cursors.WaitCursor

        'GET AND DISPLAY...
        Dim CLOUD As New Cloud_WebServices.wheelhouse_servicesSoapClient
        Dim public_templates As String
        Dim private_templates As String
        Dim public_campaigns As String
        Dim private_campaigns As String

        ' All four fetches share one Try. An exception stops the remaining fetches without any
        ' message, and lists not yet reached stay empty.
        Try

            If Ticked(0) Then
                'GET AND SHOW...
                public_templates = CLOUD.Definitions_View(True, "", "template", "", "")
                _DisplayDefinitions(Node_Public_Template, public_templates)
            End If

            If Ticked(1) Then
                'GET AND SHOW...
                private_templates = CLOUD.Definitions_View(False, PrivateListName, "template", "", "")
                _DisplayDefinitions(Node_Private_Template, private_templates)
                ' The label is set after _DisplayDefinitions, which only replaces the node's
                ' children, not its text.
                Node_Private_Template.Text = "<b>" & g.Settings.WheelhouseName & "</b>"
            End If

            If Ticked(2) Then
                'GET AND SHOW...
                public_campaigns = CLOUD.Definitions_View(True, "", "campaign", "", "")
                _DisplayDefinitions(Node_Public_Campaign, public_campaigns)
            End If

            If Ticked(3) Then
                'GET AND SHOW...
                private_campaigns = CLOUD.Definitions_View(False, PrivateListName, "campaign", "", "")
                _DisplayDefinitions(Node_Private_Campaign, private_campaigns)
                Node_Private_Campaign.Text = "<b>" & g.Settings.WheelhouseName & "</b>"
            End If
        Catch ex As Exception

        End Try


        'REMOVE RESIDUAL...
        Me.ParentForm.Cursor = Cursors.Default
        CLOUD = Nothing : GC.Collect()

    End Sub


    'EVENTS & SUBS...
    Public Sub New()

        'new...
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' Deletes a private row on the server and then refreshes the ticked lists.
    ''' </summary>
    Private Sub rbtn_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Delete.Click

        'DELTE ON SERVER...
        If IsNothing(AdvTree1.SelectedNode) Then Exit Sub
        ' The ID is read before the parent check. A row with no parent is a top-level node, and
        ' the method returns before the ID is used.
        Dim ID As Integer = AdvTree1.SelectedNode.Tag
        If IsNothing(AdvTree1.SelectedNode.Parent) Then Exit Sub

        'test for public...
        If AdvTree1.SelectedNode.Parent Is Node_Public_Template Or AdvTree1.SelectedNode.Parent Is Node_Public_Campaign Then
            'public...
            DevComponents.DotNetBar.MessageBoxEx.Show("Public items cannot be deleted.", "D e l e t e  @ C l o u d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'confirm...
        If DevComponents.DotNetBar.MessageBoxEx.Show("Do you wish to delete " & AdvTree1.SelectedNode.Text & "?", "D e l e t e  f r o m  @C l o u d...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        'delete...
        Try
            Me.ParentForm.Cursor = Cursors.WaitCursor
            Dim CLOUD As New Cloud_WebServices.wheelhouse_servicesSoapClient
            ID = CLOUD.Definition_Delete(False, ID)
            ' Only 0 counts as failure. Any other returned value is taken as success and triggers
            ' a refetch of the ticked lists, using the settings name as the private list.
            If ID = 0 Then
                'error?
                Me.ParentForm.Cursor = Cursors.Default
                DevComponents.DotNetBar.MessageBoxEx.Show("Unknown error: the item was not deleted.", "D e l e t e  @ C l o u d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                'deleted...
                View_Definitions(g.Settings.WheelhouseName)
            End If
            Me.ParentForm.Cursor = Cursors.Default
        Catch ex As Exception
            Me.ParentForm.Cursor = Cursors.Default
            DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "D e l e t e  @ C l o u d...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Downloads the selected row's XML with the same chunk loop as OpenDefinition, then asks where
    ''' to save it. The reply is parsed into the typed dataset for its kind and written out with
    ''' WriteXml, so the file holds the dataset's XML form rather than the raw service reply.
    ''' </summary>
    Private Sub rbtn_SaveDefinition_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_SaveDefinition1.Click

        Dim ID As Integer

        'CONFIRM...
        If IsNothing(AdvTree1.SelectedNode) Then
            DevComponents.DotNetBar.MessageBoxEx.Show("Nothing is selected", "I n s t a l l ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'WAIT...
        ID = AdvTree1.SelectedNode.Tag
        Dim PublicDefinition As Boolean = AdvTree1.SelectedNode.Parent Is Node_Public_Template Or AdvTree1.SelectedNode.Parent Is Node_Public_Campaign
        Dim TheTemplate As Boolean = AdvTree1.SelectedNode.Parent Is Node_Public_Template Or AdvTree1.SelectedNode.Parent Is Node_Private_Template

        'SAVE...
        Me.ParentForm.Cursor = Cursors.WaitCursor


        Try
            Dim CLOUD As New Cloud_WebServices.wheelhouse_servicesSoapClient()

            'GET THE XML FILE AND SAVE...
            Dim xml As String = ""
            Dim xmlReply As String = ""

            Dim i As Integer = 1
            xmlReply = CLOUD.Definition_Get(PublicDefinition, ID, i)
            Do While xmlReply.Length <> 0

                If Strings.Left(xml, 6) = "Error:" Then
                    Me.ParentForm.Cursor = Cursors.Default
                    DevComponents.DotNetBar.MessageBoxEx.Show(xml, "S a v e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                xml &= xmlReply
                i += 1
                xmlReply = CLOUD.Definition_Get(PublicDefinition, ID, i)
            Loop

            If xml.Length = 0 Then
                Me.ParentForm.Cursor = Cursors.Default
                DevComponents.DotNetBar.MessageBoxEx.Show("The @Cloud item was not found.", "S a v e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'SAVE IT...
            Me.ParentForm.Cursor = Cursors.Default

            ' The dialog's filter, title and default extension follow the same
            ' template-or-campaign flag that chooses the dataset below.
            Dim DLG As New SaveFileDialog

            'TEMPLATE OR CAMPAIGN...
            If TheTemplate Then
                DLG.Filter = "Template (*.template)|*.template|All files (*.*)|*.*"
                DLG.Title = "S a v e   T e m p l a t e..."
                DLG.DefaultExt = ".template"
            Else
                DLG.Filter = "Campaign (*.campaign)|*.campaign|All files (*.*)|*.*"
                DLG.Title = "S a v e   C a m p a i g n..."
                DLG.DefaultExt = ".campaign"
            End If


            ' The cursor was already reset before the dialog opened, so cancelling needs no
            ' cleanup.
            If DLG.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            'SAVE...
            If IO.File.Exists(DLG.FileName) Then IO.File.Delete(DLG.FileName)
            ' CType gives both branches of If a common DataSet type, since the two typed datasets
            ' are different classes. Any existing file has already been deleted by now, so a
            ' ReadXml failure leaves nothing at that path.
            Dim DS As DataSet = If(TheTemplate, CType(New dataset_Template_10, DataSet), New dataset_Campaign)
            Dim r As New System.IO.StringReader(xml)
            DS.ReadXml(r)
            DS.WriteXml(DLG.FileName)
            DS.Dispose()

            'DONE...
            DevComponents.DotNetBar.MessageBoxEx.Show("Saved as " & DLG.FileName, "S a v e...", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "S a v e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


        'DONE...
        Me.ParentForm.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' e.Cell.Parent is the node that owns the ticked cell. Campaign lists are recognised by their
    ''' grandparent, the campaign group node. Within each group, the public list is matched
    ''' explicitly and everything else takes the private branch. That includes any other ticked cell
    ''' outside the campaign group, which falls through to the private-template branch.
    ''' </summary>
    Private Sub AdvTree1_AfterCheck(ByVal sender As Object, ByVal e As DevComponents.AdvTree.AdvTreeCellEventArgs) Handles AdvTree1.AfterCheck

        'SHOW DEFINITIONS...
        If e.Cell.Parent.Parent Is Node_Cloud_Campaigns Then
            'CAMPAIGNS...
            If e.Cell.Parent Is Node_Public_Campaign Then
                'PUBLIC...
                If e.Cell.Checked Then
                    ' Ticking fetches and shows the list. Unticking clears only this list, leaving
                    ' the other three untouched.
                    _GetAndDisplay_Definitions(e.Cell.Parent, "campaign", "")
                Else : Clear_Campaigns(True, False)
                End If
                Exit Sub
            End If
            'PRIVATE...
            If e.Cell.Checked AndAlso g.Storage.PersonalStorage_Login(True) Then
                ' Thanks to AndAlso, PersonalStorage_Login is called only when the box is being
                ' ticked. If it returns False, the private list is cleared instead of fetched.
                _GetAndDisplay_Definitions(e.Cell.Parent, "campaign", g.Settings.WheelhouseName)
            Else : Clear_Campaigns(False, True)
            End If

            Exit Sub
        End If

        'TEMPLATES...
        If e.Cell.Parent Is Node_Public_Template Then
            'PUBLIC...
            If e.Cell.Checked Then
                _GetAndDisplay_Definitions(e.Cell.Parent, "template", "")
            Else : Clear_Templates(True, False)
            End If
            Exit Sub
        End If
        'PRIVATE...
        If e.Cell.Checked AndAlso g.Storage.PersonalStorage_Login(True) Then
            ' Follows the same rule as the private campaign branch: login first, and clear on
            ' failure or on unticking.
            _GetAndDisplay_Definitions(e.Cell.Parent, "template", g.Settings.WheelhouseName)
        Else : Clear_Templates(False, True)
        End If

    End Sub


    ''' <summary>
    ''' Downloads the selected row's XML the same way as OpenDefinition, then installs it instead of
    ''' loading it. Templates go through g.Contact_Template.Install. Campaigns are loaded into a
    ''' fresh cls_Campaign.
    ''' </summary>
    Private Sub rbtn_Install_Definition1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Install_Definition1.Click

        'CONFIRM...
        If IsNothing(AdvTree1.SelectedNode) Then
            DevComponents.DotNetBar.MessageBoxEx.Show("Nothing is selected", "I n s t a l l ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'WAIT...
        Dim ID As Integer = AdvTree1.SelectedNode.Tag
        Dim Public_Definition As Boolean = AdvTree1.SelectedNode.Parent Is Node_Public_Template Or AdvTree1.SelectedNode.Parent Is Node_Public_Campaign
        Dim TheTemplate As Boolean = AdvTree1.SelectedNode.Parent Is Node_Public_Template Or AdvTree1.SelectedNode.Parent Is Node_Private_Template

        Me.ParentForm.Cursor = Cursors.WaitCursor

        Try
            'GET THE XML FILE...
            Dim CLOUD As New Cloud_WebServices.wheelhouse_servicesSoapClient()
            Dim xml As String = ""
            Dim xmlReply As String = ""

            Dim i As Integer = 1
            xmlReply = CLOUD.Definition_Get(Public_Definition, ID, i)
            Do While xmlReply.Length <> 0

                If Strings.Left(xml, 6) = "Error:" Then
                    Me.ParentForm.Cursor = Cursors.Default
                    DevComponents.DotNetBar.MessageBoxEx.Show(xml, "I n s t a l l...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                xml &= xmlReply
                i += 1
                xmlReply = CLOUD.Definition_Get(Public_Definition, ID, i)
            Loop

            If xml.Length = 0 Then
                Me.ParentForm.Cursor = Cursors.Default
                DevComponents.DotNetBar.MessageBoxEx.Show("The @Cloud item is empty.", "I n s t a l l...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'DEFINITION LOADED...
            Me.ParentForm.Cursor = Cursors.Default

            If TheTemplate Then
                'TEMPLATE...
                Try

                    'PARSE...
                    Dim DS As New dataset_Template_10
                    Dim r As New System.IO.StringReader(xml)
                    DS.ReadXml(r)

                    'INSTALL TEMPLATE...
                    If g.Contact_Template.Install(DS) Then
                        DevComponents.DotNetBar.MessageBoxEx.Show(AdvTree1.SelectedNode.Text & " has been installed.", "I n s t a l l  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        DevComponents.DotNetBar.MessageBoxEx.Show(g.Contact_Template.ErrorMessage, "I n s t a l l  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                    'DISPOSE...
                    DS.Dispose()

                Catch ex As Exception
                    DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "I n s t a l l  T e m p l a t e...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

                'DONE...
                Exit Sub
            End If

            'CAMPAIGN...
            Dim Campaign As New cls_Campaign
            ' A new object is used here, so installing never replaces the campaign that
            ' OpenDefinition loads into g.Campaign.
            If Not Campaign.LoadFromString(xml) Then
                'ERROR!
                DevComponents.DotNetBar.MessageBoxEx.Show(Campaign.ErrorMessage, "I n s t a l l  C a m p a i g n...", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            'INSTALL...
            If Campaign.Install() Then
                DevComponents.DotNetBar.MessageBoxEx.Show(AdvTree1.SelectedNode.Text & " has been installed.", "I n s t a l l  C a m p a i g n...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else : DevComponents.DotNetBar.MessageBoxEx.Show(Campaign.ErrorMessage, "I n s t a l l  C a m p a i g n...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show("Error: " & ex.Message, "I n s t a l l  C a m p a i g n...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Runs the same path as a public OpenDefinition call, including both fields and the load
    ''' events.
    ''' </summary>
    Private Sub rbtn_OpenDefinition1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_OpenDefinition1.Click

        OpenDefinition()

    End Sub

    ''' <summary>
    ''' This sets the control's own cursor rather than the parent form's. The dialog is shown
    ''' modally and disposed as soon as it closes.
    ''' </summary>
    Private Sub rbtn_Cloud_Ping_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Cloud_Ping.Click

        Me.Cursor = Cursors.WaitCursor
        Dim f As New form_PingCloud : f.ShowDialog() : f.Dispose()
        Me.Cursor = Cursors.Default

    End Sub
End Class
