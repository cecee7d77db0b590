Namespace MinoNix
''' <summary>
''' A call with the current campaign: the calling screen in a dialog. The administrator opens it
''' to preview a campaign, so it shows a made-up contact (cls_Random_Data) with the campaign's
''' scripts and call results.
''' </summary>
Public Class form_Call
    Private Sub form_Call_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Control_Calling1.Display_Item(New cls_Random_Data().RandomContact)
    End Sub
End Class
End Namespace
