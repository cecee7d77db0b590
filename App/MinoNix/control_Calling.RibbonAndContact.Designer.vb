Namespace MinoNix
Partial Class control_Calling
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents PanelEx_Background As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents LabelItem_Call As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Call_Timer As System.Windows.Forms.Timer
    Friend WithEvents OperatorIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OperatorNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ResultsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RatingDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartAfterDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskStartedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskEndedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TaskCompletedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MessageIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MessageNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CommentsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TasksBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Dataset_Campaign As MinoNix.dataset_Campaign
    Friend WithEvents chk_Completed As DevComponents.DotNetBar.CheckBoxItem
    Public WithEvents RibbonBarMergeContainer1 As DevComponents.DotNetBar.RibbonBarMergeContainer
    Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar2 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem_DialNameLast As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem_DialNameFirst As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ControlContainerItem3 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents RibbonBar_Action As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents rbtn_Deals_Appointment_Item_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Deals_Task_New As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Email As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_Action_Document As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents rbtn_Save_ItemDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents WebBrowser_Search As System.Windows.Forms.WebBrowser
    Friend WithEvents TextBox_Phone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Role_Title As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Company As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Last As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_First As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelItem_DialByName As DevComponents.DotNetBar.LabelItem
    Friend WithEvents PanelEx_Results As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TabItem_Spoke_Company As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem_Spoke_Person As DevComponents.DotNetBar.TabItem
    Friend WithEvents rbtn_New_Item As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents rbtn_New_Clone As DevComponents.DotNetBar.ButtonItem
End Class
End Namespace
