Namespace MinoNix
''' <summary>
''' The in-panel browser: web help (the user guides), the learning pages that ship with the
''' program, and any page the host opens with URL. Its buttons are merged into the host's ribbon
''' through RibbonBarMergeContainer_Buttons. Where no browser engine is installed (Mono), the
''' WebBrowser does what it can; the addresses are still kept and asked for.
''' </summary>
Public Class control_Browser

    Private m_HelpURL As String = ""
    Private m_LearningFile As String = ""
    Private m_CurrentURL As String = ""

    Public Sub New()
        InitializeComponent()
        ' Mono's engine-less (null) browser takes its engine on first use, and one still unused when another browser
        ' closes gets none, so the Refresh that Mono calls when a dialog disables the window fails: used once here.
        WebBrowser1.Stop()
    End Sub

    ''' <summary>
    ''' Sets the address of the web help; True also shows it. Reads True while that page is the one shown.
    ''' </summary>
    Public Property Help(ByVal HelpURL As String) As Boolean
        Get
            Return m_CurrentURL.Length > 0 AndAlso String.Equals(m_CurrentURL, _FullURL(HelpURL), StringComparison.OrdinalIgnoreCase)
        End Get
        Set(ByVal value As Boolean)
            m_HelpURL = HelpURL
            If value Then URL(m_HelpURL)
        End Set
    End Property

    ''' <summary>
    ''' Shows the learning pages (an htm file of the program's folder) and keeps them for the
    ''' Learning button. A file that is not there is not shown.
    ''' </summary>
    Public Sub ShowLearningResources(ByVal LearningFile As String)
        m_LearningFile = LearningFile
        If System.IO.File.Exists(LearningFile) Then URL(New Uri(System.IO.Path.GetFullPath(LearningFile)).AbsoluteUri)
    End Sub

    ''' <summary>
    ''' Opens an address in the panel; "www…" gets http:// in front.
    ''' </summary>
    Public Sub URL(ByVal Address As String)
        If String.IsNullOrWhiteSpace(Address) Then Exit Sub
        m_CurrentURL = _FullURL(Address)
        Try
            WebBrowser1.Navigate(m_CurrentURL)
        Catch ex As Exception
            ' No browser engine: the page is not shown, but the address is kept.
        End Try
    End Sub

    Private Function _FullURL(ByVal Address As String) As String
        If String.IsNullOrWhiteSpace(Address) Then Return ""
        Address = Address.Trim
        If Address.Contains("://") Then Return Address
        Return "http://" & Address
    End Function

    Private Sub rbtn_Back_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Back.Click
        Try
            WebBrowser1.GoBack()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rbtn_Forward_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Forward.Click
        Try
            WebBrowser1.GoForward()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rbtn_Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Refresh.Click
        Try
            WebBrowser1.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rbtn_Help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Help.Click
        URL(m_HelpURL)
    End Sub

    Private Sub rbtn_Learning_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Learning.Click
        ShowLearningResources(m_LearningFile)
    End Sub
End Class
End Namespace
