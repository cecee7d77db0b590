Namespace MinoNix
Partial Class form_Edit
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents MultiField6 As MinoNix.multiField
    Friend WithEvents MultiField7 As MinoNix.multiField
    Friend WithEvents MultiField8 As MinoNix.multiField
    Friend WithEvents MultiField9 As MinoNix.multiField
    Friend WithEvents MultiField10 As MinoNix.multiField
    Friend WithEvents MultiField11 As MinoNix.multiField
    Friend WithEvents MultiField12 As MinoNix.multiField
    Friend WithEvents MultiField13 As MinoNix.multiField
    Friend WithEvents MultiField14 As MinoNix.multiField
    Friend WithEvents MultiField15 As MinoNix.multiField
    Friend WithEvents MultiField16 As MinoNix.multiField
    Friend WithEvents MultiField17 As MinoNix.multiField
    Friend WithEvents MultiField18 As MinoNix.multiField
    Friend WithEvents MultiField19 As MinoNix.multiField
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CheckBoxItemWatched As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rbtn_Status_Unknown As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Status_Engaged As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Status_Contract As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents rbtn_Status_Won As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Status_Lost As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Status_Postponed As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Status As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer_MenuButtons As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents Journal As MinoNix.control_JournalPanel
    Friend WithEvents Journal1 As MinoNix.control_JournalPanel
    Friend WithEvents Journal2 As MinoNix.control_JournalPanel
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ExpandablePanel2 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents ButtonItem_File As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Save As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_File_Close As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Save As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem_Due_Days As DevComponents.DotNetBar.LabelItem
    Friend WithEvents rtbn_Reset_Layout As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer_Revenue_Due As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem_ItemRevenue As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer_Other As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Link_Add As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Link_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer_LinkButtons As DevComponents.DotNetBar.ItemContainer
End Class
End Namespace
