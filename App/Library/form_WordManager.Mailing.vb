' Handles the Mailing tab of the word manager form. It can send one merged email per displayed
' pipeline record, or build a sheet of labels from those records, and it also handles ribbon,
' help, pipeline and settings events. Both merges walk the pipeline list by index, setting
' m_Current_Opp to each record and calling MergeText so the editor's fields take that record's
' values. The email path reports through m_Alert_On_Send and ProgressBarItem1. The label path
' saves the open document as a string, fills the "Labels" RTF data block, then reloads the
' document. Cancelling a label dialog falls back to the document view.
Option Explicit On

Imports DevComponents.DotNetBar

Namespace MinoNix
Partial Public Class form_WordManager
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "Delegates and Events"
    Public Delegate Sub Opportunity_AddedEventHandler(ByVal NewOpportunity As cls_Opportunity)

    Public Delegate Sub Opportunity_ChangedEventHandler(ByVal ChangedOpportunity As cls_Opportunity)

    ''' <summary>
    ''' Deletions pass the removed opportunities' keys as an ArrayList, not the opportunity objects.
    ''' </summary>
    Public Delegate Sub Opportunity_DeletedEventHandler(ByVal Keys As System.Collections.ArrayList)

    ''' <summary>
    ''' Raised with no arguments just before the form closes to hand over to the sales manager
    ''' application.
    ''' </summary>
    Public Event DesktopSalesManager As DesktopSalesManagerEventHandler
    Public Delegate Sub DesktopSalesManagerEventHandler()
#End Region

#Region "Private Variables"

    ''' <summary>
    ''' Send-progress alert used by the email merge; its Cancelled flag is read once per record, and
    ''' it is hidden on every exit after it is shown.
    ''' </summary>
    Friend m_Alert_On_Send As cls_Alert_SendingEmail
#End Region

#Region "Controls"
    Friend WithEvents barStatus As DevComponents.DotNetBar.Bar
    Friend WithEvents RibbonBar_Mailing_Merge As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Mailing_Merge_Labels As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Mailing_Merge_Document As DevComponents.DotNetBar.ButtonItem
#End Region

#Region "Subscriptions"
#End Region

#Region "Mailing Tab"

#Region "Mailing Tab / Merge"
    ''' <summary>
    ''' Sends one email per record in pipeline_All's list, counting successes and reporting
    ''' attempted and sent totals at the end or on cancel.
    ''' </summary>
    Private Sub rbtn_Mailing_Merge_Email_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Mailing_Merge_Email.Click
        If pipeline_All.ListViewEx1.Items.Count = 0 Then
            MessageBoxEx.Show("There are no records displayed. Nothing has been sent.", "Send Email...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Keeps offering the options dialog until the user email is non-empty and the SMTP
        ' readiness check passes; answering No abandons the send.
        Do While g.Settings.UserInfo.Email.Length = 0 Or Not g.SMTP_IsReady
            If MessageBoxEx.Show("Your User Information is not set up to send email. Would you like to set your options now?", "Send email...", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
            Dim form As New form_Options
            form.ShowDialog()
        Loop
        ' The dialog supplies the subject and, through the Tag of each ListView1 item, the
        ' attachments sent with every message.
        Dim emailform As New form_Word_Email_Options
        If emailform.ShowDialog = DialogResult.Cancel Then Exit Sub
        chk_Mailing_Options_Records.Checked = True
        Dim SentMessages As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        ' The bar runs from 0 to Count - 1, so with 5 records it spans 0 to 4 and reaches 4 after
        ' the last increment.
        ProgressBarItem1.Maximum = pipeline_All.ListViewEx1.Items.Count - 1
        ProgressBarItem1.Minimum = 0

        _ShowSendAlert("", emailform.Subject.Text, 0, pipeline_All.ListViewEx1.Items.Count - 1)
        For i = 0 To pipeline_All.ListViewEx1.Items.Count - 1
            ' A cancel is honoured only between records, so i equals the number already attempted;
            ' cancelling before the third record reports Attempted: 2.
            If m_Alert_On_Send.Cancelled Then
                Me.Cursor = Cursors.Default
                MessageBoxEx.Show("Attempted: " & i.ToString & vbNewLine & "Sent: " & SentMessages.ToString, "Send email...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                m_Alert_On_Send.Hide()
                Exit Sub
            Else
                m_Current_Opp = pipeline_All.Record_By_Index(i)
            End If
            ' Merges the fields of the current record into the editor, so the message built
            ' below carries this record's values.
            editor.CurrMemo.MergeText("")
            ' An empty address skips sending for this record, but the progress bar still advances.
            Dim EmailTo = _EmailList(m_Current_Opp)
            m_Alert_On_Send.Message(EmailTo, i, pipeline_All.ListViewEx1.Items.Count - 1)
            If EmailTo.Length > 0 Then
                Dim mail As WPDynamic.IWPMapi = editor.MAPI
                If mail Is Nothing Then
                    Me.Cursor = Cursors.Default
                    MessageBoxEx.Show("Unable to send email.", "Send email...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    m_Alert_On_Send.Hide()
                    Exit Sub
                End If
                mail.Body = "<html>"
                mail.Prepare(1, 0)
                Dim AttList As New ArrayList
                ' The attachment list is rebuilt from the dialog for each message.
                For Each lvi As ListViewItem In emailform.ListView1.Items
                    AttList.Add(lvi.Tag)
                Next
                ' OK counts as sent, No moves on to the next record without counting, and Cancel
                ' ends the whole run without the summary box.
                Dim QueryResult = g.SMTP_Mail_Send(EmailTo, g.Settings.UserInfo.Email, emailform.Subject.Text, "", "", mail.Body, mail.AttachmentList, AttList, False)
                If QueryResult = DialogResult.OK Then
                    SentMessages += 1
                ElseIf QueryResult = DialogResult.No Then
                ElseIf QueryResult = DialogResult.Cancel Then
                    Me.Cursor = Cursors.Default
                    m_Alert_On_Send.Hide()
                    Exit Sub
                End If
                mail.Command(1, "", "")
            End If
            ' Progress-bar errors are swallowed so a display failure cannot stop the mailing.
            Try
                ProgressBarItem1.Increment(1)
                barStatus.Update()
            Catch
            End Try
        Next
        ' Makes merged and label text visible again after the run; errors here are ignored.
        Try
            editor.CurrMemo.SpecialTextAttr(WPDynamic.SpecialTextSel.spt_merged).Hidden = False
            editor.CurrMemo.SpecialTextAttr(WPDynamic.SpecialTextSel.spt_labels).Hidden = False
        Catch
        End Try
        Try
            ProgressBarItem1.Value = 0
            barStatus.Update()
        Catch
        End Try
        ' Attempted is the full record count, including records skipped for having no address.
        MessageBoxEx.Show("Attempted: " & pipeline_All.ListViewEx1.Items.Count.ToString & vbNewLine & "Sent: " & SentMessages.ToString, "Send email...", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Cursor = Cursors.Default
        m_Alert_On_Send.Hide()
    End Sub
    ''' <summary>
    ''' Builds a label sheet by merging each displayed record into a copy of the label content and
    ''' appending it to the "Labels" RTF data block.
    ''' </summary>
    Private Sub rbtn_Mailings_Merge_Labels(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Mailing_Merge_Labels.Click
        ' Works from the @@FIRST@@ block, deleting and re-adding "Merged" and "Labels" so output
        ' from an earlier run is discarded.
        editor.CurrMemo.RTFDataSelect("@@FIRST@@") 'starting point for labels
        editor.CurrMemo.RTFDataDelete("Merged")
        editor.CurrMemo.RTFDataAdd("Merged", "Merged")
        editor.CurrMemo.RTFDataDelete("Labels")
        editor.CurrMemo.RTFDataAdd("Labels", "Labels")
        editor.CurrMemo.LabelDef.Active = False
        _Show_First_Document()
        ' Snapshot of the current document, reloaded after the label copies are appended.
        Dim document_string = editor.CurrMemo.SaveToString(False, "")
        Dim label_creator As New form_Word_Label_Creator
        ' Cancelling the creator switches the ribbon back to document mode and runs the document
        ' handler.
        If label_creator.ShowDialog() = DialogResult.Cancel Then
            rbtn_Mailing_Merge_Document.Checked = True
            rbtn_Mailing_Merge_Labels.Checked = False
            rbtn_Mailing_Merge_Document_Click(sender, e)
            Exit Sub
        Else
            ' When the existing document is not used, the text is cleared and a template of
            ' Contact, Company and Address fields is built, one line each, as selected.
            If Not label_creator.Use_Document Then
                editor.CurrMemo.Clear(False, False)
                editor.CurrMemo.CurrAttr.Clear()
                If label_creator.Use_Contact Then
                    editor.CurrMemo.TextCursor.InputField("Contact", "Contact", False)
                    editor.CurrMemo.TextCursor.InputString(vbNewLine, 0)
                End If
                If label_creator.Use_Company Then
                    editor.CurrMemo.TextCursor.InputField("Company", "Company", False)
                    editor.CurrMemo.TextCursor.InputString(vbNewLine, 0)
                End If
                If label_creator.Use_Address Then
                    editor.CurrMemo.TextCursor.InputField("Address", "Address", False)
                    editor.CurrMemo.TextCursor.InputString(vbNewLine, 0)
                End If
            End If
        End If
        _Show_First_Document()
        ' Record navigation and merge options stay disabled while labels are shown.
        RibbonBar_Mailing_Records.Enabled = False
        chk_Mailing_Options_Records.Checked = True
        RibbonBar_Mailing_Options.Enabled = False

        editor.SpecialTextAttr(WPDynamic.SpecialTextSel.spt_merged)

        editor.CurrMemo.RTFDataDelete("Labels")
        editor.CurrMemo.RTFDataAdd("Labels", "Labels")
        ProgressBarItem1.Maximum = pipeline_All.ListViewEx1.Items.Count
        ProgressBarItem1.Value = 0
        ' Each list item's Tag is the key into Current_Pipeline.Opportunities; the loop stops at
        ' the first key with no match.
        For i = 0 To pipeline_All.ListViewEx1.Items.Count - 1
            Dim tempkey As String = CStr(pipeline_All.ListViewEx1.Items(i).Tag)
            m_Current_Opp = Current_Pipeline.Opportunities(tempkey)
            If m_Current_Opp Is Nothing Then
                Exit Sub
            End If
            editor.Memo.MergeText("") 'efficiency
            ' Appends the freshly merged content as one more label in the "Labels" block.
            editor.CurrMemo.RTFDataAppendTo("Labels", 1)
            ProgressBarItem1.Value += 1
        Next
        ' Puts the saved document back into @@FIRST@@ and then shows the label block.
        editor.CurrMemo.RTFDataSelect("@@FIRST@@")
        editor.CurrMemo.LoadFromString(document_string, False, "")
        editor.CurrMemo.RTFDataSelect("Labels")

        ' Hides the label special text and switches the editor into label layout.
        editor.CurrMemo.SpecialTextAttr(WPDynamic.SpecialTextSel.spt_labels).Hidden = True
        editor.Memo.LabelDef.Active = True
        ' Only a generated template is restyled to 9 point Arial; a user document keeps its own
        ' formatting.
        If Not label_creator.Use_Document Then
            editor.CurrMemo.TextCursor.SelectAll()
            editor.CurrMemo.CurrSelAttr.SetFontSize(9)
            editor.CurrMemo.CurrSelAttr.SetFontface("Arial")
            editor.CurrMemo.TextCursor.SelectText(0, 0)
        End If
        editor.CurrMemo.ReformatAll(True, True)
        RibbonBar_Mailing_Merge.DialogLauncherVisible = True
        RibbonTabItem_Mailing.Refresh()
        m_Current_View = "Labels"
        ' Lets the user adjust the label layout; cancelling returns to document view just as
        ' cancelling the creator does.
        Dim label_manager As New form_Word_LabelManager
        label_manager.Editor = editor
        If label_manager.ShowDialog() = DialogResult.Cancel Then
            rbtn_Mailing_Merge_Document.Checked = True
            rbtn_Mailing_Merge_Labels.Checked = False
            rbtn_Mailing_Merge_Document_Click(sender, e)
        End If
    End Sub
#End Region

#Region "Mailing Tab / Options"
#End Region

#Region "Mailing Tab / Records"
#End Region

#End Region

#Region "Form Events"
    ''' <summary>
    ''' Saves settings when the form closes.
    ''' </summary>
    Private Sub form_WordManager_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        g.Settings.SaveSettings()
    End Sub
#End Region

#Region "Ribbon Control Panel Dialog Launchers"
    ''' <summary>
    ''' The ribbon's dialog launcher, made visible by the label merge, reopens the label manager on
    ''' the same editor.
    ''' </summary>
    Private Sub RibbonBar_Mailing_Merge_LaunchDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonBar_Mailing_Merge.LaunchDialog
        Dim label_manager As New form_Word_LabelManager
        label_manager.Editor = editor
        label_manager.ShowDialog()
    End Sub

#End Region

#Region "Misc SUBS and FUNCTIONS"
    ''' <summary>
    ''' Recomputes the ribbon control's height when system colours change.
    ''' </summary>
    Private Sub form_WordManager_SystemColorsChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SystemColorsChanged
        _Set_RibbonControl_Height()
    End Sub
#End Region

#Region "Pipeline Events"

    ''' <summary>
    ''' Sets up the form for the pipeline just opened.
    ''' </summary>
    Private Sub pipeline_All_PipelineOpened(ByVal IsOnline As Boolean) Handles pipeline_All.PipelineOpened
        Pipeline_Setup(Current_Pipeline)
    End Sub
    ''' <summary>
    ''' Clears the title bar, shows a closed message and refreshes the record info shown on the
    ''' Mailing tab.
    ''' </summary>
    Private Sub pipeline_All_PipelineClosed() Handles pipeline_All.PipelineClosed
        Me.Text = "" 'Title bar.
        pipeline_All.ShowMessage("Closed...", "Sales pipeline was closed")
        _Update_Mailing_Records_Info()
    End Sub


#End Region

#Region "Ribbon Tab - Community"
    ''' <summary>
    ''' Switches to the Community tab and its browser page before loading the online guide; the
    ''' screencast button below follows the same sequence.
    ''' </summary>
    Private Sub rbtn_Help_UsersGuide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Help_UsersGuide.Click
        ribbonControl1.SelectedRibbonTabItem = RibbonTabItem_Community
        TabControl1.SelectedTab = TabItem_Browser
        Control_Browser1.URL("http://www.vendor.example/DesktopWordManager2007Help/")
    End Sub
    Private Sub rbtn_Help_Screencast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Help_Screencast.Click
        ribbonControl1.SelectedRibbonTabItem = RibbonTabItem_Community
        TabControl1.SelectedTab = TabItem_Browser
        Control_Browser1.URL("http://www.vendor.example/Learning_CRM_software.htm")
    End Sub
    Private Sub rbtn_Help_QuickStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Help_QuickStart.Click
        ' Opens the help manual at its table of contents; the index button opens it at the index
        ' with no keyword.
        g.ShowHelp(g.HelpFilePath & HelpManual, Me, HelpNavigator.TableOfContents, "")
    End Sub
    Private Sub rbtn_Help_IndexNoKeyword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Help_IndexNoKeyword.Click
        g.ShowHelp(g.HelpFilePath & HelpManual, Me, HelpNavigator.Index, "")
    End Sub
#End Region

#Region "Setup_Template_Info"

    ''' <summary>
    ''' Refreshes template details whenever the pipeline loads a template; the template argument
    ''' itself is not used.
    ''' </summary>
    Private Sub pipeline_All_TemplateLoaded(ByVal TheTemplate As cls_Template) Handles pipeline_All.TemplateLoaded
        _Setup_Template_Info()
    End Sub

#End Region

#Region "Ribbon Tab - Home - Options - DeskTopSalesManager"
    ''' <summary>
    ''' Settings are saved and the event raised before Close, so subscribers run while this form is
    ''' still open.
    ''' </summary>
    Private Sub rbtn_Home_Applications_DesktopSalesManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Home_Applications_DesktopSalesManager.Click
        _SaveSettings()
        RaiseEvent DesktopSalesManager()
        Me.Close()
    End Sub
#End Region

#Region "About Word"
    ''' <summary>
    ''' Replace is case-sensitive here and substitutes every capital "X" in the About resource with
    ''' the product version before showing it in the browser tab.
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        Dim AboutPage As String
        AboutPage = Replace(My.Resources.AboutWord, "X", Application.ProductVersion)
        Me.Control_Browser1.WebBrowser1.DocumentText = AboutPage
        Me.ribbonControl1.SelectedRibbonTabItem = Me.RibbonTabItem_Community
        Me.TabControl1.SelectedTab = Me.TabItem_Browser
    End Sub

#End Region

End Class
End Namespace
