Imports System.IO

Namespace MinoNix
Partial Public Class cls_Pipeline

    ''' <summary>
    ''' True for a pipeline opened as shared ("Open shared pipeline..."): several users edit the
    ''' same file, so each deal is locked while it is edited.
    ''' </summary>
    Public Is_MultiUser As Boolean = False

    ''' <summary>
    ''' A pipeline file marked read-only cannot be saved. A pipeline that is not a file yet is not
    ''' read-only.
    ''' </summary>
    Public ReadOnly Property Is_ReadOnly() As Boolean
        Get
            If Not LocationIsFile OrElse Not File.Exists(Location) Then Return False
            Return New FileInfo(Location).IsReadOnly
        End Get
    End Property

    ''' <summary>
    ''' The lock file of a deal or contact: Key.WindowName.pipelinelock beside the pipeline file,
    ''' the name that form_LockManager lists and deletes. "" when the pipeline is not a saved file.
    ''' </summary>
    Private Function _LockFileName(ByVal Key As String) As String
        If Not LocationIsFile Then Return ""
        Return Path.Combine(Path.GetDirectoryName(Path.GetFullPath(Location)), Key & "." & WindowName & ".pipelinelock")
    End Function

    ''' <summary>
    ''' Locks one deal or contact for this user. The lock file holds the user's name, so the same
    ''' user may lock again; a lock held by another user, or a pipeline that is not a saved file,
    ''' returns False with ErrorMessage.
    ''' </summary>
    Public Function Lock(ByVal Key As String) As Boolean
        myErrorMessage = ""
        Dim LockFile As String = _LockFileName(Key)
        If LockFile.Length = 0 Then
            myErrorMessage = "Only a pipeline saved to a file can be locked."
            Return False
        End If
        Dim UserName As String = g.Settings.UserInfo.Name
        Try
            If File.Exists(LockFile) Then
                Dim Owner As String = File.ReadAllText(LockFile)
                If Owner = UserName Then Return True
                myErrorMessage = "This record is locked by " & Owner & "."
                Return False
            End If
            File.WriteAllText(LockFile, UserName)
        Catch ex As Exception
            myErrorMessage = ex.Message
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Removes this user's lock of a deal or contact; another user's lock is left in place.
    ''' </summary>
    Public Sub Unlock(ByVal Key As String)
        Dim LockFile As String = _LockFileName(Key)
        Try
            If LockFile.Length > 0 AndAlso File.Exists(LockFile) AndAlso File.ReadAllText(LockFile) = g.Settings.UserInfo.Name Then File.Delete(LockFile)
        Catch ex As Exception
        End Try
    End Sub

End Class
End Namespace
