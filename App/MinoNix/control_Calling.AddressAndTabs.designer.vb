Imports DevComponents.DotNetBar
Namespace MinoNix
Partial Class control_Calling
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TextBox_Mobile As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_HomePhone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ItemContainer7 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents Rating As DevComponents.DotNetBar.Controls.RatingStar
    Friend WithEvents sld_Progress As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents TextBox_Address2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Address_1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbo_Salutation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TextBox_Suffix As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_Middle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_PostalCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbo_Region As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbo_Country As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TextBox_City As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Control_FieldNextStep As control_Field
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents SuperTabItem_Internet As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem_Calling As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel4 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem_Journal1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel6 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItemKeywords As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel5 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItemJournal2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItemJournal As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents Control_Field_Keywords As control_Field
    Friend WithEvents SuperTabControlPanel7 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem_Links As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents rbtn_Item_Edit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer4 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents TextBox_SkypeName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Panel_TextFields As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupPanel_EmailPhones As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel_Status As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel_Contact As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel_Location As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents CircularProgress1 As DevComponents.DotNetBar.Controls.CircularProgress

End Class
End Namespace
