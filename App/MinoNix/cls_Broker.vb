' Groups overloads that add either a Collection or a single cls_Opportunity to the leads,
' developing or completed stage; each body is empty, so every call returns with no effect.
Namespace MinoNix

Public Class cls_Broker

#Region "Opportunities"
    Public Sub Add2_Leads(ByVal TheOpportunities As Collection)
    End Sub

    Public Sub Add2_Leads(ByVal TheOpportunity As cls_Opportunity)
    End Sub

    Public Sub Add2_Developing(ByVal TheOpportunities As Collection)
    End Sub

    Public Sub Add2_Developing(ByVal TheOpportunity As cls_Opportunity)
    End Sub

    Public Sub Add2_Completed(ByVal TheOpportunities As Collection)
    End Sub

    Public Sub Add2_Completed(ByVal TheOpportunity As cls_Opportunity)
    End Sub
#End Region
End Class
End Namespace
