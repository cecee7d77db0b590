Namespace MinoNix
''' <summary>
''' The options of the Word Manager's e-mail merge: the subject of the messages and the files
''' attached to each (ListView1, each item's Tag holds the file's full path). OK sends.
''' </summary>
Public Class form_Word_Email_Options
    Inherits System.Windows.Forms.Form

    Friend WithEvents Subject As New TextBox
    Friend WithEvents ListView1 As New ListView
    Friend WithEvents btn_Attach As New Button
    Friend WithEvents btn_Remove As New Button
    Friend WithEvents btn_OK As New Button
    Friend WithEvents btn_Cancel As New Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim lbl_Subject As New Label With {.Text = "Subject:", .Location = New Point(8, 11), .Size = New Size(60, 20)}
        Dim lbl_Attachments As New Label With {.Text = "Attachments:", .Location = New Point(8, 40), .Size = New Size(90, 20)}
        Subject.Location = New Point(72, 8)
        Subject.Size = New Size(330, 20)
        ListView1.Location = New Point(8, 62)
        ListView1.Size = New Size(300, 110)
        ListView1.View = View.List
        btn_Attach.Text = "Attach..."
        btn_Attach.Location = New Point(316, 62)
        btn_Attach.Size = New Size(86, 24)
        btn_Remove.Text = "Remove"
        btn_Remove.Location = New Point(316, 92)
        btn_Remove.Size = New Size(86, 24)
        btn_OK.Text = "Send"
        btn_OK.DialogResult = DialogResult.OK
        btn_OK.Location = New Point(230, 184)
        btn_OK.Size = New Size(80, 24)
        btn_Cancel.Text = "Cancel"
        btn_Cancel.DialogResult = DialogResult.Cancel
        btn_Cancel.Location = New Point(322, 184)
        btn_Cancel.Size = New Size(80, 24)
        Me.Controls.AddRange(New Control() {lbl_Subject, Subject, lbl_Attachments, ListView1, btn_Attach, btn_Remove, btn_OK, btn_Cancel})
        Me.AcceptButton = btn_OK
        Me.CancelButton = btn_Cancel
        Me.ClientSize = New Size(410, 216)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowIcon = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Send email..."
    End Sub

    Private Sub btn_Attach_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Attach.Click
        Using Dialog As New OpenFileDialog
            Dialog.Multiselect = True
            If Dialog.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            For Each FileName As String In Dialog.FileNames
                Dim Item As New ListViewItem(IO.Path.GetFileName(FileName))
                Item.Tag = FileName
                ListView1.Items.Add(Item)
            Next
        End Using
    End Sub

    Private Sub btn_Remove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Remove.Click
        For Each Item As ListViewItem In ListView1.SelectedItems
            ListView1.Items.Remove(Item)
        Next
    End Sub
End Class
End Namespace
