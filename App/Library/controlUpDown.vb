Namespace MinoNix
''' <summary>
''' A caption and a number box with up/down buttons, for the label sheet sizes of
''' form_Word_LabelManager. AmountChanged is raised when the user changes the number, not when
''' Amount is set in code.
''' </summary>
Public Class controlUpDown
    Inherits System.Windows.Forms.UserControl

    Public Event AmountChanged(ByVal value As Single)

    Private WithEvents m_UpDown As New NumericUpDown
    Private m_Label As New Label
    Private m_Setting As Boolean = False
    Private m_NudgeInches As Single = 1
    Private m_NudgeCentimeters As Single = 1

    Public Sub New()
        MyBase.New()
        m_Label.Dock = DockStyle.Left
        m_Label.TextAlign = ContentAlignment.MiddleLeft
        m_UpDown.Dock = DockStyle.Fill
        Me.Controls.Add(m_UpDown)
        Me.Controls.Add(m_Label)
        _SetIncrement()
    End Sub

    ''' <summary>
    ''' A value outside Minimum to Maximum is set to the nearer bound.
    ''' </summary>
    Public Property Amount() As Single
        Get
            Return CSng(m_UpDown.Value)
        End Get
        Set(ByVal value As Single)
            Dim d As Decimal = CDec(value)
            If d < m_UpDown.Minimum Then d = m_UpDown.Minimum
            If d > m_UpDown.Maximum Then d = m_UpDown.Maximum
            m_Setting = True
            m_UpDown.Value = d
            m_Setting = False
        End Set
    End Property

    Public Property Minimum() As Single
        Get
            Return CSng(m_UpDown.Minimum)
        End Get
        Set(ByVal value As Single)
            m_Setting = True
            m_UpDown.Minimum = CDec(value)
            m_Setting = False
        End Set
    End Property

    Public Property Maximum() As Single
        Get
            Return CSng(m_UpDown.Maximum)
        End Get
        Set(ByVal value As Single)
            m_Setting = True
            m_UpDown.Maximum = CDec(value)
            m_Setting = False
        End Set
    End Property

    Public Property Decimal_Digits() As Integer
        Get
            Return m_UpDown.DecimalPlaces
        End Get
        Set(ByVal value As Integer)
            m_UpDown.DecimalPlaces = value
        End Set
    End Property

    Public Property Label_Text() As String
        Get
            Return m_Label.Text
        End Get
        Set(ByVal value As String)
            m_Label.Text = value
        End Set
    End Property

    Public Property Label_Width() As Single
        Get
            Return m_Label.Width
        End Get
        Set(ByVal value As Single)
            m_Label.Width = CInt(value)
        End Set
    End Property

    ''' <summary>
    ''' The step of one click of the buttons: Nudge_Inches where the region measures in inches,
    ''' Nudge_Centimeters where it is metric.
    ''' </summary>
    Public Property Nudge_Inches() As Single
        Get
            Return m_NudgeInches
        End Get
        Set(ByVal value As Single)
            m_NudgeInches = value
            _SetIncrement()
        End Set
    End Property

    Public Property Nudge_Centimeters() As Single
        Get
            Return m_NudgeCentimeters
        End Get
        Set(ByVal value As Single)
            m_NudgeCentimeters = value
            _SetIncrement()
        End Set
    End Property

    Private Sub _SetIncrement()
        If System.Globalization.RegionInfo.CurrentRegion.IsMetric Then
            m_UpDown.Increment = CDec(m_NudgeCentimeters)
        Else
            m_UpDown.Increment = CDec(m_NudgeInches)
        End If
    End Sub

    Private Sub m_UpDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_UpDown.ValueChanged
        If Not m_Setting Then RaiseEvent AmountChanged(CSng(m_UpDown.Value))
    End Sub
End Class
End Namespace
