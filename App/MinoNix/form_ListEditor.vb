Namespace MinoNix
''' <summary>
''' Pick-list editor: the choices of a list field, one per line. The field keeps them as one
''' string joined by "^" (as cls_Shared.Delimiter); empty lines are dropped.
''' </summary>
Public Class form_ListEditor

    Public Property DelimitedList As String
        Get
            Return String.Join("^", _Choices())
        End Get
        Set(ByVal value As String)
            If value Is Nothing OrElse value.Length = 0 Then
                txt_List.Text = ""
            Else
                txt_List.Text = String.Join(vbCrLf, Split(value, "^"))
            End If
        End Set
    End Property

    Public Property Items As Collection
        Get
            Dim c As New Collection
            For Each s As String In _Choices()
                c.Add(s)
            Next
            Return c
        End Get
        Set(ByVal value As Collection)
            Dim l As New List(Of String)
            If value IsNot Nothing Then
                For Each o As Object In value
                    l.Add(CStr(o))
                Next
            End If
            txt_List.Text = String.Join(vbCrLf, l)
        End Set
    End Property

    Private Function _Choices() As List(Of String)
        Dim l As New List(Of String)
        For Each s As String In txt_List.Lines
            If s.Trim.Length > 0 Then l.Add(s.Trim)
        Next
        Return l
    End Function

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace
