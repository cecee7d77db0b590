Namespace MinoNix
Partial Class control_Contact_Display
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents rbtn_Action_Edit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents rbtn_Context_Menu As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_Edit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_SelectAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_HideSelected As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_ShowSelected As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_ShowAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CheckBoxItem1 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem2 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem3 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem4 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem5 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem6 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents CheckBoxItem7 As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents Weeks As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents Month As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents Quarter As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents Other As DevComponents.DotNetBar.GalleryGroup
    Public WithEvents panel_Information As DevComponents.DotNetBar.ExpandablePanel
    Public WithEvents Merge_Container_Items As DevComponents.DotNetBar.RibbonBarMergeContainer
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
End Class
End Namespace
