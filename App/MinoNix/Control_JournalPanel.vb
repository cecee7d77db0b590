' Keeps a journal in a text box, with new stamped entries added at the top, and lets selected text
' be dragged out to other windows or text dropped in. Clicking any of the four insert buttons
' passes that button's Tag to Add_Journal_Note as the entry type. The shared journalizer builds
' the stamp from that type and the current time. Every edit refreshes the length label and is
' raised again as the panel's own TextChanged event.
Namespace MinoNix
Public Class control_JournalPanel
    Dim m_Journalizer As New cls_Journalizer
    ''' <summary>
    ''' Raised after each edit to the inner text box, with the panel itself as sender.
    ''' </summary>
    Public Event TextChanged(ByVal Sender As Object, e As System.EventArgs)
    ''' <summary>
    ''' Maps straight onto the inner text box, so reading or assigning it reads or replaces the
    ''' whole journal.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            Return Me.TextBox.Text
        End Get
        Set(ByVal value As String)
            Me.TextBox.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Only the four insert buttons are disabled; the text box itself stays editable.
    ''' </summary>
    Friend Sub DisableButtons()
        Me.rbtn_InsertCall.Enabled = False
        Me.rbtn_InsertDocument.Enabled = False
        Me.rbtn_InsertEmail.Enabled = False
        Me.rbtn_InsertNote.Enabled = False
    End Sub
    Public Sub Clear()
        Me.TextBox.Clear()
    End Sub
    ''' <summary>
    ''' Entries are prepended, so with existing text "A" and note "Called" the result is stamp, a
    ''' space, "Called", a newline, then "A". With no note, a bare stamp line is added and the caret
    ''' is placed right after the stamp for typing.
    ''' </summary>
    Public Sub Add_Journal_Note(ByVal EntryType As String, Optional ByVal NoteText As String = "")

        Dim TimeStamp As String = m_Journalizer.DateTimeStamp(EntryType, Now)
        If NoteText.Length > 0 Then
            Me.TextBox.Text = TimeStamp & " " & NoteText & vbNewLine & Me.TextBox.Text
        Else
            Me.TextBox.Text = TimeStamp & vbNewLine & Me.TextBox.Text
            Me.ActiveControl = Me.TextBox
            Me.TextBox.SelectionStart = TimeStamp.Length
            Me.TextBox.SelectionLength = 0
        End If

    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub TextBox_TextChanged(sender As Object, e As System.EventArgs) Handles TextBox.TextChanged
        ' The count includes the newline characters between entries.
        Me.LabelItem_Count.Text = "Length: " & Me.TextBox.TextLength.ToString
        RaiseEvent TextChanged(Me, e)
    End Sub

    Private Sub TextBox_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles TextBox.DragDrop
        ' Passing True also accepts data that can be converted to text.
        If Not e.Data.GetDataPresent(DataFormats.Text, True) Then
            Return
        End If
        ' Dropped text replaces any current selection, or is inserted at the caret.
        Me.TextBox.SelectedText = e.Data.GetData(DataFormats.Text)
    End Sub

    ''' <summary>
    ''' Only text gets a copy cursor; any other data shows the no-drop cursor.
    ''' </summary>
    Private Sub TextBox_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles TextBox.DragEnter
        If e.Data.GetDataPresent(DataFormats.Text) = True Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' A drag starts only while a button is held, text is selected and the pointer has left the
    ''' box's bounds, so ordinary selecting inside the box does not start one.
    ''' </summary>
    Private Sub TextBox_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox.MouseMove
        'Prevent unintended drag operations:
        'If no button was pressed, then exit:
        If e.Button = Windows.Forms.MouseButtons.None Then
            Return
        End If
        'If no text has been selected, then exit:
        If Me.TextBox.SelectionLength = 0 Then
            Return
        End If
        'If the mouse is still inside the text box, then exit:
        If (e.X >= 0 And _
            e.X < TextBox.Width And _
            e.Y >= 0 And _
            e.Y < TextBox.Height) = True Then
            Return
        End If

        Dim DataObj As New DataObject()
        If Me.TextBox.SelectionLength > 0 Then
            DataObj.SetData(DataFormats.Text, Me.TextBox.SelectedText)
        Else
            DataObj.SetData(DataFormats.Text, Me.TextBox.Text)
        End If

        'Begin the drag - drop event:
        Dim DropEffect As DragDropEffects = (DragDropEffects.Copy Or DragDropEffects.Move)
        ' DoDragDrop returns only when the drop ends, giving the effect the target chose.
        DropEffect = Me.TextBox.DoDragDrop(DataObj, DropEffect)

        ' On a move the dragged text is removed from the journal so it is not duplicated; a copy
        ' leaves the journal unchanged.
        If DropEffect = DragDropEffects.Move Then
            If Me.TextBox.SelectionLength > 0 Then
                Me.TextBox.SelectedText = ""
            Else
                Me.TextBox.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' One handler serves all four insert buttons, and each button's Tag carries its entry type.
    ''' Any exception, such as a sender that is not a ButtonItem, is caught and no entry is added.
    ''' </summary>
    Private Sub rbtn_InsertNote_Click(sender As Object, e As System.EventArgs) Handles rbtn_InsertCall.Click, rbtn_InsertDocument.Click, rbtn_InsertEmail.Click, rbtn_InsertNote.Click
        Try
            Dim rbtn As DevComponents.DotNetBar.ButtonItem = sender
            Add_Journal_Note(rbtn.Tag)
        Catch ex As Exception

        End Try

    End Sub


End Class
End Namespace
