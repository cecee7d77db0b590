' Stand-in for DevComponents DotNetBar: SuperTooltip, SuperTooltipInfo, MessageBoxEx, TaskDialog, TaskDialogInfo,
' ToastNotification and StyleManager. Own code written from the program's callers: tooltips are WinForms ToolTips,
' message and task dialogs are WinForms message boxes whose answer is returned, a toast is a small self-closing window.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>The texts of a super tooltip; changing one updates the tooltip it is attached to.</summary>
    Public Class SuperTooltipInfo
        Private m_HeaderText As String = ""
        Private m_BodyText As String = ""
        Private m_FooterText As String = ""
        Private m_BodyImage As Image
        Private m_FooterVisible As Boolean
        Private m_HeaderVisible As Boolean = True

        Friend Event Changed As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(headerText As String, footerText As String, bodyText As String, bodyImage As Image, footerImage As Image, color As eTooltipColor)
            m_HeaderText = If(headerText, "")
            m_FooterText = If(footerText, "")
            m_BodyText = If(bodyText, "")
            m_BodyImage = bodyImage
            m_FooterVisible = m_FooterText.Length > 0
        End Sub

        Public Sub New(headerText As String, footerText As String, bodyText As String, bodyImage As Image, footerImage As Image, color As eTooltipColor,
                       headerVisible As Boolean, footerVisible As Boolean, customSize As Size)
            Me.New(headerText, footerText, bodyText, bodyImage, footerImage, color)
            m_HeaderVisible = headerVisible
            m_FooterVisible = footerVisible
        End Sub

        Public Property HeaderText As String
            Get
                Return m_HeaderText
            End Get
            Set(value As String)
                m_HeaderText = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property BodyText As String
            Get
                Return m_BodyText
            End Get
            Set(value As String)
                m_BodyText = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property FooterText As String
            Get
                Return m_FooterText
            End Get
            Set(value As String)
                m_FooterText = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property FooterVisible As Boolean
            Get
                Return m_FooterVisible
            End Get
            Set(value As Boolean)
                m_FooterVisible = value
                OnChanged()
            End Set
        End Property

        ''' <summary>Kept; a WinForms ToolTip shows text only.</summary>
        Public Property BodyImage As Image
            Get
                Return m_BodyImage
            End Get
            Set(value As Image)
                m_BodyImage = value
            End Set
        End Property

        Private Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Header, body and footer as the lines of a plain tooltip.</summary>
        Friend Function ToPlainText() As String
            Dim parts As New List(Of String)
            If m_HeaderVisible AndAlso m_HeaderText.Length > 0 Then parts.Add(m_HeaderText)
            If m_BodyText.Length > 0 Then parts.Add(m_BodyText)
            If m_FooterVisible AndAlso m_FooterText.Length > 0 Then parts.Add(m_FooterText)
            Return BaseItem.StripHtml(String.Join(vbCrLf, parts))
        End Function
    End Class

    ''' <summary>Attaches tooltips to controls (as a WinForms ToolTip) and to items (their Tooltip text).</summary>
    Public Class SuperTooltip
        Inherits Component

        Private ReadOnly m_Tip As New ToolTip()
        Private ReadOnly m_Infos As New Dictionary(Of IComponent, SuperTooltipInfo)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property LicenseKey As String = ""
        Public Property DefaultTooltipSettings As SuperTooltipInfo

        Public Sub SetSuperTooltip(component As IComponent, info As SuperTooltipInfo)
            If component Is Nothing Then Return
            Dim old As SuperTooltipInfo = Nothing
            If m_Infos.TryGetValue(component, old) Then RemoveHandler old.Changed, AddressOf Info_Changed
            If info Is Nothing Then
                m_Infos.Remove(component)
            Else
                m_Infos(component) = info
                AddHandler info.Changed, AddressOf Info_Changed
            End If
            Apply(component, info)
        End Sub

        Public Function GetSuperTooltip(component As IComponent) As SuperTooltipInfo
            Dim info As SuperTooltipInfo = Nothing
            If component IsNot Nothing Then m_Infos.TryGetValue(component, info)
            Return info
        End Function

        Private Sub Info_Changed(sender As Object, e As EventArgs)
            For Each pair In m_Infos.ToList()
                If pair.Value Is sender Then Apply(pair.Key, pair.Value)
            Next
        End Sub

        Private Sub Apply(component As IComponent, info As SuperTooltipInfo)
            Dim text = If(info Is Nothing, "", info.ToPlainText())
            Dim c = TryCast(component, Control)
            If c IsNot Nothing Then
                m_Tip.SetToolTip(c, text)
                Return
            End If
            Dim item = TryCast(component, BaseItem)
            If item IsNot Nothing Then item.Tooltip = text
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then m_Tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Message boxes: each Show shows a WinForms MessageBox and returns the user's answer.</summary>
    Public Class MessageBoxEx

        Public Sub New()
        End Sub

        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(BaseItem.StripHtml(text))
        End Function

        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return MessageBox.Show(BaseItem.StripHtml(text), caption)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(BaseItem.StripHtml(text), caption, buttons)
        End Function

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(BaseItem.StripHtml(text), caption, buttons, icon)
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(owner, BaseItem.StripHtml(text), caption, buttons, icon)
        End Function
    End Class

    ''' <summary>What a TaskDialog shows: title, icon, header, text and buttons.</summary>
    Public Class TaskDialogInfo
        Friend ReadOnly Title As String
        Friend ReadOnly Icon As eTaskDialogIcon
        Friend ReadOnly Header As String
        Friend ReadOnly Text As String
        Friend ReadOnly Buttons As eTaskDialogButton

        Public Sub New(title As String, taskDialogIcon As eTaskDialogIcon, header As String, text As String, dialogButtons As eTaskDialogButton)
            Me.Title = If(title, "")
            Me.Icon = taskDialogIcon
            Me.Header = If(header, "")
            Me.Text = If(text, "")
            Me.Buttons = dialogButtons
        End Sub
    End Class

    ''' <summary>Task dialogs, shown as a WinForms MessageBox; the answer is mapped back to eTaskDialogResult.</summary>
    Public NotInheritable Class TaskDialog
        Private Sub New()
        End Sub

        Public Shared Function Show(info As TaskDialogInfo) As eTaskDialogResult
            Return Show(Nothing, info)
        End Function

        Public Shared Function Show(owner As IWin32Window, info As TaskDialogInfo) As eTaskDialogResult
            If info Is Nothing Then Return eTaskDialogResult.None
            Dim body = BaseItem.StripHtml(info.Header)
            Dim more = BaseItem.StripHtml(info.Text).Trim()
            If more.Length > 0 Then body = If(body.Length > 0, body & vbCrLf & vbCrLf, "") & more
            Dim answer As DialogResult
            If owner Is Nothing Then
                answer = MessageBox.Show(body, info.Title, ToButtons(info.Buttons), ToIcon(info.Icon))
            Else
                answer = MessageBox.Show(owner, body, info.Title, ToButtons(info.Buttons), ToIcon(info.Icon))
            End If
            Select Case answer
                Case DialogResult.OK : Return eTaskDialogResult.Ok
                Case DialogResult.Yes : Return eTaskDialogResult.Yes
                Case DialogResult.No : Return eTaskDialogResult.No
                Case DialogResult.Cancel : Return eTaskDialogResult.Cancel
                Case Else : Return eTaskDialogResult.None
            End Select
        End Function

        Public Shared Function Show(title As String, icon As eTaskDialogIcon, header As String, text As String) As eTaskDialogResult
            Return Show(New TaskDialogInfo(title, icon, header, text, eTaskDialogButton.Ok))
        End Function

        Public Shared Function Show(title As String, icon As eTaskDialogIcon, header As String, text As String, buttons As eTaskDialogButton) As eTaskDialogResult
            Return Show(New TaskDialogInfo(title, icon, header, text, buttons))
        End Function

        Private Shared Function ToButtons(b As eTaskDialogButton) As MessageBoxButtons
            Dim yes = (b And eTaskDialogButton.Yes) <> 0, no = (b And eTaskDialogButton.No) <> 0, cancel = (b And eTaskDialogButton.Cancel) <> 0
            If yes AndAlso no Then Return If(cancel, MessageBoxButtons.YesNoCancel, MessageBoxButtons.YesNo)
            If cancel Then Return MessageBoxButtons.OKCancel
            Return MessageBoxButtons.OK
        End Function

        Private Shared Function ToIcon(i As eTaskDialogIcon) As MessageBoxIcon
            Select Case i
                Case eTaskDialogIcon.Information : Return MessageBoxIcon.Information
                Case eTaskDialogIcon.Help : Return MessageBoxIcon.Question
                Case eTaskDialogIcon.Delete : Return MessageBoxIcon.Warning
                Case eTaskDialogIcon.StopOrError : Return MessageBoxIcon.Error
                Case Else : Return MessageBoxIcon.None
            End Select
        End Function
    End Class

    ''' <summary>Toasts: a small borderless window with the message over the parent, closing itself after the timeout or on a click.</summary>
    Public NotInheritable Class ToastNotification
        Private Sub New()
        End Sub

        Private Const DefaultTimeout As Integer = 5000

        Public Shared Sub Show(parent As Control, message As String)
            Show(parent, message, DefaultTimeout, eToastPosition.BottomCenter)
        End Sub

        Public Shared Sub Show(parent As Control, message As String, toastPosition As eToastPosition)
            Show(parent, message, DefaultTimeout, toastPosition)
        End Sub

        Public Shared Sub Show(parent As Control, message As String, timeoutInterval As Integer, toastPosition As eToastPosition)
            Dim toast As New ToastForm(BaseItem.StripHtml(message), Math.Max(500, timeoutInterval))
            Dim area As Rectangle
            If parent IsNot Nothing AndAlso parent.IsHandleCreated AndAlso parent.Visible Then
                area = parent.RectangleToScreen(parent.ClientRectangle)
            Else
                area = Screen.PrimaryScreen.WorkingArea
            End If
            Dim s = toast.Size
            Dim x As Integer, y As Integer
            x = area.Left + (area.Width - s.Width) \ 2
            Select Case toastPosition
                Case eToastPosition.MiddleCenter : y = area.Top + (area.Height - s.Height) \ 2
                Case Else : y = area.Bottom - s.Height - 10
            End Select
            toast.Location = New Point(x, y)
            Dim owner = If(parent Is Nothing, Nothing, parent.FindForm())
            If owner IsNot Nothing AndAlso owner.Visible Then toast.Show(owner) Else toast.Show()
        End Sub

        Private Class ToastForm
            Inherits Form

            Private WithEvents m_Timer As New Timer()

            Public Sub New(message As String, timeout As Integer)
                FormBorderStyle = FormBorderStyle.None
                ShowInTaskbar = False
                TopMost = True
                StartPosition = FormStartPosition.Manual
                BackColor = Color.FromArgb(64, 64, 64)
                Dim l As New Label() With {.Text = message, .ForeColor = Color.White, .AutoSize = True,
                                           .MaximumSize = New Size(400, 0), .Location = New Point(12, 10)}
                Controls.Add(l)
                Size = New Size(l.PreferredSize.Width + 24, l.PreferredSize.Height + 20)
                AddHandler l.Click, Sub(s, e) Close()
                m_Timer.Interval = timeout
            End Sub

            Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
                Get
                    Return True
                End Get
            End Property

            Protected Overrides Sub OnShown(e As EventArgs)
                MyBase.OnShown(e)
                m_Timer.Start()
            End Sub

            Protected Overrides Sub OnClick(e As EventArgs)
                MyBase.OnClick(e)
                Close()
            End Sub

            Private Sub m_Timer_Tick(sender As Object, e As EventArgs) Handles m_Timer.Tick
                m_Timer.Stop()
                Close()
            End Sub

            Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
                m_Timer.Dispose()
                MyBase.OnFormClosed(e)
            End Sub
        End Class
    End Class

    ''' <summary>Keeps the application-wide style the designer chooses (not drawn).</summary>
    Public Class StyleManager
        Inherits Component

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ManagerStyle As eStyle
    End Class

End Namespace
