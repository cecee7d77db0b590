' Lists the lock files kept beside the current pipeline file and lets the user delete the checked
' ones. Display_Items rebuilds the list on load and after each unlock. It groups each lock under
' the contact or deal whose key begins its file name, or under a third group when no record
' matches. Each item keeps the lock's full path in Tag, and read-only locks are marked with image
' 0 so that unlocking skips them.
Namespace MinoNix
Public Class form_LockManager

    Sub Display_Items()
        Dim item As IO.FileInfo
        ListViewEx1.Items.Clear()
        If InStr(Current_Pipeline.Location, ".pipeline") > 0 Then
            ' The dummy key only makes the name complete, so that its directory part gives the
            ' pipeline's folder.
            Dim dir = New IO.DirectoryInfo(IO.Path.GetDirectoryName(_LockFileName("dummy")))
            Dim fInfo() As IO.FileInfo = dir.GetFiles("*.pipelinelock")
            ListViewEx1.Groups(0).Header = Current_Pipeline.WindowName & " Contacts"
            ListViewEx1.Groups(1).Header = Current_Pipeline.WindowName & " Deals"

            For Each item In fInfo
                ' A lock file that fails to resolve or add is skipped without notice.
                Try
                    Dim i As New ListViewItem
                    ' For "K1.Sales.pipelinelock" the parts are K1, Sales and pipelinelock, and
                    ' keyParts(0) is the record key.
                    Dim keyParts() As String = Split(item.Name, ".")

                    If Current_Pipeline.ContainsContact(keyParts(0)) Then
                        Dim c As cls_Contact = Current_Pipeline.ContactFind(keyParts(0))
                        i.Text = c.Name_Sortable
                        i.SubItems.Add("Contact")
                        i.SubItems.Add(item.CreationTime.ToString)
                        ListViewEx1.Groups(0).Items.Add(i)
                    ElseIf Current_Pipeline.Opportunities.ContainsKey(keyParts(0)) Then
                        Dim d As cls_Opportunity = CType(Current_Pipeline.Opportunities(keyParts(0)), cls_Opportunity)
                        i.Text = d.Name
                        i.SubItems.Add("Deal")
                        i.SubItems.Add(item.CreationTime.ToString)
                        ListViewEx1.Groups(1).Items.Add(i)
                    Else
                        ' With no matching record, the second name part is shown instead of a
                        ' name.
                        i.Text = keyParts(1)
                        i.SubItems.Add("Unknown")
                        i.SubItems.Add(item.CreationTime.ToString)
                        ListViewEx1.Groups(2).Items.Add(i)
                    End If
                    i.Tag = item.FullName
                    ' ImageIndex 0 is the read-only marker that rbtn_UnlockSelected_Click checks.
                    If item.IsReadOnly Then
                        i.Text &= " [Read-only]"
                        i.ImageIndex = 0
                    End If
                    i.Tag = item.FullName
                    ' A group only shows an item that is also in the list's own Items.
                    ListViewEx1.Items.Add(i)
                Catch ex As Exception
                End Try
            Next
        End If
    End Sub

    Private Function _LockFileName(ByVal Key As String) As String
        ' Returns an empty name when no ".pipeline" file is open.
        If Current_Pipeline.Location.Length = 0 Or InStr(Current_Pipeline.Location, ".pipeline") = 0 Then
            Return ""
        End If

        Dim c_PipelineFolder As String = ""
        Try
            c_PipelineFolder = IO.Path.GetDirectoryName(Current_Pipeline.Location)
        Catch ex As Exception
            Return ""
        End Try

        ' Names follow Key.WindowName.pipelinelock, the same pattern Display_Items splits apart.
        Return IO.Path.Combine(c_PipelineFolder, Key & "." & Current_Pipeline.WindowName & ".pipelinelock")

    End Function

    Private Sub form_LockManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Display_Items()
    End Sub

    Private Sub rbtn_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_SelectAll.Click
        For Each i As ListViewItem In ListViewEx1.Items
            i.Checked = True
        Next
    End Sub

    Private Sub rbtn_UnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_UnselectAll.Click
        For Each i As ListViewItem In ListViewEx1.Items
            i.Checked = False
        Next
    End Sub

    Private Sub rbtn_UnlockSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_UnlockSelected.Click
        Dim cnt As Integer = 0
        For Each i As ListViewItem In ListViewEx1.Items
            ' Read-only locks are left in place even when checked.
            If i.Checked AndAlso i.ImageIndex <> 0 Then
                Try
                    ' Only deletions that complete add to the count; failures are swallowed.
                    If IO.File.Exists(CStr(i.Tag)) Then
                        IO.File.Delete(CStr(i.Tag))
                        cnt += 1
                    End If
                Catch ex As Exception
                End Try
            End If
        Next

        ' The list is rebuilt so that deleted locks disappear from it.
        Display_Items()

        If cnt > 0 Then
            DevComponents.DotNetBar.MessageBoxEx.Show("Unlocked: " & cnt.ToString, "Unlock...", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If

    End Sub
End Class
End Namespace
