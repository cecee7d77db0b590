' Stand-in for DevComponents DotNetBar (DevComponents.Instrumentation.KnobControl,
' DevComponents.Schedule.Model.Appointment). Own code written from the callers. The knob draws a dial with
' a pointer; dragging, the wheel or the arrow keys change its Value within MinValue..MaxValue and raise
' ValueChanged. Colours are kept; the face colours are used.

Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevComponents.Instrumentation

    Public Enum eKnobStyle
        Style1
        Style3
    End Enum

    ''' <summary>Two colours of a gradient fill.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class GradientFillColor
        Public Property Start As Color = Color.WhiteSmoke
        Public Property [End] As Color = Color.Silver
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class KnobColorTable
        Public ReadOnly Property KnobFaceColor As New GradientFillColor()
    End Class

    ''' <summary>A round knob; the pointer turns through 270 degrees from MinValue to MaxValue.</summary>
    <DefaultEvent("ValueChanged")>
    Public Class KnobControl
        Inherits Control

        Private _value As Decimal
        Private _minValue As Decimal
        Private _maxValue As Decimal = 100
        Private _dragY As Integer
        Private _dragValue As Decimal

        Public Event ValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                     ControlStyles.UserPaint Or ControlStyles.Selectable, True)
            TabStop = True
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property KnobColor As New KnobColorTable()

        Public Property KnobStyle As eKnobStyle
        Public Property MajorTickAmount As Decimal = 10
        Public Property MinorTickAmount As Decimal = 5
        Public Property ShowTickLabels As Boolean = True

        Public Property MinValue As Decimal
            Get
                Return _minValue
            End Get
            Set(value As Decimal)
                _minValue = value
                If _maxValue < value Then _maxValue = value
                Me.Value = _value
                Invalidate()
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return _maxValue
            End Get
            Set(value As Decimal)
                _maxValue = value
                If _minValue > value Then _minValue = value
                Me.Value = _value
                Invalidate()
            End Set
        End Property

        ''' <summary>The value, kept within MinValue..MaxValue.</summary>
        Public Property Value As Decimal
            Get
                Return _value
            End Get
            Set(value As Decimal)
                value = Math.Max(_minValue, Math.Min(_maxValue, value))
                If value = _value Then Return
                _value = value
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private ReadOnly Property StepAmount As Decimal
            Get
                Return If(MinorTickAmount > 0, MinorTickAmount, If(MajorTickAmount > 0, MajorTickAmount, 1D))
            End Get
        End Property

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then
                Focus()
                _dragY = e.Y
                _dragValue = _value
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If e.Button = MouseButtons.Left AndAlso Height > 0 Then
                ' Dragging up by the control's height runs through the whole range.
                Value = _dragValue + CDec(_dragY - e.Y) / Height * (_maxValue - _minValue)
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            Value = _value + Math.Sign(e.Delta) * StepAmount
            MyBase.OnMouseWheel(e)
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right : Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Up, Keys.Right : Value = _value + StepAmount
                Case Keys.Down, Keys.Left : Value = _value - StepAmount
            End Select
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            Invalidate()
            MyBase.OnEnabledChanged(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim d = Math.Min(ClientSize.Width, ClientSize.Height) - 8
            If d <= 8 Then Return
            Dim r As New Rectangle((ClientSize.Width - d) \ 2, (ClientSize.Height - d) \ 2, d, d)
            Using b As New LinearGradientBrush(r, KnobColor.KnobFaceColor.Start, KnobColor.KnobFaceColor.End, 90.0F)
                g.FillEllipse(b, r)
            End Using
            g.DrawEllipse(Pens.DimGray, r)
            Dim span = _maxValue - _minValue
            Dim fraction = If(span = 0, 0.0, CDbl((_value - _minValue) / span))
            Dim angle = (135 + fraction * 270) * Math.PI / 180
            Dim cx = r.Left + d / 2.0, cy = r.Top + d / 2.0
            Using p As New Pen(If(Enabled, Color.Black, Color.Gray), 3)
                g.DrawLine(p, CSng(cx), CSng(cy), CSng(cx + d * 0.4 * Math.Cos(angle)), CSng(cy + d * 0.4 * Math.Sin(angle)))
            End Using
            If Focused Then ControlPaint.DrawFocusRectangle(g, ClientRectangle)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            Invalidate()
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            Invalidate()
            MyBase.OnLostFocus(e)
        End Sub


        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 100)
            End Get
        End Property
    End Class

End Namespace

Namespace DevComponents.Schedule.Model

    ''' <summary>An appointment: times, texts, category colour and a tag.</summary>
    Public Class Appointment

        Public Const CategoryGreen As String = "Green"
        Public Const CategoryOrange As String = "Orange"
        Public Const CategoryPurple As String = "Purple"

        Public Property CategoryColor As String = ""
        Public Property Description As String = ""
        Public Property StartTime As Date
        Public Property EndTime As Date
        Public Property OwnerKey As String = ""
        Public Property Subject As String = ""
        Public Property Tag As Object
        Public Property Tooltip As String = ""

    End Class

End Namespace
