Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Namespace MinoNix
Partial Class control_Calling
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txt_URL As TextBoxX
    Friend WithEvents rbtn_Browser_Cancel As ButtonX
    Friend WithEvents rbtn_Browser_Next As ButtonX
    Friend WithEvents rbtn_Browser_Back As ButtonX
    Friend WithEvents sldr_BrowserZoom As Slider
    Friend WithEvents RibbonBarBrowser As RibbonBar
    Friend WithEvents rbtn_browser_googlesearch As ButtonItem
    Friend WithEvents ItemContainer5 As ItemContainer
    Friend WithEvents rbtn_browser_linkedin2 As ButtonItem
    Friend WithEvents Panel_KeywordActions As PanelEx
    Friend WithEvents txt_KeyWordsAddNew As TextBoxX
    Friend WithEvents chkKeywordsAll As CheckBoxX
    Friend WithEvents AnalogClockControl1 As AnalogClockControl
    Friend WithEvents ExpandablePanelTimer As ExpandablePanel
    Friend WithEvents rbtn_Time_Reset As ButtonX
    Friend WithEvents lbl_CallDuration As LabelX
    Friend WithEvents rbtn_Time_Stop As ButtonX
    Friend WithEvents rbtn_Time_Document As ButtonX
    Friend WithEvents rbtn_Time_Start As ButtonX
    Friend WithEvents lbl_CallStartTime As LabelX
    Friend WithEvents RibbonBarSave As RibbonBar
    Friend WithEvents rbtn_Item_Save As ButtonItem
    Friend WithEvents rbtn_SkypeCall As ButtonItem
    Friend WithEvents ItemContainer1 As ItemContainer
    Friend WithEvents rbtn_SkypeCallBusiness As ButtonItem
    Friend WithEvents rbtn_SkypeCallMobile As ButtonItem
    Friend WithEvents rbtn_SkypeCallHome As ButtonItem
    Friend WithEvents rbtn_SkypeCall2Skype As ButtonItem
    Friend WithEvents ExpandablePanelCallTimeResults As ExpandablePanel
    Friend WithEvents ItemPanelResults As ItemPanel
    Friend WithEvents rbtn_browser_add_link As ButtonItem
    Friend WithEvents ItemContainer6 As ItemContainer
    Friend WithEvents rbtn_Browser_Home As ButtonItem
    Friend WithEvents TextBox_DropEmail As Controls.TextBoxDropDown
    Friend WithEvents rbtn_Time_Start_Ribbon As ButtonItem
    Friend WithEvents ItemContainer8 As ItemContainer
    Friend WithEvents SuperTabControlPanel8 As SuperTabControlPanel
    Friend WithEvents SuperTabItemEmailCache As SuperTabItem
    Friend WithEvents Control_JournalTwo As control_JournalPanel
    Friend WithEvents Control_JournalOne As control_JournalPanel
    Friend WithEvents Control_JournalZero As control_JournalPanel
    Friend WithEvents Control_FieldKeywords As control_Field
    Public WithEvents Control_Links_Display2 As control_Links_Display
    Friend WithEvents Control_Script_Panel6 As control_Script_Panel
    Friend WithEvents Control_Script_Panel5 As control_Script_Panel
    Friend WithEvents Control_Script_Panel4 As control_Script_Panel
End Class
End Namespace
