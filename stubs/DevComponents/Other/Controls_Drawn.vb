' Stand-in for DevComponents DotNetBar (DevComponents.DotNetBar.Controls: rating stars, circular progress,
' analog clock and their style data). Own code written from the callers. The controls draw themselves
' plainly; the style data is kept, not drawn.

Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports DevComponents.DotNetBar

Namespace DevComponents.DotNetBar.Controls

    Public Enum eBrushTypes
        Solid
        Linear
    End Enum

    Public Enum eClockStyles
        Style1
        Custom
    End Enum

    Public Enum eHandStyles
        Style1
        Style2
    End Enum

    ''' <summary>Five stars; a click on a star sets Rating and raises RatingChanged. Text is drawn after the stars.</summary>
    <DefaultEvent("RatingChanged")>
    Public Class RatingStar
        Inherits Control

        Private Const StarCount As Integer = 5
        Private _rating As Integer

        Public Event RatingChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        Public Property Style As eDotNetBarStyle

        Public Property TextColor As Color = SystemColors.ControlText

        Public Property TextSpacing As Integer = 2

        Public Property Rating As Integer
            Get
                Return _rating
            End Get
            Set(value As Integer)
                value = Math.Max(0, Math.Min(StarCount, value))
                If value = _rating Then Return
                _rating = value
                Invalidate()
                RaiseEvent RatingChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private ReadOnly Property StarSize As Integer
            Get
                Return Math.Max(8, Math.Min(ClientSize.Height - 2, 16))
            End Get
        End Property

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            If Enabled AndAlso e.Button = MouseButtons.Left Then
                Dim i = e.X \ (StarSize + 2)
                If i < StarCount Then Rating = If(i + 1 = _rating, 0, i + 1)
            End If
            MyBase.OnMouseClick(e)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            Invalidate()
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim size = StarSize
            Dim top = (ClientSize.Height - size) \ 2
            For i = 0 To StarCount - 1
                Dim pts = StarPoints(New RectangleF(i * (size + 2), top, size, size))
                If i < _rating Then
                    g.FillPolygon(Brushes.Gold, pts)
                    g.DrawPolygon(Pens.DarkGoldenrod, pts)
                Else
                    g.DrawPolygon(Pens.Gray, pts)
                End If
            Next
            If Text <> "" Then
                Dim r As New Rectangle(StarCount * (size + 2) + TextSpacing, 0, Math.Max(0, ClientSize.Width - StarCount * (size + 2) - TextSpacing), ClientSize.Height)
                TextRenderer.DrawText(g, Text, Font, r, If(Enabled, TextColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End If
        End Sub

        Private Shared Function StarPoints(r As RectangleF) As PointF()
            Dim pts(9) As PointF
            Dim cx = r.X + r.Width / 2, cy = r.Y + r.Height / 2
            For k = 0 To 9
                Dim radius = If(k Mod 2 = 0, r.Width / 2, r.Width / 5)
                Dim a = -Math.PI / 2 + k * Math.PI / 5
                pts(k) = New PointF(CSng(cx + radius * Math.Cos(a)), CSng(cy + radius * Math.Sin(a)))
            Next
            Return pts
        End Function


        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(90, 23)
            End Get
        End Property
    End Class

    ''' <summary>A busy indicator: while IsRunning, spokes turn round.</summary>
    Public Class CircularProgress
        Inherits Control

        Private ReadOnly _timer As New Timer With {.Interval = 100}
        Private _phase As Integer

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            AddHandler _timer.Tick, Sub(s, e)
                                        _phase = (_phase + 1) Mod 12
                                        Invalidate()
                                    End Sub
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        Public Property Style As eDotNetBarStyle

        Public Property ProgressBarType As eCircularProgressType = eCircularProgressType.Line

        Public Property ProgressColor As Color = Color.DarkSlateGray

        Public Property IsRunning As Boolean
            Get
                Return _timer.Enabled
            End Get
            Set(value As Boolean)
                _timer.Enabled = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not IsRunning Then Return
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim radius = Math.Min(ClientSize.Width, ClientSize.Height) / 2.0F - 2
            If radius <= 2 Then Return
            Dim cx = ClientSize.Width / 2.0F, cy = ClientSize.Height / 2.0F
            For k = 0 To 11
                Dim alpha = 255 - ((k - _phase + 12) Mod 12) * 18
                Using p As New Pen(Color.FromArgb(Math.Max(30, alpha), ProgressColor), Math.Max(1.5F, radius / 6))
                    Dim a = k * Math.PI / 6
                    g.DrawLine(p, CSng(cx + radius * 0.5 * Math.Cos(a)), CSng(cy + radius * 0.5 * Math.Sin(a)),
                               CSng(cx + radius * Math.Cos(a)), CSng(cy + radius * Math.Sin(a)))
                End Using
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub


        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(32, 32)
            End Get
        End Property
    End Class

    ''' <summary>Look of a colour area of the clock (kept, not drawn).</summary>
    Public Class ColorData
        Public Property BorderColor As Color
        Public Property BorderWidth As Single
        Public Property BrushAngle As Single
        Public Property BrushSBSScale As Single
        Public Property BrushType As eBrushTypes
        Public Property Color1 As Color
        Public Property Color2 As Color
    End Class

    ''' <summary>Look of a clock hand (kept; the colour is used).</summary>
    Public Class ClockHandStyleData
        Public Property HandColor As ColorData
        Public Property HandStyle As eHandStyles
        Public Property Length As Single = 0.7F
        Public Property Width As Single = 0.05F
    End Class

    ''' <summary>Look of the clock (kept, not drawn).</summary>
    Public Class ClockStyleData
        Public Property BezelColor As ColorData
        Public Property CapColor As ColorData
        Public Property FaceColor As ColorData
        Public Property GlassAngle As Integer
        Public Property HourHandStyle As ClockHandStyleData
        Public Property LargeTickColor As ColorData
        Public Property MinuteHandStyle As ClockHandStyleData
        Public Property NumberFont As Font
        Public Property SecondHandStyle As ClockHandStyleData
        Public Property SmallTickColor As ColorData
        Public Property Style As eClockStyles
    End Class

    ''' <summary>A round clock showing Value; in AutomaticMode it follows the current time.</summary>
    Public Class AnalogClockControl
        Inherits Control

        Private ReadOnly _timer As New Timer With {.Interval = 1000}
        Private _value As Date = Date.Now

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            AddHandler _timer.Tick, Sub(s, e) Value = Date.Now
        End Sub

        Public Property ClockStyle As eClockStyles

        Public Property ClockStyleData As ClockStyleData

        Public Property AutomaticMode As Boolean
            Get
                Return _timer.Enabled
            End Get
            Set(value As Boolean)
                _timer.Enabled = value
                If value Then Me.Value = Date.Now
            End Set
        End Property

        Public Property Value As Date
            Get
                Return _value
            End Get
            Set(value As Date)
                _value = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim radius = Math.Min(ClientSize.Width, ClientSize.Height) / 2.0F - 2
            If radius <= 4 Then Return
            Dim c As New PointF(ClientSize.Width / 2.0F, ClientSize.Height / 2.0F)
            g.FillEllipse(Brushes.White, c.X - radius, c.Y - radius, radius * 2, radius * 2)
            g.DrawEllipse(Pens.DimGray, c.X - radius, c.Y - radius, radius * 2, radius * 2)
            For k = 0 To 11
                Dim a = k * Math.PI / 6
                g.DrawLine(Pens.DimGray, CSng(c.X + radius * 0.85 * Math.Cos(a)), CSng(c.Y + radius * 0.85 * Math.Sin(a)),
                           CSng(c.X + radius * Math.Cos(a)), CSng(c.Y + radius * Math.Sin(a)))
            Next
            Dim d = ClockStyleData
            DrawHand(g, c, radius, (_value.Hour Mod 12 + _value.Minute / 60.0) / 12, If(d Is Nothing, Nothing, d.HourHandStyle), 0.5F, 3)
            DrawHand(g, c, radius, (_value.Minute + _value.Second / 60.0) / 60, If(d Is Nothing, Nothing, d.MinuteHandStyle), 0.75F, 2)
            DrawHand(g, c, radius, _value.Second / 60.0, If(d Is Nothing, Nothing, d.SecondHandStyle), 0.85F, 1)
        End Sub

        Private Shared Sub DrawHand(g As Graphics, c As PointF, radius As Single, fraction As Double, style As ClockHandStyleData, length As Single, width As Single)
            Dim handColor = Color.Black
            If style IsNot Nothing AndAlso style.HandColor IsNot Nothing AndAlso Not style.HandColor.Color1.IsEmpty Then handColor = style.HandColor.Color1
            Dim a = fraction * 2 * Math.PI - Math.PI / 2
            Using p As New Pen(handColor, width)
                g.DrawLine(p, c.X, c.Y, CSng(c.X + radius * length * Math.Cos(a)), CSng(c.Y + radius * length * Math.Sin(a)))
            End Using
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub


        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 100)
            End Get
        End Property
    End Class

End Namespace
