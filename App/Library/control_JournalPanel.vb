Imports DevComponents.DotNetBar
Imports common

Namespace Library
Public Class control_JournalPanel

    Private m_Journalizer As New clsJournalizer

    Public Overrides Property Text() As String
        Get
            Return TextBox.Text
        End Get
        Set(ByVal Value As String)
            TextBox.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Notes are put above the existing text, so the newest comes first.
    ''' </summary>
    Public Sub Add_Journal_Note(Optional ByVal NoteText As String = "")
        Dim DateTime As String

        DateTime = m_Journalizer.DateTimeStamp(g.Settings.Journal_DateTimeStampName, g.Settings.Journal_DateStampFormat, g.Settings.Journal_TimeStampFormat, Now())
        
        If (NoteText.Length > 0) Then
            TextBox.Text = DateTime + " " + NoteText + ControlChars.NewLine + TextBox.Text
        Else
            TextBox.Text = DateTime & ControlChars.NewLine & TextBox.Text
            ' The box is focused before the caret is set so the caret shows where typing resumes.
            Me.ActiveControl = TextBox
            TextBox.SelectionStart = DateTime.Length
            TextBox.SelectionLength = 0
        End If

    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox.TextChanged
        ' The count includes line breaks: each NewLine adds two characters.
        LabelItem_Count.Text = TextBox.TextLength.ToString & " characters"
    End Sub

    Private Sub TextBox_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox.DragDrop
        If Not e.Data.GetDataPresent(DataFormats.Text, True) Then Exit Sub

        ' Insert the dragged text at the current 
        ' cursor position.
        TextBox.SelectedText = e.Data.GetData(DataFormats.Text)
    End Sub

    Private Sub TextBox_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox.DragEnter
        ' Only Copy is offered to incoming drags.
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' A drag only starts once a button is held, text is selected and the pointer has left the box,
    ''' so selecting text with the mouse inside it never starts one.
    ''' </summary>
    Private Sub TextBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox.MouseMove
        Dim dobj As DataObject
        Dim res As DragDropEffects

        If e.Button = Windows.Forms.MouseButtons.None Then Exit Sub

        ' If no text is selected, exit the event procedure.
        If TextBox.SelectionLength = 0 Then Exit Sub

        ' If the mouse is still within the control, 
        ' no need to start a drag.
        If e.X >= 0 And e.X < TextBox.Width And _
           e.Y >= 0 And e.Y < TextBox.Height Then
            Exit Sub
        End If

        ' Create a DataObject holding the selected text.
        dobj = New DataObject()
        ' Add a string in the default text format.
        If TextBox.SelectionLength > 0 Then
            dobj.SetData(DataFormats.Text, TextBox.SelectedText)
        Else
            dobj.SetData(DataFormats.Text, TextBox.Text)
        End If

        ' Start the drag operation with both Copy and 
        ' Move allowed.
        res = TextBox.DoDragDrop(dobj, _
            (DragDropEffects.Copy Or DragDropEffects.Move))

        ' If this was a move, delete the selected text.
        If res = DragDropEffects.Move Then
            If TextBox.SelectionLength > 0 Then
                TextBox.SelectedText = ""
            Else
                TextBox.Text = ""
            End If
        End If
    End Sub

    Private Sub rbtn_InsertNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_InsertNote.Click
        Add_Journal_Note()
    End Sub
End Class
End Namespace
