' Stand-in for MSDN.Html.Editor.HtmlEditorControl: an HTML document in a WebBrowser, with the four members that
' the personalisation code calls (Refresh is the control's own repaint). Where the WebBrowser has no engine (Mono) there is no document: the field
' calls then change nothing and ListTables gives an empty list.
Namespace MSDN.Html.Editor

    Public Class HtmlEditorControl
        Inherits UserControl

        Private ReadOnly m_Browser As New WebBrowser

        ''' <summary>
        ''' The CSS colour behind a span that shows a field placeholder.
        ''' </summary>
        Public Property FieldBackgroundColor() As String = "#FFFFC0"

        Public Sub New()
            m_Browser.Dock = DockStyle.Fill
            Controls.Add(m_Browser)
        End Sub

        ''' <summary>
        ''' Puts Content into every span whose id is FieldID: as HTML when IsHtml, else as plain text.
        ''' A placeholder (ShowAsField) is marked with FieldBackgroundColor; real content is not.
        ''' </summary>
        Public Sub ShowFieldContent(ByVal FieldID As String, ByVal Content As String, ByVal ShowAsField As Boolean, ByVal IsHtml As Boolean)
            Dim Document As HtmlDocument = m_Browser.Document
            If Document Is Nothing Then Exit Sub
            For Each Span As HtmlElement In Document.GetElementsByTagName("SPAN")
                If Not String.Equals(Span.Id, FieldID, StringComparison.OrdinalIgnoreCase) Then Continue For
                If IsHtml Then
                    Span.InnerHtml = Content
                Else
                    Span.InnerText = Content
                End If
                Span.Style = If(ShowAsField, "background-color: " & FieldBackgroundColor, "")
            Next
        End Sub

        ''' <summary>
        ''' The TABLE elements of the document, as HtmlElement.
        ''' </summary>
        Public Function ListTables() As ArrayList
            Dim Tables As New ArrayList
            Dim Document As HtmlDocument = m_Browser.Document
            If Document Is Nothing Then Return Tables
            For Each Table As HtmlElement In Document.GetElementsByTagName("TABLE")
                Tables.Add(Table)
            Next
            Return Tables
        End Function
    End Class
End Namespace
