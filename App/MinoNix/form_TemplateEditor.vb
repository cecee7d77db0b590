' Lets the user edit the shared contact and deal templates held in g. On load, each template's
' field properties are listed in its own tree, sorted by index, and the template name, version,
' labels, help URL and tab names go into text boxes. Selecting a node passes its field property to
' a display control and an editor control. The editor's Changed event puts the edited property on
' the node and queues it in changedProperties. Done and Save As both call _updateCurrentTemplate,
' which writes the form values into both templates and installs them, while a separate button
' exports the contact template to CSV.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports MinoNix.common
Namespace MinoNix
Public Class form_TemplateEditor
    ''' <summary>
    ''' Field properties edited since the form opened. They wait here until _updateCurrentTemplate
    ''' copies each one into its template, keyed by index, and any non-empty list counts as a
    ''' modification on its own.
    ''' </summary>
    Private changedProperties As New List(Of cls_FieldProperty)
    ''' <summary>
    ''' One navy 9.5pt node style, registered on both trees in Load and given to every node created
    ''' there.
    ''' </summary>
    Private buttonStyle As New ElementStyle
    ''' <summary>
    ''' A 1-based VB Collection that FlattenNodes and _addChildNodes fill with nodes in depth-first
    ''' order before the tree is rebuilt.
    ''' </summary>
    Private NodeDictionary As New Collection

    ''' <summary>
    ''' Turns the tree back into a single level after a drag-drop may have nested nodes. Each top
    ''' node is followed by its descendants, so dropping C onto A in [A, B, C] gives A, C, B.
    ''' Keeping every node at top level lets the selection handlers find nodes through Nodes by
    ''' SelectedIndex.
    ''' </summary>
    Private Sub FlattenNodes(ByRef AdvTreeControl As DevComponents.AdvTree.AdvTree)

        Dim lvNode As DevComponents.AdvTree.Node
        Dim intNode As Integer
        Dim nodNode As DevComponents.AdvTree.Node

        NodeDictionary.Clear()

        For Each lvNode In AdvTreeControl.Nodes
            NodeDictionary.Add(lvNode)
            _addChildNodes(lvNode)
            lvNode.Nodes.Clear()
        Next

        ' The nodes are now detached, so the tree is cleared and refilled in collected order; the
        ' loop starts at 1 because Collection is 1-based.
        AdvTreeControl.Nodes.Clear()
        AdvTreeControl.Refresh()

        For intNode = 1 To NodeDictionary.Count
            nodNode = NodeDictionary.Item(intNode)
            AdvTreeControl.Nodes.Add(nodNode)
        Next

    End Sub

    ''' <summary>
    ''' Always takes the first child, records it, recurses into its own children before removing it
    ''' from ParentNode, and repeats until ParentNode has no children left. Grandchildren are
    ''' therefore recorded right after their parent.
    ''' </summary>
    Private Sub _addChildNodes(ByRef ParentNode As DevComponents.AdvTree.Node)

        Dim lvNode As DevComponents.AdvTree.Node

        Do While ParentNode.HasChildNodes
            lvNode = ParentNode.Nodes(0)
            NodeDictionary.Add(lvNode)
            If lvNode.HasChildNodes Then _addChildNodes(lvNode)
            ParentNode.Nodes.Remove(lvNode)
        Loop

    End Sub

    ''' <summary>
    ''' Returns True only when changes were written and Install succeeded. A blank name shows a
    ''' warning and returns False with the form still open. If nothing changed, the form closes with
    ''' Cancel and False is returned, so the callers' Exit Sub leaves it closed.
    ''' </summary>
    Private Function _updateCurrentTemplate() As Boolean

        Dim status As Boolean = False
        Dim blnHasBeenModified As Boolean

        If String.IsNullOrWhiteSpace(txt_TemplateName.Text) Then
            WarningBox1.Text = "You must enter a name for the template."
            WarningBox1.Image = My.Resources.symbol_error_24
            WarningBox1.Show()
            txt_TemplateName.Focus()
        Else

            ' Update if any of the information has been modified
            blnHasBeenModified = (Not txt_TemplateName.Text = g.Contact_Template.TemplateName)

            ' The version only counts as changed when the stored value is numeric; a stored "abc"
            ' with the control at 1 is not detected as a change by itself.
            If (IsNumeric(g.Contact_Template.TemplateVersion)) Then
                If (IntegerInput1.Value <> CInt(g.Contact_Template.TemplateVersion)) Then
                    blnHasBeenModified = True
                End If
            End If

            If txt_ContactLabel.Text <> g.Contact_Template.LabelForContacts Then blnHasBeenModified = True
            If txt_DealLabel.Text <> g.Contact_Template.LabelForDeals Then blnHasBeenModified = True
            If txt_HelpURL.Text <> g.Contact_Template.HelpURL Then blnHasBeenModified = True
            If changedProperties.Count > 0 Then blnHasBeenModified = True
            ' Contact tab names live in TemplateProperty slots 3 to 6 of the contact template and
            ' deal tab names in slots 7 to 10 of the deal template, the same slots Load reads.
            If txt_Contact_TabName_1.Text <> g.Contact_Template.TemplateProperty(3) OrElse txt_Contact_TabName_2.Text <> g.Contact_Template.TemplateProperty(4) OrElse txt_Contact_TabName_3.Text <> g.Contact_Template.TemplateProperty(5) OrElse txt_Contact_TabName_4.Text <> g.Contact_Template.TemplateProperty(6) Then blnHasBeenModified = True
            If txt_Deal_TabName_1.Text <> g.Deal_Template.TemplateProperty(7) OrElse txt_Deal_TabName_2.Text <> g.Deal_Template.TemplateProperty(8) OrElse txt_Deal_TabName_3.Text <> g.Deal_Template.TemplateProperty(9) OrElse txt_Deal_TabName_4.Text <> g.Deal_Template.TemplateProperty(10) Then blnHasBeenModified = True

            If Not blnHasBeenModified Then
                Me.DialogResult = DialogResult.Cancel
                Me.Close()
            Else

                ' Name, version, labels and help URL are written to both templates so the two stay
                ' in step, and the tab captions are refreshed to the new labels.
                g.Contact_Template.TemplateName = txt_TemplateName.Text
                g.Deal_Template.TemplateName = txt_TemplateName.Text
                g.Contact_Template.TemplateVersion = IntegerInput1.Value.ToString
                g.Deal_Template.TemplateVersion = IntegerInput1.Value.ToString
                g.Contact_Template.LabelForDeals = txt_DealLabel.Text
                g.Deal_Template.LabelForDeals = txt_DealLabel.Text
                g.Contact_Template.LabelForContacts = txt_ContactLabel.Text
                g.Deal_Template.LabelForContacts = txt_ContactLabel.Text
                g.Deal_Template.HelpURL = txt_HelpURL.Text
                g.Contact_Template.HelpURL = txt_HelpURL.Text
                SuperTabItemDeals.Text = txt_DealLabel.Text
                SuperTabItemContacts.Text = txt_ContactLabel.Text

                g.Deal_Template.TemplateProperty(7) = txt_Deal_TabName_1.Text
                g.Deal_Template.TemplateProperty(8) = txt_Deal_TabName_2.Text
                g.Deal_Template.TemplateProperty(9) = txt_Deal_TabName_3.Text
                g.Deal_Template.TemplateProperty(10) = txt_Deal_TabName_4.Text

                g.Contact_Template.TemplateProperty(3) = txt_Contact_TabName_1.Text
                g.Contact_Template.TemplateProperty(4) = txt_Contact_TabName_2.Text
                g.Contact_Template.TemplateProperty(5) = txt_Contact_TabName_3.Text
                g.Contact_Template.TemplateProperty(6) = txt_Contact_TabName_4.Text

                ' Each queued property goes to the template its IsContact flag selects and
                ' replaces any entry with the same index key. The existing key is removed first
                ' because Collection.Add raises an error on a duplicate key.
                For Each myProperty In changedProperties
                    If myProperty.IsContact Then
                        If g.Contact_Template.FieldProperties.Contains(myProperty.Index.ToString) Then g.Contact_Template.FieldProperties.Remove(myProperty.Index.ToString)
                        g.Contact_Template.FieldProperties.Add(myProperty, myProperty.Index.ToString)
                    Else
                        If g.Deal_Template.FieldProperties.Contains(myProperty.Index.ToString) Then g.Deal_Template.FieldProperties.Remove(myProperty.Index.ToString)
                        g.Deal_Template.FieldProperties.Add(myProperty, myProperty.Index.ToString)
                    End If
                Next

                ' Update the current template
                If Not g.Contact_Template.Install(g.Deal_Template) Then
                    ' On failure the status stays False and the form stays open, but both template
                    ' objects already hold the new values.
                    WarningBox1.Text = "System error - Unable to update this template."
                    WarningBox1.Image = My.Resources.symbol_error_24
                    WarningBox1.Show()
                Else
                    status = True
                End If
            End If
        End If

        Return status

    End Function

    Private Sub form_TemplateEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim myContactField As cls_FieldProperty
        Dim myDealField As cls_FieldProperty
        Dim sortedList As SortedList
        Dim lvEntry As System.Collections.DictionaryEntry
        Dim lvNode As Node

        WarningBox1.Hide()

        buttonStyle.TextColor = Color.Navy
        buttonStyle.Font = New Font(AdvTreeContacts.Font.FontFamily, 9.5F)
        buttonStyle.Name = "groupstyle"
        ' The same style object is added to both trees so nodes in either tree can use it.
        AdvTreeContacts.Styles.Add(buttonStyle)
        AdvTreeDeals.Styles.Add(buttonStyle)

        AdvTreeContacts.Nodes.Clear()
        ' The keys are the index padded to three digits so that string order matches numeric
        ' order, e.g. 7 becomes "007" and sorts before "120". Two properties with the same index
        ' would make Add raise an error.
        sortedList = New SortedList
        For Each myProperty As cls_FieldProperty In g.Contact_Template.FieldProperties
            sortedList.Add(myProperty.Index.ToString("D3"), myProperty)
        Next

        For Each lvEntry In sortedList
            myContactField = lvEntry.Value
            lvNode = New Node(myContactField.Index.ToString("D3") & " - " & myContactField.Label, buttonStyle)
            lvNode.Tag = myContactField
            ' Indexes below 200 get the limited-edit icon and all others get the full edit icon.
            If myContactField.Index < 200 Then
                lvNode.Image = My.Resources.edit_limited_24
            Else
                lvNode.Image = My.Resources.edit_24
            End If
            AdvTreeContacts.Nodes.Add(lvNode)
        Next

        AdvTreeDeals.Nodes.Clear()
        sortedList = New SortedList

        For Each myProperty As cls_FieldProperty In g.Deal_Template.FieldProperties
            sortedList.Add(myProperty.Index.ToString("D3"), myProperty)
        Next

        For Each lvEntry In sortedList
            myDealField = lvEntry.Value
            lvNode = New Node(myDealField.Index.ToString("D3") & " - " & myDealField.Label, buttonStyle)
            lvNode.Tag = myDealField
            If myDealField.Index < 200 Then
                lvNode.Image = My.Resources.edit_limited_24
            Else
                lvNode.Image = My.Resources.edit_24
            End If
            AdvTreeDeals.Nodes.Add(lvNode)

        Next

        ' VERSION IN SYSTEM
        txt_TemplateName.Text = g.Contact_Template.TemplateName


        ' The version defaults to 1 when the stored value is not numeric.
        IntegerInput1.Value = 1
        If IsNumeric(g.Contact_Template.TemplateVersion) Then
            IntegerInput1.Value = CInt(g.Contact_Template.TemplateVersion)
        End If
        ' Labels and the help URL are read only from the contact template; _updateCurrentTemplate
        ' writes them to both templates.
        txt_DealLabel.Text = g.Contact_Template.LabelForDeals
        txt_ContactLabel.Text = g.Contact_Template.LabelForContacts


        SuperTabItemDeals.Text = g.Contact_Template.LabelForDeals
        SuperTabItemContacts.Text = g.Contact_Template.LabelForContacts

        txt_HelpURL.Text = g.Contact_Template.HelpURL()

        ' Tab names
        txt_Deal_TabName_1.Text = g.Deal_Template.TemplateProperty(7)
        txt_Deal_TabName_2.Text = g.Deal_Template.TemplateProperty(8)
        txt_Deal_TabName_3.Text = g.Deal_Template.TemplateProperty(9)
        txt_Deal_TabName_4.Text = g.Deal_Template.TemplateProperty(10)

        txt_Contact_TabName_1.Text = g.Contact_Template.TemplateProperty(3)
        txt_Contact_TabName_2.Text = g.Contact_Template.TemplateProperty(4)
        txt_Contact_TabName_3.Text = g.Contact_Template.TemplateProperty(5)
        txt_Contact_TabName_4.Text = g.Contact_Template.TemplateProperty(6)

    End Sub

    ''' <summary>
    ''' Flattening after each drop keeps the list one level deep.
    ''' </summary>
    Private Sub AdvTreeContacts_AfterNodeDrop(sender As Object, e As TreeDragDropEventArgs) Handles AdvTreeContacts.AfterNodeDrop

        FlattenNodes(AdvTreeContacts)

    End Sub

    ''' <summary>
    ''' SelectedIndex is negative when nothing is selected. Otherwise the node's tagged property is
    ''' shown in the display control and loaded into the editor.
    ''' </summary>
    Private Sub AdvTreeContacts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AdvTreeContacts.SelectedIndexChanged
        If AdvTreeContacts.SelectedIndex >= 0 Then
            Control_FieldContacts.Properties = DirectCast(AdvTreeContacts.Nodes.Item(AdvTreeContacts.SelectedIndex).Tag, cls_FieldProperty)
            Control_FieldEditorContacts.FieldProperty = DirectCast(AdvTreeContacts.Nodes.Item(AdvTreeContacts.SelectedIndex).Tag, cls_FieldProperty)
        End If
    End Sub

    ''' <summary>
    ''' The node's previous property object is taken off the pending list so only the latest edit of
    ''' that node is queued, then the node gets the new text and tag. The count is then shown in the
    ''' alert and the window title.
    ''' </summary>
    Private Sub Control_FieldEditorContacts_Changed(NewFieldProperty As cls_FieldProperty) Handles Control_FieldEditorContacts.Changed

        Control_FieldContacts.Properties = NewFieldProperty
        If AdvTreeContacts.SelectedIndex >= 0 Then
            If changedProperties.Contains(DirectCast(AdvTreeContacts.Nodes(AdvTreeContacts.SelectedIndex).Tag, cls_FieldProperty)) Then changedProperties.Remove(DirectCast(AdvTreeContacts.Nodes(AdvTreeContacts.SelectedIndex).Tag, cls_FieldProperty))
            AdvTreeContacts.Nodes(AdvTreeContacts.SelectedIndex).Text = NewFieldProperty.Index.ToString("D3") & " - " & NewFieldProperty.Label()
            AdvTreeContacts.Nodes(AdvTreeContacts.SelectedIndex).Tag = NewFieldProperty
        End If
        changedProperties.Add(NewFieldProperty)

        Control_FieldEditorDeals.Alert("Pending changes: " & changedProperties.Count.ToString, My.Resources.symbol_ok__24_x_24_)
        Me.Text = "Template Editor [Pending changes: " & changedProperties.Count.ToString & "]"

    End Sub

    Private Sub AdvTreeDeals_AfterNodeDrop(sender As Object, e As TreeDragDropEventArgs) Handles AdvTreeDeals.AfterNodeDrop

        FlattenNodes(AdvTreeDeals)

    End Sub

    Private Sub AdvTreeDeals_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AdvTreeDeals.SelectedIndexChanged
        If AdvTreeDeals.SelectedIndex >= 0 Then
            Control_FieldDeals.Properties = DirectCast(AdvTreeDeals.Nodes.Item(AdvTreeDeals.SelectedIndex).Tag, cls_FieldProperty)
            Control_FieldEditorDeals.FieldProperty = DirectCast(AdvTreeDeals.Nodes.Item(AdvTreeDeals.SelectedIndex).Tag, cls_FieldProperty)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the contacts handler, except that queuing and the pending-count display happen
    ''' only when a node is selected.
    ''' </summary>
    Private Sub Control_FieldEditorDeals_Changed(NewFieldProperty As cls_FieldProperty) Handles Control_FieldEditorDeals.Changed
        Control_FieldDeals.Properties = NewFieldProperty
        If AdvTreeDeals.SelectedIndex >= 0 Then
            If changedProperties.Contains(DirectCast(AdvTreeDeals.Nodes(AdvTreeDeals.SelectedIndex).Tag, cls_FieldProperty)) Then changedProperties.Remove(DirectCast(AdvTreeDeals.Nodes(AdvTreeDeals.SelectedIndex).Tag, cls_FieldProperty))
            AdvTreeDeals.Nodes(AdvTreeDeals.SelectedIndex).Text = NewFieldProperty.Index.ToString("D3") & " - " & NewFieldProperty.Label()
            AdvTreeDeals.Nodes(AdvTreeDeals.SelectedIndex).Tag = NewFieldProperty
            changedProperties.Add(NewFieldProperty)

            Control_FieldEditorDeals.Alert("Pending changes: " & changedProperties.Count.ToString, My.Resources.symbol_ok__24_x_24_)
            Me.Text = "Template Editor [Pending changes: " & changedProperties.Count.ToString & "]"

        End If
    End Sub

    ''' <summary>
    ''' After a successful update, Done closes with Cancel and Save As closes with OK, so the opener
    ''' can tell the two apart by DialogResult.
    ''' </summary>
    Private Sub rbtn_TemplateDone_Click(sender As Object, e As EventArgs) Handles rbtn_TemplateDone.Click
        ' Update the system's template if necessary
        If Not _updateCurrentTemplate() Then Exit Sub

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub rbtn_SaveAs_Click(sender As Object, e As EventArgs) Handles rbtn_SaveAs.Click
        ' Update the system's template if necessary
        If Not _updateCurrentTemplate() Then Exit Sub

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Exports only the contact template to the chosen file and reports the result with an alert on
    ''' success or a toast on failure.
    ''' </summary>
    Private Sub ButtonItemToCSVFile_Click(sender As Object, e As EventArgs) Handles ButtonItemToCSVFile.Click

        Dim sfdSaveTemplate As New SaveFileDialog

        With sfdSaveTemplate
            .Title = "Save as a CSV File"
            .Filter = "Comma Separated Value (CSV)|*.csv"
            .AddExtension = True
            .DefaultExt = ".csv"
            .SupportMultiDottedExtensions = True
        End With

        If sfdSaveTemplate.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If g.Contact_Template.ExportToCSVFile(sfdSaveTemplate.FileName) Then
                common.Alert(Me, "Template Exported", g.Contact_Template.TemplateName & " has been exported to " & sfdSaveTemplate.FileName)
            Else
                DevComponents.DotNetBar.ToastNotification.Show(Me, "Unable to save " & g.Contact_Template.TemplateName & " to " & sfdSaveTemplate.FileName)
            End If
        End If

    End Sub
End Class
End Namespace
