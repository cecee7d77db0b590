Imports MinoNix

''' <summary>
''' The licence dialog that the main window shows while License_SalesOfficeAdmin is not Licensed.
''' The key is checked with the Licenser's own rules, then with the registration service; it is
''' kept, and the dialog returns OK, only when the service confirms it. Cancel returns Cancel,
''' which closes the program.
''' </summary>
Public Class form_SOA_License_Registration

    ''' <summary>
    ''' Checks TheKey (spaces and dashes between its groups are ignored). A key that passes and that
    ''' the registration service's VerifyLicenseKey confirms is saved as Licensed through the
    ''' settings and True is returned; otherwise the reason is shown and nothing is saved.
    ''' </summary>
    Public Function Register(ByVal TheKey As String) As Boolean
        Dim License As Licenser = common.g.Settings.License_SalesOfficeAdmin
        TheKey = Trim(TheKey).Replace("-", "").Replace(" ", "")
        lbl_Message.Text = ""

        If TheKey.Length = 0 Then
            lbl_Message.Text = "Please enter your license key."
            Return False
        End If
        If Not License.ValidateKeyLocally(TheKey) Then
            lbl_Message.Text = License.ValidateKeyErrrorMessage
            Return False
        End If
        If Not License.IsSalesOfficeAdministratorKey(TheKey) Then
            lbl_Message.Text = "This key is not a Sales Office Administrator key."
            Return False
        End If
        Try
            If Not New Product_Registration.RegisterProduct().VerifyLicenseKey(TheKey) Then
                lbl_Message.Text = "Unable to validate the key online. Your system must be connected to the Internet to validate the license key"
                Return False
            End If
        Catch ex As Exception
            lbl_Message.Text = "Unable to validate the key: " & ex.Message
            Return False
        End Try

        License.Set_License_Info(Now, Licenser.LicenseStatus.Licensed, TheKey, License.Generate_Unique_ID())
        common.g.Settings.SaveSettings()
        Return True
    End Function

    Private Sub btn_Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Register.Click
        If Register(txt_Key.Text) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
