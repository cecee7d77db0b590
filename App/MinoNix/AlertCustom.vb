Namespace MinoNix
''' <summary>
''' The standard Pulse-style alert: a balloon with a caption and a message. common.Alert gives it
''' its colours, its place on the screen and its closing time.
''' </summary>
Public Class AlertCustom
    Inherits DevComponents.DotNetBar.Balloon

    Private Label_Message As New DevComponents.DotNetBar.LabelX

    Public Sub New(ByVal Caption As String, ByVal Message As String)
        MyBase.New()
        Me.CaptionText = Caption
        Me.CaptionFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.ClientSize = New System.Drawing.Size(300, 100)
        ' The caption is drawn at the top, so the message starts below it.
        Me.Padding = New System.Windows.Forms.Padding(8, 30, 8, 8)
        With Label_Message
            .Dock = System.Windows.Forms.DockStyle.Fill
            .BackColor = System.Drawing.Color.Transparent
            .Text = Message
            .WordWrap = True
        End With
        Me.Controls.Add(Label_Message)
    End Sub

    ''' <summary>
    ''' The caption takes the text colour, so a caption on the black alert background is readable.
    ''' </summary>
    Protected Overrides Sub OnForeColorChanged(ByVal e As System.EventArgs)
        MyBase.OnForeColorChanged(e)
        Me.CaptionColor = Me.ForeColor
    End Sub

End Class
End Namespace
