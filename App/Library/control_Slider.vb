' A user control that pairs a label panel with a slider and works in one of two modes: a 0–6
' rating or a 0–100 progress percentage. Setting Style stores the mode and resets the slider's
' range, step, value and label text. The slider's ValueChanged handler reads the stored mode to
' show the value as a percentage or a rating description. The constructor starts in rating mode,
' and resizing keeps the label panel at a quarter of the control's width.
Namespace MinoNix
Partial Public Class control_Slider
    Inherits System.Windows.Forms.UserControl

#Region " Properties"

    Public Enum Sliderstyle As Integer
        [Progress] = 0
        [Rating] = 1
    End Enum
    Public Property LabelIsAtTop() As Boolean

        Get
            ' Reports top placement only when alignment is Near; the setter also pairs that
            ' alignment with a 3-pixel top margin.
            If panLabelContainer.Style.LineAlignment = StringAlignment.Near Then Return True
            Return False
        End Get
        Set(ByVal blnLabelIsAtTop As Boolean)

            If blnLabelIsAtTop Then
                panLabelContainer.Style.LineAlignment = StringAlignment.Near
                panLabelContainer.Style.MarginTop = 3
            Else
                panLabelContainer.Style.LineAlignment = StringAlignment.Center
                panLabelContainer.Style.MarginTop = 0
            End If

        End Set
    End Property
    Public Property SliderFillsControl() As Boolean

        Get
            If Slider1.Dock = DockStyle.Fill Then Return True
            Return False
        End Get
        Set(ByVal blnSliderFillsControl As Boolean)

            If blnSliderFillsControl Then
                Slider1.Dock = DockStyle.Fill
            Else
                Slider1.Dock = DockStyle.Top
            End If

            Me.Update()

        End Set
    End Property
    Public Property Value() As Integer

        Get
            Return Slider1.Value
        End Get
        Set(ByVal n As Integer)
            Dim obj As Object = n
            ' Clamps into the current range rather than failing, so in progress mode 150 becomes
            ' 100 and -2 becomes 0.
            If obj > Slider1.Maximum Then
                ' out of range, default to max
                obj = Slider1.Maximum
            End If
            If obj < Slider1.Minimum Then
                ' out of range, default to min
                obj = Slider1.Minimum
            End If

            Slider1.Value = CInt(obj)
        End Set

    End Property
    Private m_sliderstyle As Sliderstyle
    Public Property Style() As Sliderstyle
        Get
            Return m_sliderstyle
        End Get
        Set(ByVal value As Sliderstyle)

            ' Stored before the range is reset, so any value change raised by the helper is
            ' formatted for the new mode.
            m_sliderstyle = value


            Select Case m_sliderstyle
                Case Sliderstyle.Progress
                    _SetStyleProgress()

                Case Sliderstyle.Rating

                    _SetStyleRating()


            End Select

        End Set
    End Property
#End Region

#Region " Methods"
    ''' <summary>
    ''' Indexed directly by the slider value, so its seven entries must match the rating range 0–6;
    ''' for example, 3 shows "Neutral".
    ''' </summary>
    Public RatingDescription() As String = New String() {"Worst Possible", "Very Negative", "Negative", "Neutral", "Positive", "Very Positive", "Best Possible"}

    Private Sub _SetStyleRating()

        Slider1.Minimum = 0
        Slider1.Maximum = 6
        Slider1.Step = 1
        Slider1.Value = 3
        Me.panLabelContainer.Text = "Rating"

    End Sub
    Private Sub _SetStyleProgress()

        Slider1.Minimum = 0
        Slider1.Maximum = 100
        Slider1.Step = 5
        Slider1.Value = 0
        Me.panLabelContainer.Text = "Progress"

    End Sub
#End Region
#Region " Private Methods for Events"

    Private Sub control_Slider_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' For example, a 400-pixel-wide control gets a 100-pixel label panel.
        panLabelContainer.Width = Me.Width * 0.25
    End Sub

#End Region


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_sliderstyle = Sliderstyle.Rating
        ' Sets the field and calls the helper directly, which has the same effect as assigning
        ' Style.
        _SetStyleRating()

    End Sub

    Private Sub Slider1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Slider1.ValueChanged

        Select Case m_sliderstyle

            Case Sliderstyle.Progress

                ' Value 45 becomes 0.45, shown as a percentage with no decimal places.
                Slider1.Text = FormatPercent(Slider1.Value / 100, 0)

            Case Sliderstyle.Rating

                Slider1.Text = RatingDescription(Slider1.Value)


        End Select

    End Sub


End Class
End Namespace
