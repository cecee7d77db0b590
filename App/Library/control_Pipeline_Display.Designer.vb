Namespace Library
Partial Public Class control_Pipeline_Display
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents rbtn_Filter_Week_Next As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Filter_Month_Previous As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Filter_Overdue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chk_Filter_Date_Created As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Date_Modified As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Date_Closed As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents Weeks As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents Month As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents Quarter As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents Other As DevComponents.DotNetBar.GalleryGroup
    Friend WithEvents rbtn_Filter_Quarter_Previous As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Filter_Quarter_Current As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Filter_Quarter_Next As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Filter_Month_Current As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Filter_Month_Next As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chk_Filter_Status_Unknown As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Status_Engaged As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Status_Contract As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Status_Won As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Status_Lost As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk_Filter_Status_Postponed As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rbtn_Filter_Status As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Cut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Copy As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer_Action2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Action_Paste As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_ListView_Lock As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_ListView_Unlock As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents panel_Information As DevComponents.DotNetBar.ExpandablePanel
    Public WithEvents Merge_Container_Items As DevComponents.DotNetBar.RibbonBarMergeContainer
    Friend WithEvents RibbonBar_Pipeline As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Pipeline_File As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_SaveAs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_pipeline_Merge As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Export As DevComponents.DotNetBar.ButtonItem
    Public WithEvents Merge_Container_File As DevComponents.DotNetBar.RibbonBarMergeContainer
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents rbtn_Filter_Reset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Open As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem_week As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem_Month As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer6 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem_Quarter As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer7 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer_Filter_Text As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_TimePeriod As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Save As DevComponents.DotNetBar.ButtonItem
End Class
End Namespace
