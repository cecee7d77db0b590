' Keeps the application running after unhandled exceptions by reporting the message and stack
' trace through common.g.SendMessage, and notifies the user when a second launch is redirected
' here.
Namespace My
    Partial Friend Class MyApplication
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' Stops the framework from ending the process after this handler returns.
            e.ExitApplication = False
            Beep()
            Try
                Dim errmessage As String = e.Exception.Message
                If Not String.IsNullOrEmpty(e.Exception.StackTrace) Then errmessage &= vbCrLf & vbCrLf & e.Exception.StackTrace

                ' Any exception raised while reporting is swallowed by the empty Catch below.
                common.g.SendMessage("Unhandled exception failure in DSO", errmessage, True)
            Catch exx As Exception


            End Try
        End Sub

        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            MsgBox("Desktop Sales Office is already running.")
        End Sub
    End Class
End Namespace
