''' <summary>
''' Dialog that lets the caller pick a template or campaign through the hosted cloud manager control
''' and then read back its name and version. Select asks the control to open the chosen definition,
''' and either loaded event closes the dialog with OK.
''' </summary>
Public Class form_DefinitionSelector
    Public Definition_Name As String = ""
    Public Definition_Version As String = ""
    Public Sub Style(ByVal ShowTemplates As Boolean, ByVal ShowCampaigns As Boolean, ByVal Title As String)
        Me.Text = Title
        Control_DefinitionCloudManager1.Style(ShowTemplates, ShowCampaigns)
    End Sub

    Private Sub rbtn_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Select.Click
        ' The name and version are copied only after OpenDefinition runs.
        Control_DefinitionCloudManager1.OpenDefinition()
        Definition_Name = Control_DefinitionCloudManager1.Definition_Name
        Definition_Version = Control_DefinitionCloudManager1.Definition_Version
    End Sub

    ''' <summary>
    ''' Despite its name, this handler also serves CampaignLoaded.
    ''' </summary>
    Private Sub Control_DefinitionCloudManager1_TemplateLoaded() Handles Control_DefinitionCloudManager1.CampaignLoaded, Control_DefinitionCloudManager1.TemplateLoaded
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub rbtn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
