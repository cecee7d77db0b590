' Bulk-edits one field across the contacts selected in a contact display, which the caller must
' assign to ContactDisplay before the form loads. On load it builds one checkable button per
' contact-template field. Clicking a button loads that field's properties into the single editor
' control and sets the action button to Append for journal fields, Change for other fields, or
' hides it for blank fields. The action button passes the entered value to the display's
' selected-item setters, then resets the editor so a field must be picked again.
Imports DevComponents.DotNetBar

Namespace MinoNix
Public Class form_ChangeContacts
    Public ContactDisplay As control_Contact_Display

    Private Sub form_ChangeContacts_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' The count is taken once at load; a Nothing ContactDisplay throws here.
        Me.Text = "Edit Contact Information [" & ContactDisplay.SelectedItemKeys.Count.ToString & " selected]"

        '-----Add edit buttons
        Dim rButton As ButtonItem
        Dim rField As cls_FieldProperty
        For Each rField In g.Contact_Template.FieldProperties
            ' The button name is the field's Index as text and the caption is its label.
            rButton = New ButtonItem(rField.Index.ToString, rField.Label)

            With rButton
                .Tag = rField         'The field property is stored in the button
                .Image = My.Resources.symbol_apply_image_12
                .HoverImage = My.Resources.symbol_apply_hover_12
                .PressedImage = My.Resources.symbol_apply_pressed_12
                .HotTrackingStyle = eHotTrackingStyle.Default
                .ButtonStyle = eButtonStyle.ImageAndText
                .FixedSize = New Size(130, 23)
                .Tooltip = rField.Description
                AddHandler .Click, AddressOf _buttonClicked
            End With

            ItemPanel1.Items.Add(rButton)
        Next

        ' Starting disabled makes the action button's Enabled guard ignore clicks until a field is
        ' chosen.
        Control_Field1.Enabled = False
        Control_Field1.TypeOfField = cls_FieldProperty.TypeOfField.Text
        Control_Field1.Label = "None Selected"


    End Sub

    Private Sub _buttonClicked(sender As Object, e As EventArgs)

        '-----Mark this button as checked
        Dim rButton As ButtonItem = DirectCast(sender, ButtonItem)
        ' GetChecked returns one checked item at a time, so this loop runs until none is left, so
        ' only one field button stays checked.
        While Not IsNothing(ItemPanel1.GetChecked)
            ItemPanel1.GetChecked.Checked = False
        End While
        rButton.Checked = True

        '-----Load the representation control for this field
        Control_Field1.Properties = DirectCast(sender, ButtonItem).Tag
        Control_Field1.Enabled = True
        rbtn_ChangeOrAppend.Visible = True
        lbl_NewValue.Text = "Enter the new value for " & Control_Field1.Label & ":"

        '-----Now change the representational control depending on the field type
        Dim rType As cls_FieldProperty.TypeOfField = Control_Field1.Properties.Type
        ' Journal fields take new text as an appended entry instead of replacing the value.
        If rType = cls_FieldProperty.TypeOfField.Journal Then
            'Disable the edit buttons except for the append button
            rbtn_ChangeOrAppend.Text = "Append"
            rbtn_ChangeOrAppend.Image = My.Resources.symbol_add__24_x_24_
            Control_Field1.DisableJournalButtons()

        ElseIf rType = cls_FieldProperty.TypeOfField.Blank Then
            rbtn_ChangeOrAppend.Visible = False
        Else
            rbtn_ChangeOrAppend.Text = "Change"
            rbtn_ChangeOrAppend.Image = My.Resources.symbol_ok__24_x_24_
        End If


    End Sub

    Private Sub rbtn_ChangeOrAppend_Click(sender As Object, e As EventArgs) Handles rbtn_ChangeOrAppend.Click

        ' This stops a click, or a Clear-triggered click, before any field is selected.
        If Not Control_Field1.Enabled Then Exit Sub

        Dim rNewValue As String = Control_Field1.Text
        ' A journal field with empty or whitespace text fails this test and goes to
        ' SetSelectedFieldValue instead of being appended.
        If Control_Field1.Properties.Type = cls_FieldProperty.TypeOfField.Journal And Not String.IsNullOrWhiteSpace(rNewValue) Then
            'Add the text to the journal by appending
            ContactDisplay.SetSelected_JournalEntry(Control_Field1.Properties.Index, rNewValue)
            Alert(Me, "Appended " & ContactDisplay.SelectedItemKeys.Count.ToString & " contacts", "Added: " & rNewValue)
        Else
            ContactDisplay.SetSelectedFieldValue(Control_Field1.Properties.Index, rNewValue)
            Alert(Me, "Changed " & ContactDisplay.SelectedItemKeys.Count.ToString & " contacts", "New value: " & rNewValue)
        End If

        ' This returns the form to the same unselected state that Load sets up.
        Control_Field1.Enabled = False
        While Not IsNothing(ItemPanel1.GetChecked)
            ItemPanel1.GetChecked.Checked = False
        End While
        Control_Field1.Clear()
        Control_Field1.Properties = Nothing
        Control_Field1.Label = "None Selected"
        rbtn_ChangeOrAppend.Text = "Change"
        rbtn_ChangeOrAppend.Image = My.Resources.symbol_ok__24_x_24_
    End Sub

    Private Sub rbtn_Done_Click(sender As Object, e As EventArgs) Handles rbtn_Done.Click
        ' Edits are applied on each action click, so closing only dismisses the form.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub rbtn_Clear_Click(sender As Object, e As EventArgs) Handles rbtn_Clear.Click
        Control_Field1.Text = ""
        ' The action runs with an empty value through the same path as a typed one.
        rbtn_ChangeOrAppend.RaiseClick()
    End Sub

End Class
End Namespace
