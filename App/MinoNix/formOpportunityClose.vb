Namespace MinoNix
''' <summary>
''' Asks for the closing date of deals that are won or lost; it offers today.
''' </summary>
Public Class formOpportunityClose

    Private Sub formOpportunityClose_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dateClosing.Value = Today
    End Sub

End Class
End Namespace
