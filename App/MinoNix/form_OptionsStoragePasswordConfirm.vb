' A small dialog that closes itself with an OK result the moment the text typed into
' txt_Password_New equals the public Password field.
Namespace MinoNix
Public Class form_OptionsStoragePasswordConfirm

    ''' <summary>
    ''' Compared against the typed text on every change; until they match, WarningBox1 stays
    ''' visible.
    ''' </summary>
    Public Password As String = ""

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub txt_Password_New_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Password_New.TextChanged
        If txt_Password_New.Text = Password Then
            WarningBox1.Visible = False
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            Exit Sub
        End If
        WarningBox1.Visible = True
    End Sub

    Private Sub form_OptionsStoragePasswordConfirm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WarningBox1.Visible = True
    End Sub

End Class
End Namespace
