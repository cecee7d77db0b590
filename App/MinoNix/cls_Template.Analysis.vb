Namespace MinoNix
''' <summary>
''' The judgement analysis of clsJudgementPopUp (joined from the older generation's template): the
''' weight of each of the 16 analysis items and their weighted score.
''' </summary>
Partial Public Class cls_Template

    ''' <summary>
    ''' The default weights: items 0-4 rate the deal, 5-8 the solution, 9-14 the sale.
    ''' </summary>
    Public AnalysisWeight() As Double = {0.2, 0.2, 0.3, 0.2, 0.2, 0.4, 0.4, 0.25, 0.4, 0.3, 0.3, 0.3, 0.3, 0.4, 0.4, 0}

    ''' <summary>
    ''' Weighted score on a 0 to 100 scale, over items thestartIndex to theEndIndex inclusive. Each
    ''' item is expected on a 0 to 100 scale. Example: items 50 and 100 with weights 0.2 and 0.2 give
    ''' (10 + 20) / (20 + 20) * 100 = 75.
    ''' </summary>
    Public Function AnalysisValue(ByVal theAnalysisItemArray As Array, ByVal thestartIndex As Integer, ByVal theEndIndex As Integer) As Double

        Dim i As Integer
        Dim theSumOfValues As Double = 0
        Dim theSumOfWeights As Double = 0

        For i = thestartIndex To theEndIndex
            theSumOfValues = theSumOfValues + (theAnalysisItemArray(i) * AnalysisWeight(i))
            theSumOfWeights = theSumOfWeights + (100 * AnalysisWeight(i))
        Next

        ' If the range is empty or all its weights are zero, this is 0 / 0 in Double and yields NaN,
        ' not an exception.
        AnalysisValue = (theSumOfValues / theSumOfWeights) * 100

    End Function

End Class
End Namespace
