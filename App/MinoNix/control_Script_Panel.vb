Namespace MinoNix
''' <summary>
''' One of the three call scripts of the calling screen. Index (1 to 3) picks the script of the
''' current campaign; Personalize shows it with each «field label» replaced by the contact's value
''' of that field and the «USER…» marks by the user's own details. The big button asks the host to
''' show this panel alone (GetBig), the reset button to show all three again (Reset).
''' </summary>
Public Class control_Script_Panel

    Public Event GetBig(ByVal Maximum As Boolean)
    Public Event Reset()

    Private m_Index As Integer = 1
    Private m_BigButton As Boolean = False

    Public Property Index As Integer
        Get
            Return m_Index
        End Get
        Set(ByVal value As Integer)
            m_Index = value
        End Set
    End Property

    Public Property TitleText As String
        Get
            Return lbl_Title.Text
        End Get
        Set(ByVal value As String)
            lbl_Title.Text = value
        End Set
    End Property

    ''' <summary>
    ''' True while the panel is shown big (alone).
    ''' </summary>
    Public Property BigButton As Boolean
        Get
            Return m_BigButton
        End Get
        Set(ByVal value As Boolean)
            m_BigButton = value
            If value Then
                btn_Big.Text = "_"
            Else
                btn_Big.Text = "[ ]"
            End If
        End Set
    End Property

    Public Sub Clear()
        txt_Script.Clear()
    End Sub

    ''' <summary>
    ''' The script of the current campaign that this panel shows.
    ''' </summary>
    Private Function _Script() As String
        Dim TheCampaign As cls_Campaign = common.Current_Campaign
        If TheCampaign Is Nothing Then Return ""
        Select Case m_Index
            Case 1
                Return TheCampaign.Script1
            Case 2
                Return TheCampaign.Script2
            Case 3
                Return TheCampaign.Script3
        End Select
        Return ""
    End Function

    Public Sub Personalize(ByVal TheContact As cls_Contact)
        Dim NewScript As String = _Script()
        If NewScript.Length > 0 Then
            If TheContact IsNot Nothing Then
                ' The administrator's script editor inserts a field as its label in « ».
                For i As Integer = 1 To 300
                    Dim Label As String = common.g.Contact_Template.Label(i)
                    If Label.Length > 0 Then NewScript = Replace(NewScript, "«" & Label & "»", TheContact.Data(i))
                Next
            End If
            With common.g.Settings.UserInfo
                Dim UserName As String = .Name
                ' The placeholder stays readable when no user name is set, so the caller sees what to say.
                If String.IsNullOrEmpty(UserName) Then UserName = "{Your name}"
                NewScript = Replace(NewScript, "«USERNAME»", UserName)
                NewScript = Replace(NewScript, "«USERCOMPANY»", .Company)
                NewScript = Replace(NewScript, "«USERPHONE»", .Telephone)
                NewScript = Replace(NewScript, "«USEREMAIL»", .Email)
            End With
        End If
        txt_Script.Text = NewScript
    End Sub

    Protected Overrides Sub OnForeColorChanged(ByVal e As System.EventArgs)
        MyBase.OnForeColorChanged(e)
        txt_Script.ForeColor = Me.ForeColor
    End Sub

    Protected Overrides Sub OnBackColorChanged(ByVal e As System.EventArgs)
        MyBase.OnBackColorChanged(e)
        txt_Script.BackColor = Me.BackColor
    End Sub

    Private Sub btn_Big_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Big.Click
        BigButton = Not BigButton
        RaiseEvent GetBig(BigButton)
    End Sub

    Private Sub btn_Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Reset.Click
        RaiseEvent Reset()
    End Sub
End Class
End Namespace
