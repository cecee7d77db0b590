' Stand-in for DevComponents DotNetBar: the form types (Office2007Form, Office2007RibbonForm, OfficeForm, Balloon).
' Own code written from the program's callers; plain WinForms forms with the few extra members the program sets.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>A WinForms form; TitleText is shown as the window caption.</summary>
    Public Class Office2007Form
        Inherits Form

        Private m_TitleText As String = ""

        Public Sub New()
            MyBase.New()
        End Sub

        <DefaultValue("")>
        Public Property TitleText As String
            Get
                Return m_TitleText
            End Get
            Set(value As String)
                m_TitleText = If(value, "")
                If m_TitleText.Length > 0 Then Me.Text = BaseItem.StripHtml(m_TitleText)
            End Set
        End Property
    End Class

    ''' <summary>The form that hosts a RibbonControl: a WinForms form.</summary>
    Public Class Office2007RibbonForm
        Inherits Form

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    ''' <summary>A WinForms form.</summary>
    Public Class OfficeForm
        Inherits Form

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    ''' <summary>
    ''' A small borderless pop-up window with a caption line. Show(False) shows it without taking the focus;
    ''' AutoClose closes it after AutoCloseTimeOut seconds.
    ''' </summary>
    Public Class Balloon
        Inherits Form

        Private m_CaptionText As String = ""
        Private m_CaptionFont As Font
        Private m_CaptionImage As Image
        Private m_CaptionColor As Color = SystemColors.ControlText
        Private m_ShowFocus As Boolean = True
        Private WithEvents m_CloseTimer As Timer

        Public Sub New()
            MyBase.New()
            Me.FormBorderStyle = FormBorderStyle.None
            Me.ShowInTaskbar = False
            Me.TopMost = True
            Me.StartPosition = FormStartPosition.Manual
            Me.SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>
        ''' Style, BackColor2, BackgroundImagePosition, TipOffset, AlertAnimation and
        ''' AlertAnimationDuration are stored but never read in this stub. It always draws a plain
        ''' rectangle with no tip and shows itself without any animation. The DotNetBar Balloon uses
        ''' these to shape, fill and animate the pop-up.
        ''' </summary>
        Public Property Style As eBallonStyle = eBallonStyle.Balloon
        Public Property BackColor2 As Color = Color.Empty
        Public Property BackgroundImagePosition As eBackgroundImagePosition = eBackgroundImagePosition.Stretch
        Public Property BorderColor As Color = Color.Empty
        Public Property TipOffset As Integer
        Public Property AutoClose As Boolean
        ''' <summary>Seconds before an AutoClose balloon closes.</summary>
        Public Property AutoCloseTimeOut As Integer = 5
        Public Property AlertAnimation As eAlertAnimation = eAlertAnimation.None
        Public Property AlertAnimationDuration As Integer = 200

        Public Property CaptionText As String
            Get
                Return m_CaptionText
            End Get
            Set(value As String)
                m_CaptionText = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Property CaptionFont As Font
            Get
                Return If(m_CaptionFont, Me.Font)
            End Get
            Set(value As Font)
                m_CaptionFont = value
                Invalidate()
            End Set
        End Property

        Public Property CaptionImage As Image
            Get
                Return m_CaptionImage
            End Get
            Set(value As Image)
                m_CaptionImage = value
                Invalidate()
            End Set
        End Property

        Public Property CaptionColor As Color
            Get
                Return m_CaptionColor
            End Get
            Set(value As Color)
                m_CaptionColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Shows the balloon; with balloonFocus False the active window keeps the focus.</summary>
        Public Overloads Sub Show(balloonFocus As Boolean)
            m_ShowFocus = balloonFocus
            Me.Show()
            If balloonFocus Then Me.Activate()
        End Sub

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return Not m_ShowFocus
            End Get
        End Property

        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)
            If AutoClose AndAlso AutoCloseTimeOut > 0 Then
                m_CloseTimer = New Timer With {.Interval = AutoCloseTimeOut * 1000}
                m_CloseTimer.Start()
            End If
        End Sub

        Private Sub m_CloseTimer_Tick(sender As Object, e As EventArgs) Handles m_CloseTimer.Tick
            m_CloseTimer.Stop()
            Me.Close()
        End Sub

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            If m_CloseTimer IsNot Nothing Then m_CloseTimer.Dispose() : m_CloseTimer = Nothing
            MyBase.OnFormClosed(e)
        End Sub

        ''' <summary>Draws the caption image and text at the top and a one-pixel border.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x As Integer = 6
            If m_CaptionImage IsNot Nothing Then
                e.Graphics.DrawImage(m_CaptionImage, x, 6, m_CaptionImage.Width, m_CaptionImage.Height)
                x += m_CaptionImage.Width + 4
            End If
            If m_CaptionText.Length > 0 Then
                ' This stub draws only the caption line. Content added to the balloon is left to
                ' the base Form, and none of the DotNetBar balloon's own styled background or
                ' border rendering is done.
                TextRenderer.DrawText(e.Graphics, BaseItem.StripHtml(m_CaptionText), CaptionFont, New Point(x, 6), m_CaptionColor)
            End If
            If Me.FormBorderStyle = FormBorderStyle.None Then
                Using p As New Pen(If(BorderColor.IsEmpty, SystemColors.ControlDark, BorderColor))
                    e.Graphics.DrawRectangle(p, 0, 0, Me.ClientSize.Width - 1, Me.ClientSize.Height - 1)
                End Using
            End If
        End Sub
    End Class

End Namespace
