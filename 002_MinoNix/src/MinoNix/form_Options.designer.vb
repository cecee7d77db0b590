Namespace MinoNix
Partial Class form_Options
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents rbtn_Wheelhouse_SaveConnection As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItemTemplateCampaign As DevComponents.DotNetBar.TabItem
    Friend WithEvents Panel_Template_Campaign As DevComponents.DotNetBar.PanelEx
    Friend WithEvents GroupPanel_Campaign As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel_Template As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents rbtn_Campaign_Choose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PictureBoxTemplate As System.Windows.Forms.PictureBox
    Friend WithEvents rbtn_Template_Choose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lbl_TemplateName As DevComponents.DotNetBar.LabelX
    Friend WithEvents rbtn_Campaign_Reset As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Template_Reset As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Campaign_Download As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Template_Download As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Test_Mail As DevComponents.DotNetBar.ButtonX
End Class
End Namespace
