' Each instance creates its own template and opportunity, and declares an event for deal changes.
Imports DevComponents.DotNetBar
Imports MinoNix

Namespace MinoNix
Public Class control_Deal

#Region " Fields "

    Public Template As New cls_Template
    Public Event DealChanged()

#End Region

    Public Opportunity As New cls_Opportunity

End Class
End Namespace
