Namespace MinoNix
Partial Class control_Contact_Display
    Inherits System.Windows.Forms.UserControl

    Public Event Items_Changed As Items_ChangedEventHandler
    Public Event OpenLink As OpenLinkEventHandler
    Public Event Task_New As Task_NewEventHandler
    Public Event Latest As LatestEventHandler
    Public Event FontSizeChanged As FontSizeChangedEventHandler

    Public WithEvents ListView_Items As DevComponents.DotNetBar.Controls.ListViewEx

    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents RibbonBarProgress As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents SliderItemFrom As DevComponents.DotNetBar.SliderItem
    Friend WithEvents SliderItemTo As DevComponents.DotNetBar.SliderItem
    Friend WithEvents rbtn_Progress_Select As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Progress_reset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cbtn_Listview_SelectAll_Clear As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar_Pipeline1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Pipeline_File1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Open1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Save1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_pipeline_Save_As As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Merge1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Pipeline_Import1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_pipeline_Export1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar_Action As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer9 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Action_Document As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Email As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_SelectByProgress As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer_progressButtons As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_SelectByRating As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Rating_Select As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_SelectAll_Select As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem4 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem5 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents rbtn_File_Wheelhouse_Save As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem6 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer6 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_File_Wheelhouse_Open As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem7 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents rbtn_Pipeline_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Rating_Select_From As DevComponents.DotNetBar.RatingItem
    Friend WithEvents Rating_Select_To As DevComponents.DotNetBar.RatingItem
    Friend WithEvents images_Columns As ImageList
    Friend WithEvents LabelItem9 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents rbtn_Pipeline_OpenShared As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar_Clipboard As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Action_Paste1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer12 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Action_Cut1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Copy1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Show_Advanced As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer11 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents txt_Field_Text As DevComponents.DotNetBar.TextBoxItem

End Class
End Namespace
