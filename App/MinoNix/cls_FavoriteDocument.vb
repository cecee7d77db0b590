' Describes a saved favourite document by a display name and a path relative to the user's local
' application data folder, and builds a toolbar button for it whose Tag carries that relative
' path.
Namespace MinoNix
Public Class cls_FavoriteDocument
    Private m_Name As String
    Public Property Name
        Get
            Return m_Name
        End Get
        Set(value)
            m_Name = value
        End Set
    End Property

    Public Function ButtonItem() As DevComponents.DotNetBar.ButtonItem
        Dim Result As New DevComponents.DotNetBar.ButtonItem
        Result.Tag = FilePathInAppData
        ' The button name is random rather than derived from the document.
        Result.Name = Rnd.ToString
        Result.Text = Name
        Return Result
    End Function
    Public ReadOnly Property Exists As Boolean
        Get
            Exists = System.IO.File.Exists(FullPath)
        End Get
    End Property

    Public Sub [Delete]()
        Try
            System.IO.File.Delete(FullPath)
        Catch ex As Exception
            ' The error is rethrown as a plain Exception carrying only the message, so callers see
            ' neither the original type nor its stack.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Private m_FilenameInAppData As String
    Public Property FilePathInAppData As String
        Get
            Return m_FilenameInAppData
        End Get
        Set(value As String)
            m_FilenameInAppData = value
        End Set
    End Property

    Public ReadOnly Property FullPath As String
        Get
            Dim FirstCharacter As String = Left(m_FilenameInAppData, 1)
            ' A separator is added only when the stored path lacks a leading one, so "docs\a.htm"
            ' and "\docs\a.htm" both become the data folder followed by \docs\a.htm.
            If FirstCharacter = "\" Or FirstCharacter = "/" Then
                Return Application.LocalUserAppDataPath & FilePathInAppData
            Else
                Return Application.LocalUserAppDataPath & "\" & FilePathInAppData
            End If
        End Get
    End Property

    ''' <summary>
    ''' This property reads and writes m_Name, the same value as Name.
    ''' </summary>
    Public Property ToString As String
        Get
            Return m_Name
        End Get
        Set(value As String)
            m_Name = value
        End Set
    End Property

    Public Sub New()

    End Sub
End Class
End Namespace
