Namespace Library
Partial Class control_Contact_Display
    Inherits System.Windows.Forms.UserControl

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
    Friend WithEvents rbtn_Action_Cut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Copy As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer_Action2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Action_Paste As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents panel_Information As DevComponents.DotNetBar.ExpandablePanel
    Public WithEvents Merge_Container_Items As DevComponents.DotNetBar.RibbonBarMergeContainer
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip

End Class
End Namespace
