' Declares a campaign controller contract: commands to create, open, save, save as, delete, close
' and display cls_Campaign objects, plus events for loads, closes, changes and new campaigns.
' Closing and deleting work by the campaign's ID string.
Imports Library.cls_Campaign
Namespace MinoNix
    Public Interface interface_Campaign
        Event Loaded(ByVal TheCampaign As cls_Campaign)
        Event Closed(ByVal TheCampaignID As String)
        Event Changed(ByVal TheCampaign As cls_Campaign)
        Event NewCampaign(ByVal TheCampaign As cls_Campaign)

        Sub CampaignNew()
        Sub Open()
        Sub Save(ByVal TheCampaign As cls_Campaign)
        Sub SaveAs(ByVal TheCampaign As cls_Campaign, Optional ByVal PathName As String = "")
        Sub Delete(ByVal TheCampaignID As String)
        Sub Close(ByVal TheCampaignID As String)
        Sub Display(ByVal TheCampaign As cls_Campaign)
        Sub Display_Clear()

    End Interface
End Namespace
