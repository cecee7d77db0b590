' Switches the calling panel between a calling layout and a research layout by changing which tabs
' are visible and which tab opens first, and it picks the phone number to use from a saved
' setting. The mode flag lives in _ModeIsCalling, which the property setter writes before it
' changes any tabs.
Imports DevComponents.DotNetBar
Imports System.IO.Ports

Namespace Library
Partial Public Class control_Calling
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Declared WithEvents so this class can handle the port's events through Handles clauses.
    ''' </summary>
    Private WithEvents serialPort As SerialPort


    ' Indicates whether this panel is set up for call center or cold calling and updating
    Public Property CallingMode() As Boolean
        Get
            ' Returns the stored flag rather than reading it back from the tab states.
            Return _ModeIsCalling
        End Get
        Set(ByVal Value As Boolean)
            _ModeIsCalling = Value
            ' Calling mode shows the script and journal tabs and hides the web lookup tabs, while
            ' Home stays visible in both modes.
            If _ModeIsCalling = True Then
                ' set visiblities
                Me.TabItem_EmailVerification.Visible = False
                Me.TabItem_Google_Email.Visible = False
                Me.TabItem_GoogleCompany.Visible = False
                Me.TabItem_GoogleContact.Visible = False
                Me.TabItem_GoogleMap.Visible = False
                Me.TabItem_Home.Visible = True
                Me.TabItem_Journal2.Visible = True
                Me.TabItem_Journal3.Visible = True
                Me.TabItem_LinkedIn.Visible = False
                Me.TabItem_Script.Visible = True
                Me.TabItem_Spoke_Company.Visible = False
                Me.TabItem_Spoke_Person.Visible = False
                Me.TabItem_YahooPeople.Visible = False
                ' Set after the visibility changes so the panel opens on the script.
                Me.TabControl_Script.SelectedTab = Me.TabItem_Script
            Else
                ' set visiblities
                Me.TabItem_EmailVerification.Visible = True
                Me.TabItem_Google_Email.Visible = True
                Me.TabItem_GoogleCompany.Visible = True
                Me.TabItem_GoogleContact.Visible = True
                Me.TabItem_GoogleMap.Visible = True
                Me.TabItem_Home.Visible = True
                Me.TabItem_Journal2.Visible = False
                Me.TabItem_Journal3.Visible = False
                Me.TabItem_LinkedIn.Visible = True
                Me.TabItem_Script.Visible = False
                Me.TabItem_Spoke_Company.Visible = True
                Me.TabItem_Spoke_Person.Visible = True
                Me.TabItem_YahooPeople.Visible = True
                ' Script is hidden in this mode, so Home becomes the opening tab.
                Me.TabControl_Script.SelectedTab = Me.TabItem_Home
            End If
        End Set
    End Property

    ''' <summary>
    ''' Maps the setting to a text box; for example, "Mobile" returns whatever is typed in
    ''' TextBox_Mobile.
    ''' </summary>
    Private Function _ActivePhoneNumber() As String
        ' Stays empty when the setting matches none of the four names.
        Dim ActivePhone As String = ""
        Select Case My.Settings.Call_WhichPhone
            Case Is = "Business"
                ActivePhone = Me.TextBox_Phone.Text
            Case Is = "Mobile"
                ActivePhone = Me.TextBox_Mobile.Text
            Case Is = "Fax"
                ActivePhone = Me.TextBox_Fax.Text
            Case Is = "Home"
                ActivePhone = Me.TextBox_HomePhone.Text
        End Select
        Return ActivePhone
    End Function

End Class
End Namespace
