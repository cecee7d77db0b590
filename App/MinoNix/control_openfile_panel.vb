' Builds a breadcrumb navigator over the machine's fixed drives and their folders, loading each
' level only when it is chosen. DisplayDirectory adds a root item with one child per fixed drive
' and selects it. When an item is selected later, the changing handler fills that item's children
' from the drive or folder stored in its Tag.
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports System.IO
Namespace MinoNix
Public Class control_openfile_panel

    Public Sub DisplayDirectory(ByVal Path As String)
        Dim rootItem As New CrumbBarItem()

        rootItem.Text = "My Computer"
        rootItem.Image = Me.ImageList1.Images.Item(0)
        Me.CrumbBar1.Items.Add(rootItem)

        Dim drives As DriveInfo() = DriveInfo.GetDrives()

        For Each drive As DriveInfo In drives
            If (drive.DriveType = DriveType.Fixed) Then
                Dim subItem As CrumbBarItem = New CrumbBarItem()
                subItem.Tag = drive

                ' A drive name such as "C:\" becomes "Local Disk C:".
                subItem.Text = "Local Disk " + drive.Name.Replace("\", "")
                subItem.Image = Me.ImageList1.Images.Item(1)
                rootItem.SubItems.Add(subItem)
            End If
        Next

        CrumbBar1.SelectedItem = rootItem
    End Sub

    Private Sub CrumbBar1_SelectedItemChanging(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.CrumbBarSelectionEventArgs) Handles CrumbBar1.SelectedItemChanging
        Dim newItem As CrumbBarItem = e.NewSelectedItem
        If (newItem IsNot Nothing) Then
            ' Children are listed once. An empty folder never gains children, so it is read again
            ' each time it is chosen.
            If (newItem.SubItems.Count > 0) Then
                Return
            End If

            Dim dir As DirectoryInfo = Nothing
            ' Drive items carry a DriveInfo and folder items a DirectoryInfo. Any other Tag leaves
            ' dir empty, and the item gets no children.
            If (TypeOf (newItem.Tag) Is DriveInfo) Then
                Dim drive As DriveInfo = CType(newItem.Tag, DriveInfo)
                dir = drive.RootDirectory
            ElseIf (TypeOf (newItem.Tag) Is DirectoryInfo) Then
                dir = CType(newItem.Tag, DirectoryInfo)
            End If

            If (dir Is Nothing) Then
                Return
            End If

            Dim subDirs As DirectoryInfo()
            Try
                subDirs = dir.GetDirectories()
            Catch ex As UnauthorizedAccessException
                Return
            End Try
            For Each subDir As DirectoryInfo In subDirs
                Dim subItem As New CrumbBarItem()
                subItem.Tag = subDir
                subItem.Text = subDir.Name
                subItem.Image = Me.ImageList1.Images.Item(2)
                newItem.SubItems.Add(subItem)
            Next
        End If
    End Sub
End Class
End Namespace
