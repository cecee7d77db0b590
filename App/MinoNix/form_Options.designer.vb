Namespace MinoNix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_Options
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents rbtn_Continue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents panel_Settings As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents panSMTP As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents rbtn_Set_Defaults As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Set_Google As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents rbtn_Wheelhouse_Create As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Wheelhouse_Delete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rbtn_Wheelhouse_Ping As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip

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
