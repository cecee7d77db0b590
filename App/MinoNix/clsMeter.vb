Namespace MinoNix
''' <summary>
''' A half-dial meter on the deal editor: a needle over a 0 to 100 scale, captioned by the kind
''' of meter it is.
''' </summary>
Public Class clsMeter
    Inherits System.Windows.Forms.UserControl

    Public Enum Meter_Type
        Rating
        Solution
        Sales
    End Enum

    Private m_MeterType As Meter_Type = Meter_Type.Rating
    Private m_Value As Integer = 0

    Public Sub New()
        Me.DoubleBuffered = True
        Me.Size = New System.Drawing.Size(208, 160)
    End Sub

    Public Property MeterType() As Meter_Type
        Get
            Return m_MeterType
        End Get
        Set(ByVal value As Meter_Type)
            m_MeterType = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The needle position, held to 0 through 100.
    ''' </summary>
    Public Property Value() As Integer
        Get
            Return m_Value
        End Get
        Set(ByVal value As Integer)
            m_Value = Math.Max(0, Math.Min(100, value))
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Dim Size As Integer = Math.Max(10, Math.Min(Width - 10, (Height - 30) * 2))
        Dim Dial As New Rectangle((Width - Size) \ 2, 5, Size, Size)
        Using Pen As New Pen(ForeColor, 3)
            e.Graphics.DrawArc(Pen, Dial, 180, 180)
            ' 0 points left and 100 points right.
            Dim Angle As Double = Math.PI * (1 - m_Value / 100.0)
            Dim Centre As New Point(Dial.Left + Size \ 2, Dial.Top + Size \ 2)
            e.Graphics.DrawLine(Pen, Centre, New Point(Centre.X + CInt(Math.Cos(Angle) * Size / 2 * 0.9), Centre.Y - CInt(Math.Sin(Angle) * Size / 2 * 0.9)))
        End Using
        Using Brush As New SolidBrush(ForeColor)
            e.Graphics.DrawString(m_MeterType.ToString & ": " & m_Value.ToString, Font, Brush, 5, Height - 20)
        End Using
    End Sub

End Class
End Namespace
