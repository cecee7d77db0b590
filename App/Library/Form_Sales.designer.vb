Namespace MinoNix
Partial Class form_Sales
#Region " Windows Form Designer generated code "

    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents rbtn_Style_Office2007Blue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Style_Office2007Silver As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Style_Office2007Black As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents RibbonBar_Appointments_Items As DevComponents.DotNetBar.RibbonBar
#End Region
End Class
End Namespace
