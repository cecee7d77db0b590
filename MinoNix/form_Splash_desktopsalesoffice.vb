Imports System.Windows.Forms

Partial Public NotInheritable Class form_Splash_desktopsalesoffice

    ''' <summary>
    ''' Version.Text must contain placeholders {0} and {1}, which receive the major and minor
    ''' numbers.
    ''' </summary>
    Private Sub form_Splash_desktopsalesoffice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the dialog text based on product information.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Copyright.Text = My.Application.Info.Copyright
    End Sub

End Class
