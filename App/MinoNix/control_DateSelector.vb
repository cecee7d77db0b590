Namespace MinoNix
Public Class control_DateSelector
    ''' <summary>
    ''' Raised on every value change of the inner picker, carrying the new date as a short date
    ''' string in the current culture.
    ''' </summary>
    Public Event Changed(ByVal Data As String)
    Public Event Selected(ByVal Sender As control_DateSelector)
    Public DateStyle As DateFormat
    Public Popup_BackColor As Color
    Public Popup_Forecolor As Color


    Public Overrides Property Text() As String
        Get
            Return Me.DateTimeInput1.Value.ToShortDateString
        End Get
        Set(ByVal value As String)
            ' Strings that IsDate rejects are ignored, leaving the current date unchanged.
            If IsDate(value) Then Me.DateTimeInput1.Value = CDate(value)
        End Set
    End Property

    Public Property Value() As DateTime
        Get
            Try
                Return Me.DateTimeInput1.Value
            Catch ex As Exception
                ' Nothing here yields the default DateTime rather than a null reference.
                Return Nothing
            End Try
        End Get
        Set(ByVal value As DateTime)
            ' Assigning the default DateTime, including Nothing, is ignored, so the picker keeps
            ' its current date.
            If CDate(value) <> New DateTime Then
                Me.DateTimeInput1.Value = value
            End If
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub DateTimeInput1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DateTimeInput1.MouseDown
        ' Fires on any mouse press, even when the date does not change.
        RaiseEvent Selected(Me)
    End Sub

    Private Sub DateTimeInput1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimeInput1.ValueChanged
        RaiseEvent Changed(Me.DateTimeInput1.Value.ToShortDateString)
    End Sub
End Class
End Namespace
