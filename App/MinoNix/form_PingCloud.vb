Namespace MinoNix
''' <summary>
''' Tests the connection to @Cloud and, when the settings name a personal storage database,
''' whether that database is there. The result is shown in the dialog.
''' </summary>
Public Class form_PingCloud
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents rbtn_OK As New DevComponents.DotNetBar.ButtonX
    Private LabelX_Result As New DevComponents.DotNetBar.LabelX

    Public Sub New()
        MyBase.New()
        Me.Text = "@C l o u d  C o n n e c t i o n..."
        Me.ClientSize = New System.Drawing.Size(360, 120)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        With LabelX_Result
            .Location = New System.Drawing.Point(12, 12)
            .Size = New System.Drawing.Size(336, 64)
            .WordWrap = True
            .Text = "Connecting to @Cloud..."
        End With
        With rbtn_OK
            .Location = New System.Drawing.Point(273, 86)
            .Size = New System.Drawing.Size(75, 23)
            .Text = "OK"
            .DialogResult = System.Windows.Forms.DialogResult.OK
        End With
        Me.Controls.Add(LabelX_Result)
        Me.Controls.Add(rbtn_OK)
        Me.AcceptButton = rbtn_OK
    End Sub

    Private Sub form_PingCloud_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        LabelX_Result.Text = _Ping()
        Me.Cursor = Cursors.Default
    End Sub

    Private Function _Ping() As String
        Dim Result As String
        Try
            Using Cloud As New Wheelhouse_Web_Services.wheelhouse_services
                ' The service answers a ping with text containing "OK".
                If InStr(Cloud.Ping, "OK") = 0 Then Return "Unable to connect to @Cloud."
                Result = "Able to connect to @Cloud."
                Dim Name As String = common.g.Settings.WheelhouseName
                If Not String.IsNullOrEmpty(Name) Then
                    If Cloud.List_Exists(Name) Then
                        Result &= " Your database " & Name & " was found."
                    Else
                        Result &= " Your database " & Name & " does not exist."
                    End If
                End If
            End Using
        Catch ex As Exception
            Result = "Unable to connect to @Cloud. " & cls_Shared.InternetWarning
        End Try
        Return Result
    End Function

End Class
End Namespace
