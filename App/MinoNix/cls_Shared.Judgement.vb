Namespace MinoNix
Partial Public Class cls_Shared

    ''' <summary>
    ''' The words for a judgement score of 0 to 100 (joined from the older generation), in the bands of
    ''' Judgement_Values: Worst Possible (0-10) up to Best Possible (91-100). Other scores give "".
    ''' </summary>
    Public Function JudgementDescription(ByVal theJudgementValue As Integer) As String
        Dim theresult As String = ""
        Select Case theJudgementValue
            Case 0 To 10
                theresult = "Worst Possible"
            Case 11 To 25
                theresult = "Very Negative"
            Case 26 To 40
                theresult = "Negative"
            Case 41 To 60
                theresult = "Neutral"
            Case 61 To 75
                theresult = "Positive"
            Case 76 To 90
                theresult = "Very Positive"
            Case 91 To 100
                theresult = "Best Possible"
        End Select
        Return theresult
    End Function

End Class
End Namespace
