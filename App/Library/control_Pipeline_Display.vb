' A user control that lists a sales pipeline's opportunities and routes template loading, import,
' saving and record navigation to the shared Current_Pipeline. Template_Select picks a template
' file, and TemplateLoad loads it into Labels, rebuilds the list columns and raises
' TemplateLoaded. The import form calls back into ImportNewPipeEvent or ImportMergePipeEvent,
' which replace or extend Current_Pipeline, redisplay it and raise PipelineOpened. Save requests
' pass through Pipeline_Save and Pipeline_SaveAs, and results are reported in the information
' panel through ShowMessage. The Record_ functions map list rows to opportunities through each
' row's Tag key and keep RecordIndex as a one-based row position, or zero when no record was
' resolved.
Imports System
Imports System.IO
Imports System.Xml
Imports WindowsTimer = System.Windows.Forms.Timer

Imports DevComponents.DotNetBar.Controls.ListViewEx
Imports DevComponents.DotNetBar
Imports DevComponents.Editors.IntegerInput
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports DevComponents.Editors

Namespace Library
Partial Public Class control_Pipeline_Display
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Ribbon buttons for the built-in pipeline templates and for choosing a template file.
    ''' </summary>
    Friend WithEvents rbtn_Records_Pipeline_Template_B2c As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Records_Pipeline_Template_RealEstate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Records_Pipeline_Template_Consulting As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Records_Pipeline_Template_Choose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx_Background As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer_Dates2Use As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer4 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents RibbonBar_Columns As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Columns_All As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Columns_Autosize As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer8 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents chk_Colorize As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents ItemContainer9 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Columns_Refresh As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer10 As DevComponents.DotNetBar.ItemContainer
    ''' <summary>
    ''' Progress filter button and its check boxes; _Filter_Reset checks all five boxes so that no
    ''' progress level is hidden.
    ''' </summary>
    Friend WithEvents rbtn_Filter_Progress As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chk_Filter_Progress_0 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Progress_25 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Progress_50 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Progress_75 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Progress_100 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rbtn_Find As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbo_Find As DevComponents.DotNetBar.ComboBoxItem

    ''' <summary>
    ''' The Templates folder sits beside the startup folder, not inside it, so a startup path of
    ''' C:\App\bin gives C:\App\Templates. Template_Select opens its dialog there.
    ''' </summary>
    Public ReadOnly Property TemplatePath() As String
        Get
            TemplatePath = System.IO.Path.GetDirectoryName(Application.StartupPath) & "\Templates"
        End Get
    End Property
    ''' <summary>
    ''' Collects each selected row's Tag, which is the key the Record_ functions use to look up
    ''' Opportunities. With nothing selected it returns an empty ArrayList, not Nothing.
    ''' </summary>
    Public ReadOnly Property SelectedItemKeys() As ArrayList
        Get
            Dim Item As ListViewItem

            SelectedItemKeys = New ArrayList
            If ListView_Items.SelectedItems.Count = 0 Then Exit Property

            For Each Item In ListView_Items.SelectedItems
                SelectedItemKeys.Add(Item.Tag)
            Next
        End Get
    End Property
    ''' <summary>
    ''' Passes on the height the action ribbon bar reports for its auto-sized layout.
    ''' </summary>
    Public ReadOnly Property MergeAutoSizeHeight() As Integer
        Get
            MergeAutoSizeHeight = RibbonBar_Action.GetAutoSizeHeight
        End Get
    End Property

#Region " Templates "
    ''' <summary>
    ''' Plain wrapper over myType. Setting it loads nothing by itself.
    ''' </summary>
    Public Property Type() As control_Pipeline_Display.PipelineType
        Get
            Return Me.myType
        End Get
        Set(ByVal Value As control_Pipeline_Display.PipelineType)
            Me.myType = Value
        End Set
    End Property
#End Region

#Region " Filters "
    ''' <summary>
    ''' Clears the date range text and the find box and checks every status and progress box, so no
    ''' filter excludes anything. Passing False lets a caller make more changes before paying for
    ''' one redisplay.
    ''' </summary>
    Private Sub _Filter_Reset(Optional ByVal ReDisplay_List As Boolean = True)
        m_DateRangeDescription = ""
        cbo_Find.ControlText = ""

        chk_Filter_Status_Contract.Checked = True
        chk_Filter_Status_Lost.Checked = True
        chk_Filter_Status_Engaged.Checked = True
        chk_Filter_Status_Postponed.Checked = True
        chk_Filter_Status_Unknown.Checked = True
        chk_Filter_Status_Won.Checked = True

        chk_Filter_Progress_0.Checked = True
        chk_Filter_Progress_25.Checked = True
        chk_Filter_Progress_50.Checked = True
        chk_Filter_Progress_75.Checked = True
        chk_Filter_Progress_100.Checked = True

        ' Both pipeline resets run before Display_Items, so the redisplay shows the cleared state.
        Current_Pipeline.Visibility_Reset(True)
        Current_Pipeline.Filter_Reset(True)
        If ReDisplay_List Then Display_Items()
    End Sub
#End Region

#Region " CRUD Events "
    ''' <summary>
    ''' OpenFileDialog1 is a shared component, so every property is set again on each call.
    ''' Cancelling returns before anything is loaded, and the current template stays in place.
    ''' </summary>
    Public Sub Template_Select()

        OpenFileDialog1.Filter = "Desktop Sales Manager Template Files|*.sos|All files|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.DefaultExt = ".SOS"
        OpenFileDialog1.AddExtension = True
        OpenFileDialog1.Title = "Open Desktop Sales Manager Template File"
        OpenFileDialog1.ValidateNames = True
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = Me.TemplatePath
        OpenFileDialog1.Multiselect = False

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim TemplateName As String
        TemplateName = System.IO.Path.GetFileName(OpenFileDialog1.FileName)
        ' This drops exactly four characters from any name at least that long, so "Consulting.sos"
        ' gives "Consulting". The name is only used in messages.
        If TemplateName.Length >= 4 Then TemplateName = Microsoft.VisualBasic.Left(TemplateName, TemplateName.Length - 4)
        ' The full path is used for loading and the shortened name only for messages.
        TemplateLoad(OpenFileDialog1.FileName, TemplateName)

    End Sub
    ''' <summary>
    ''' An empty path gives a fresh cls_Template, the default labels. Otherwise a missing file or a
    ''' failed Load shows a message and returns early. The settings path, the columns and the event
    ''' are then left alone, so settings keep the last template that loaded.
    ''' </summary>
    Private Sub TemplateLoad(ByVal TemplatePathAndName As String, ByVal TemplateDescription As String)

        Dim MsgBoxTitle As String = "Loading the " & TemplateDescription & " template..."

        If TemplatePathAndName = "" Then
            Labels = New cls_Template
        Else
            If Not System.IO.File.Exists(TemplatePathAndName) Then
                MessageBoxEx.Show("Could not find the " & TemplateDescription & " template at " & TemplatePathAndName, MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If Not Labels.Load(TemplatePathAndName) Then
                MessageBoxEx.Show(Labels.ErrorMessage, MsgBoxTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
        ' Stores an empty string when the default template was chosen.
        g.Settings.TemplatePath = TemplatePathAndName

        ' Columns are rebuilt only after a successful load, then the TemplateLoaded event hands
        ' the new Labels to listeners.
        Setup_ListColumns(Me.ListView_Items)

        ' Raise an event so that the form can update the labels as necessary
        RaiseEvent TemplateLoaded(Labels)
    End Sub
    ''' <summary>
    ''' Opens the import form without blocking. Both handlers are attached before Show, so whichever
    ''' outcome the form raises comes back here. The form receives the current Labels.
    ''' </summary>
    Public Sub Pipeline_Import()
        Dim Form As New form_Import
        AddHandler Form.Pipeline_New, AddressOf ImportNewPipeEvent
        AddHandler Form.Pipeline_Merge, AddressOf ImportMergePipeEvent
        Form.Labels = Labels
        Form.Show()
    End Sub
    ''' <summary>
    ''' If the current pipeline has unsaved changes, the user is asked to save them first. Answering
    ''' No discards those changes when the pipeline is replaced.
    ''' </summary>
    Public Sub ImportNewPipeEvent(ByVal ThePipeline As cls_Pipeline)
        If Current_Pipeline.Dirty Then
            If MessageBoxEx.Show("Save the changes to " & Current_Pipeline.WindowName, "Import new pipeline...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Current_Pipeline.Save()
            End If
        End If

        Current_Pipeline = ThePipeline
        ' Marking the imported pipeline dirty means Exit_Save will try to save it later.
        Current_Pipeline.Dirty = True
        Display_Items()
        RaiseEvent PipelineOpened(Current_Pipeline)
    End Sub
    ''' <summary>
    ''' The current pipeline is kept and extended, so no save prompt is needed before merging.
    ''' Listeners still get PipelineOpened so they can refresh.
    ''' </summary>
    Public Sub ImportMergePipeEvent(ByVal ThePipeline As cls_Pipeline)
        Current_Pipeline.MergeOpportunities(ThePipeline, True, True)
        Display_Items()
        RaiseEvent PipelineOpened(Current_Pipeline)
    End Sub
    ''' <summary>
    ''' Called on exit. A dirty pipeline with a location is saved in place. One without a location
    ''' goes to Save As with filter index 0.
    ''' </summary>
    Public Sub Exit_Save()
        If Current_Pipeline.Dirty Then
            If Current_Pipeline.Location.Length > 0 Then
                Call Pipeline_Save(Current_Pipeline)
            Else
                Call Pipeline_SaveAs(Current_Pipeline, 0, "Save pipeline...")
            End If
        End If

        ' The location is remembered in settings whenever the pipeline has one, even if it was not
        ' dirty.
        If Current_Pipeline.Location.Length > 0 Then
            g.Settings.PipelinePath = Current_Pipeline.Location
        End If
    End Sub
    ''' <summary>
    ''' Shared pipelines return silently and read-only ones show a warning. A pipeline with no
    ''' location is routed to Save As with filter index 1, the XML entry. On success the panel shows
    ''' the location line followed by Summary(0).
    ''' </summary>
    Public Sub Pipeline_Save(ByVal ThePipeline As cls_Pipeline)
        If ThePipeline.Type = cls_Pipeline.PipelineType.Is_Shared Then Exit Sub 'can't be saved
        If ThePipeline.Is_ReadOnly Then
            ShowMessage("Save...", g.Summary_Warning("This file is read-only. It cannot be saved."))
            Exit Sub
        End If

        If Current_Pipeline.Location = "" Then
            Pipeline_SaveAs(Current_Pipeline, 1, "Save pipeline...")
        ElseIf Not Current_Pipeline.Save() Then
            ShowMessage("Save", g.Summary_Warning(ThePipeline.ErrorMessage))
        Else
            Dim Msg As String = g.Summary_Line("Pipeline", Current_Pipeline.Location, True)
            Msg = Msg & NewLine & Current_Pipeline.Summary(0)
            ShowMessage("Save...", Msg)
        End If
    End Sub
    ''' <summary>
    ''' The same shared and read-only guards as Pipeline_Save apply here. A new dialog is created on
    ''' each call. FilterIndex is one-based over the filter string: 1 is XML, 2 is CSV, 3 is TXT.
    ''' </summary>
    Public Sub Pipeline_SaveAs(ByVal ThePipeline As cls_Pipeline, ByVal FilterIndex As Integer, ByVal SaveDialog_Title As String)
        If ThePipeline.Type = cls_Pipeline.PipelineType.Is_Shared Then Exit Sub 'can't be saved

        If ThePipeline.Is_ReadOnly Then
            ShowMessage("Save", g.Summary_Warning("This file is read-only. It cannot be saved."))
            Exit Sub
        End If

        Dim SaveDialog1 As New SaveFileDialog

        SaveDialog1.Filter = "Sales Pipeline ( XML ) Files|*.xml|Comma Delimited (CSV)|*.csv|Tab Delimited (TXT)|*.txt"
        SaveDialog1.FilterIndex = FilterIndex
        SaveDialog1.AddExtension = True
        SaveDialog1.Title = SaveDialog_Title
        ' With OverwritePrompt set, the dialog asks for confirmation before an existing file is
        ' chosen.
        SaveDialog1.OverwritePrompt = True
        SaveDialog1.ValidateNames = True
        SaveDialog1.FileName = ""

        ' Cancelling returns with no message, so the panel keeps its previous text.
        If SaveDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        If Not Current_Pipeline.Save(SaveDialog1.FileName, False) Then
            ShowMessage("Save", g.Summary_Warning(ThePipeline.ErrorMessage))
        Else
            Dim Msg As String = g.Summary_Line("Pipeline", Current_Pipeline.Location, True)
            Msg = Msg & Current_Pipeline.Summary(0)
            ShowMessage("Save as...", Msg)
        End If
    End Sub
    ''' <summary>
    ''' Replaces the pipeline with an empty one and sets RecordIndex to 0, because no row is current
    ''' yet.
    ''' </summary>
    Public Sub Pipeline_New()
        Current_Pipeline = New cls_Pipeline
        Reset()
        RecordIndex = 0
        Dim Msg As String = g.Summary_Line("Pipeline", Current_Pipeline.Location, True)
        Msg = Msg & Current_Pipeline.Summary
        ShowMessage("New pipeline...", Msg)
        RaiseEvent PipelineOpened(Current_Pipeline)
    End Sub
    ''' <summary>
    ''' Stamps the new opportunity with the user's owner value, then adds it keyed by its ID. If Add
    ''' throws, nothing after it runs: the item is not marked dirty, displayed or announced, and the
    ''' error text appears in the panel.
    ''' </summary>
    Private Sub Item_Added(ByVal TheOpportunity As cls_Opportunity)

        TheOpportunity.SalesOwner = g.Settings.UserInfo(1)

        Try
            Current_Pipeline.Opportunities.Add(TheOpportunity.ID, TheOpportunity)
            Current_Pipeline.Dirty = True
            ShowMessage("Added item...", TheOpportunity.Summary_Html)
            Me.Display_Item(TheOpportunity)
            RaiseEvent Item_Created(TheOpportunity)
        Catch ex As Exception
            ShowMessage("Adding Item", g.Summary_Warning(ex.Message))
        End Try
    End Sub
    ''' <summary>
    ''' Ownership is only reassigned when the EditingChangesOwnership setting is on. The Boolean
    ''' from Update decides between refreshing the row and raising Item_Changed, or showing the
    ''' pipeline's error message.
    ''' </summary>
    Private Sub Item_Edited(ByVal TheOpportunity As cls_Opportunity)
        If g.Settings.EditingChangesOwnership Then
            TheOpportunity.SalesOwner = g.Settings.UserInfo(1)
        End If
        Dim Result As Boolean = Current_Pipeline.Update(TheOpportunity)
        If Result Then
            Display_Change_Item(TheOpportunity)
            ShowMessage("Edit", TheOpportunity.Summary_Html)
            RaiseEvent Item_Changed(TheOpportunity)
        Else
            MessageBoxEx.Show("Not able to update: " & Current_Pipeline.ErrorMessage, "Edit...", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' The panel text is markup, so callers can pass HTML fragments such as Summary_Html.
    ''' </summary>
    Public Sub ShowMessage(ByVal Title As String, ByVal Message As String)
        panel_Information.TitleText = Title
        panel_Information.Text = Message
    End Sub
    ''' <summary>
    ''' The detail is appended in italics after two line breaks.
    ''' </summary>
    Public Sub ShowMessage(ByVal Title As String, ByVal Message As String, ByVal DetailMessage As String)
        panel_Information.TitleText = Title
        panel_Information.Text = Message & "<br></br><br></br><i>" & DetailMessage & "</i>"
    End Sub
    ''' <summary>
    ''' ListViewIndex is zero-based and RecordIndex one-based, so index 0 sets RecordIndex to 1. An
    ''' index outside the list, or a Tag that is missing from Opportunities, lands in the Catch,
    ''' which gives Nothing and RecordIndex 0. The result is also kept in m_Opp.
    ''' </summary>
    Friend Function Record_By_Index(ByVal ListViewIndex As Integer) As cls_Opportunity
        If ListView_Items.Items Is Nothing Then
            RecordIndex = 0
            Return Nothing
        End If
        Try
            Dim KeyID As String = ListView_Items.Items.Item(ListViewIndex).Tag
            m_Opp = Current_Pipeline.Opportunities(KeyID)
            RecordIndex = ListViewIndex + 1
            Return m_Opp
        Catch ex As Exception
            RecordIndex = 0
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' With nothing selected this falls back to the first row. Otherwise it takes the first
    ''' selected row and stores that row's Index plus one.
    ''' </summary>
    Friend Function Record_First_Selected() As cls_Opportunity
        If ListView_Items.SelectedItems.Count = 0 Then
            Record_First_Selected = Record_First()
            Exit Function
        End If
        Try
            Dim KeyID As String = ListView_Items.SelectedItems.Item(0).Tag
            m_Opp = Current_Pipeline.Opportunities(KeyID)
            RecordIndex = ListView_Items.SelectedItems.Item(0).Index + 1
            Return m_Opp
        Catch ex As Exception
            RecordIndex = 0
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' FirstSelected chooses between the first selected row and row 0.
    ''' </summary>
    Friend Function Record_First(Optional ByVal FirstSelected As Boolean = False) As cls_Opportunity
        If ListView_Items.Items Is Nothing Then
            RecordIndex = 0
            Return Nothing
        End If
        If FirstSelected Then
            Return Record_First_Selected()
        Else
            Return Record_By_Index(0)
        End If
    End Function
    ''' <summary>
    ''' Clamps RecordIndex into the list before the lookup. With 10 rows, 0 reads row 0, 12 reads
    ''' row 9, and 5 reads row 4.
    ''' </summary>
    Friend Function Record_Current() As cls_Opportunity
        If ListView_Items.Items Is Nothing Then
            RecordIndex = 0
            Return Nothing
        End If
        If RecordIndex < 1 Then
            Return Record_By_Index(0)
        ElseIf RecordIndex > ListView_Items.Items.Count Then
            Return Record_By_Index(ListView_Items.Items.Count - 1)
        Else
            Return Record_By_Index(RecordIndex - 1)
        End If
    End Function
    ''' <summary>
    ''' With an empty list this asks for index -1. Record_By_Index's Catch then returns Nothing and
    ''' sets RecordIndex to 0.
    ''' </summary>
    Friend Function Record_Last() As cls_Opportunity
        If ListView_Items.Items Is Nothing Then
            RecordIndex = 0
            Return Nothing
        End If
        Return Record_By_Index(ListView_Items.Items.Count - 1)
    End Function
#End Region

End Class
End Namespace
