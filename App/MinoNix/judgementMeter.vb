Namespace MinoNix
''' <summary>
''' A judgement slider on clsJudgementPopUp: a bar from worst (0, left) to best (100, right). A click or
''' a drag with the left button moves the mark; releasing the button raises JudgementSet.
''' </summary>
Public Class judgementMeter
    Inherits System.Windows.Forms.UserControl

    Public Event JudgementSet(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    Private m_JudgementValue As Double = 50

    ''' <summary>
    ''' The judgement, clamped to 0 to 100.
    ''' </summary>
    Public Property JudgementValue() As Double
        Get
            Return m_JudgementValue
        End Get
        Set(ByVal value As Double)
            If value < 0 Then value = 0
            If value > 100 Then value = 100
            m_JudgementValue = value
            Invalidate()
        End Set
    End Property

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
    End Sub

    Private Sub _SetFromMouse(ByVal X As Integer)
        If Width > 1 Then JudgementValue = X * 100.0 / (Width - 1)
    End Sub

    Private Sub judgementMeter_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, Me.MouseMove
        If e.Button = MouseButtons.Left Then _SetFromMouse(e.X)
    End Sub

    Private Sub judgementMeter_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button <> MouseButtons.Left Then Return
        _SetFromMouse(e.X)
        RaiseEvent JudgementSet(Me, e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        If Width < 2 OrElse Height < 2 Then Return
        ' Red for the worst judgement through yellow to green for the best, with a dark mark at the value.
        Dim Bar As New Rectangle(0, Height \ 4, Width - 1, Height \ 2)
        Using Fill As New Drawing2D.LinearGradientBrush(Bar, Color.Firebrick, Color.ForestGreen, Drawing2D.LinearGradientMode.Horizontal)
            Dim Blend As New Drawing2D.ColorBlend(3)
            Blend.Colors = New Color() {Color.Firebrick, Color.Gold, Color.ForestGreen}
            Blend.Positions = New Single() {0.0F, 0.5F, 1.0F}
            Fill.InterpolationColors = Blend
            e.Graphics.FillRectangle(Fill, Bar)
        End Using
        e.Graphics.DrawRectangle(Pens.Gray, Bar)
        Dim X As Integer = CInt(m_JudgementValue * (Width - 1) / 100)
        Using Mark As New SolidBrush(Color.FromArgb(60, 60, 60))
            e.Graphics.FillPolygon(Mark, New Point() {New Point(X - 4, 0), New Point(X + 4, 0), New Point(X, Height \ 2)})
        End Using
        e.Graphics.DrawLine(Pens.Black, X, 0, X, Height - 1)
    End Sub

End Class
End Namespace
