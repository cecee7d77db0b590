' Pairs an integer index with a text value and converts it to and from "index|value", trimming the
' value in both directions.
Namespace MinoNix
Public Class cls_TemplateInfoItem
    Public Index As Integer
    Public Value As String
    Public Const Delimiter As String = "|"
    Public Sub New()
        Me.Index = -1
        Me.Value = ""
    End Sub
    Public Sub New(TheIndex As Integer, TheValue As String)
        Me.Index = TheIndex
        Me.Value = TheValue
    End Sub
    Public Overrides Function ToString() As String
        Return Me.Index.ToString & "|" & Trim(Me.Value)
    End Function
    Public Sub FromString(ByVal DelimitedString)
        ' Only the first two pieces are read, so a value containing "|" is cut at it. Text with no
        ' "|" or a non-numeric index throws.
        Dim strs As String() = Split(DelimitedString, "|")
        Me.Index = strs(0)
        Me.Value = Trim(strs(1))
    End Sub
End Class
End Namespace
