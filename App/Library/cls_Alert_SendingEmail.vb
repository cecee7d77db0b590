Namespace MinoNix
''' <summary>
''' Cancel only sets Cancelled and changes the text. The balloon stays up until Message reaches the
''' last item.
''' </summary>
Public Class cls_Alert_SendingEmail

    Friend Cancelled As Boolean = False

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
	
	'This sub is used to update the current progress
	'of individual messages.
    Friend Sub Message(ByVal SendTo As String, ByVal CurrentItemIndex As Integer, ByVal TotalItems As Integer)
        Dim strMessage As String
        strMessage = "To: " & SendTo & vbCrLf & CurrentItemIndex.ToString & " of " & TotalItems.ToString
        Me.panMessage.Text = strMessage

        'Hide if last email.
        If CurrentItemIndex = TotalItems Then Me.Hide()
    End Sub
	
	'Stop sending messages.
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Cancelled = True
        ' The next Message call overwrites this text.
        Me.panMessage.Text = "Cancelled"
    End Sub

End Class
End Namespace
