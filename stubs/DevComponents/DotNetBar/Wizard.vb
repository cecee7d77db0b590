' Stand-in for DevComponents DotNetBar: Wizard, WizardPage, WizardPageCollection, WizardPageChangeEventArgs.
' Own code written from the program's callers. The wizard shows one page at a time under a header (page title,
' description, image) and above Back / Next / Finish / Cancel / Help buttons that really move between the pages and
' raise NextButtonClick, FinishButtonClick and CancelButtonClick (a handler may set e.Cancel). Styles are kept, not drawn.

Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Class WizardPageChangeEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>The pages of a Wizard; adding a page puts it into the wizard.</summary>
    Public Class WizardPageCollection
        Inherits Collection(Of WizardPage)

        Private ReadOnly m_Owner As Wizard

        Friend Sub New(owner As Wizard)
            m_Owner = owner
        End Sub

        Public Sub AddRange(pages As WizardPage())
            If pages Is Nothing Then Return
            For Each p In pages
                Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As WizardPage)
            MyBase.InsertItem(index, item)
            m_Owner.PageAdded(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim p = Items(index)
            MyBase.RemoveItem(index)
            m_Owner.PageRemoved(p)
        End Sub

        Protected Overrides Sub ClearItems()
            Dim old = Items.ToList()
            MyBase.ClearItems()
            For Each p In old
                m_Owner.PageRemoved(p)
            Next
        End Sub
    End Class

    ''' <summary>One page of a Wizard.</summary>
    Public Class WizardPage
        Inherits Panel

        Private ReadOnly m_Style As New ElementStyle()
        Private ReadOnly m_StyleMouseDown As New ElementStyle()
        Private ReadOnly m_StyleMouseOver As New ElementStyle()
        Private m_InteriorPage As Boolean = True
        Private m_PageTitle As String = ""
        Private m_PageDescription As String = ""
        Private m_PageHeaderImage As Image
        Private m_NextButtonVisible As eWizardButtonState = eWizardButtonState.Auto
        Private m_NextButtonEnabled As eWizardButtonState = eWizardButtonState.Auto
        Private m_HelpButtonVisible As eWizardButtonState = eWizardButtonState.Auto

        Public Event NextButtonClick As CancelEventHandler
        Public Event AfterPageDisplayed(sender As Object, e As WizardPageChangeEventArgs)

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property AntiAlias As Boolean
        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2007

        Public ReadOnly Property Style As ElementStyle
            Get
                Return m_Style
            End Get
        End Property

        Public ReadOnly Property StyleMouseDown As ElementStyle
            Get
                Return m_StyleMouseDown
            End Get
        End Property

        Public ReadOnly Property StyleMouseOver As ElementStyle
            Get
                Return m_StyleMouseOver
            End Get
        End Property

        ''' <summary>True: the page sits under the wizard's header; False (welcome / last page): the page fills the header too.</summary>
        Public Property InteriorPage As Boolean
            Get
                Return m_InteriorPage
            End Get
            Set(value As Boolean)
                m_InteriorPage = value
                Changed()
            End Set
        End Property

        Public Property PageTitle As String
            Get
                Return m_PageTitle
            End Get
            Set(value As String)
                m_PageTitle = If(value, "")
                Changed()
            End Set
        End Property

        Public Property PageDescription As String
            Get
                Return m_PageDescription
            End Get
            Set(value As String)
                m_PageDescription = If(value, "")
                Changed()
            End Set
        End Property

        Public Property PageHeaderImage As Image
            Get
                Return m_PageHeaderImage
            End Get
            Set(value As Image)
                m_PageHeaderImage = value
                Changed()
            End Set
        End Property

        Public Property NextButtonVisible As eWizardButtonState
            Get
                Return m_NextButtonVisible
            End Get
            Set(value As eWizardButtonState)
                m_NextButtonVisible = value
                Changed()
            End Set
        End Property

        Public Property NextButtonEnabled As eWizardButtonState
            Get
                Return m_NextButtonEnabled
            End Get
            Set(value As eWizardButtonState)
                m_NextButtonEnabled = value
                Changed()
            End Set
        End Property

        Public Property HelpButtonVisible As eWizardButtonState
            Get
                Return m_HelpButtonVisible
            End Get
            Set(value As eWizardButtonState)
                m_HelpButtonVisible = value
                Changed()
            End Set
        End Property

        Friend Property Wizard As Wizard

        Private Sub Changed()
            If Wizard IsNot Nothing Then Wizard.PageChanged(Me)
        End Sub

        Friend Function RaiseNextButtonClick() As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent NextButtonClick(Me, e)
            Return Not e.Cancel
        End Function

        Friend Sub RaiseAfterPageDisplayed()
            RaiseEvent AfterPageDisplayed(Me, New WizardPageChangeEventArgs())
        End Sub
    End Class

    ''' <summary>A wizard: one page at a time, a header and the Back / Next / Finish / Cancel / Help buttons.</summary>
    Public Class Wizard
        Inherits UserControl

        Private Const FooterHeight As Integer = 46

        Private ReadOnly m_Pages As WizardPageCollection
        Private ReadOnly m_HeaderStyle As New ElementStyle()
        Private ReadOnly m_FooterStyle As New ElementStyle()
        Private ReadOnly m_Back As New Button() With {.Text = "< Back"}
        Private ReadOnly m_Next As New Button() With {.Text = "Next >"}
        Private ReadOnly m_Finish As New Button() With {.Text = "Finish"}
        Private ReadOnly m_Cancel As New Button() With {.Text = "Cancel"}
        Private ReadOnly m_Help As New Button() With {.Text = "Help"}
        Private m_Selected As WizardPage
        Private m_HeaderHeight As Integer = 60
        Private m_HelpButtonVisible As Boolean = True
        Private m_FinishButtonAlwaysVisible As Boolean

        Public Event CancelButtonClick As CancelEventHandler
        Public Event FinishButtonClick As CancelEventHandler

        Public Sub New()
            MyBase.New()
            m_Pages = New WizardPageCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            For Each b In {m_Back, m_Next, m_Finish, m_Cancel, m_Help}
                b.Size = New Size(75, 23)
                Controls.Add(b)
            Next
            m_Back.TabIndex = 1 : m_Next.TabIndex = 2 : m_Finish.TabIndex = 3 : m_Cancel.TabIndex = 4 : m_Help.TabIndex = 5
            AddHandler m_Back.Click, Sub(s, e) GoBack()
            AddHandler m_Next.Click, Sub(s, e) GoNext()
            AddHandler m_Finish.Click, Sub(s, e) RaiseFinish()
            AddHandler m_Cancel.Click, Sub(s, e) RaiseCancel()
            UpdateButtons()
        End Sub

        Public ReadOnly Property WizardPages As WizardPageCollection
            Get
                Return m_Pages
            End Get
        End Property

        Public ReadOnly Property HeaderStyle As ElementStyle
            Get
                Return m_HeaderStyle
            End Get
        End Property

        Public ReadOnly Property FooterStyle As ElementStyle
            Get
                Return m_FooterStyle
            End Get
        End Property

        Public Property LicenseKey As String = ""
        Public Property ButtonStyle As eWizardStyle
        Public Property FormAcceptButton As eWizardFormAcceptButton
        Public Property HeaderCaptionFont As Font
        Public Property HeaderDescriptionFont As Font
        Public Property HeaderDescriptionIndent As Integer = 16
        Public Property HeaderDescriptionVisible As Boolean = True
        Public Property HeaderImageAlignment As eWizardTitleImageAlignment = eWizardTitleImageAlignment.Right
        Public Property HeaderImageSize As Size = New Size(48, 48)
        Public Property HeaderTitleIndent As Integer = 8

        Public Property HeaderHeight As Integer
            Get
                Return m_HeaderHeight
            End Get
            Set(value As Integer)
                m_HeaderHeight = Math.Max(0, value)
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public Property CancelButtonText As String
            Get
                Return m_Cancel.Text
            End Get
            Set(value As String)
                m_Cancel.Text = value
            End Set
        End Property

        Public Property HelpButtonText As String
            Get
                Return m_Help.Text
            End Get
            Set(value As String)
                m_Help.Text = value
            End Set
        End Property

        Public Property HelpButtonVisible As Boolean
            Get
                Return m_HelpButtonVisible
            End Get
            Set(value As Boolean)
                m_HelpButtonVisible = value
                UpdateButtons()
            End Set
        End Property

        Public Property FinishButtonAlwaysVisible As Boolean
            Get
                Return m_FinishButtonAlwaysVisible
            End Get
            Set(value As Boolean)
                m_FinishButtonAlwaysVisible = value
                UpdateButtons()
            End Set
        End Property

        Public Property FinishButtonTabIndex As Integer
            Get
                Return m_Finish.TabIndex
            End Get
            Set(value As Integer)
                m_Finish.TabIndex = value
            End Set
        End Property

        Public Property BackButtonWidth As Integer
            Get
                Return m_Back.Width
            End Get
            Set(value As Integer)
                m_Back.Width = value
                PerformLayout()
            End Set
        End Property

        Public Property NextButtonWidth As Integer
            Get
                Return m_Next.Width
            End Get
            Set(value As Integer)
                m_Next.Width = value
                PerformLayout()
            End Set
        End Property

        Public Property FinishButtonWidth As Integer
            Get
                Return m_Finish.Width
            End Get
            Set(value As Integer)
                m_Finish.Width = value
                PerformLayout()
            End Set
        End Property

        Public Property CancelButtonWidth As Integer
            Get
                Return m_Cancel.Width
            End Get
            Set(value As Integer)
                m_Cancel.Width = value
                PerformLayout()
            End Set
        End Property

        Public Property HelpButtonWidth As Integer
            Get
                Return m_Help.Width
            End Get
            Set(value As Integer)
                m_Help.Width = value
                PerformLayout()
            End Set
        End Property

        ''' <summary>The page shown; setting it shows that page and raises its AfterPageDisplayed.</summary>
        Public Property SelectedPage As WizardPage
            Get
                Return m_Selected
            End Get
            Set(value As WizardPage)
                ShowPage(value)
            End Set
        End Property

        Private Sub ShowPage(page As WizardPage)
            If page Is Nothing OrElse Not m_Pages.Contains(page) Then Return
            Dim changed = page IsNot m_Selected
            m_Selected = page
            For Each p In m_Pages
                p.Visible = (p Is page)
            Next
            PerformLayout()
            UpdateButtons()
            Invalidate()
            If changed Then page.RaiseAfterPageDisplayed()
        End Sub

        Friend Sub PageAdded(page As WizardPage)
            page.Wizard = Me
            page.Visible = False
            If Not Controls.Contains(page) Then Controls.Add(page)
            If m_Selected Is Nothing Then
                m_Selected = page
                page.Visible = True
            End If
            PerformLayout()
            UpdateButtons()
        End Sub

        Friend Sub PageRemoved(page As WizardPage)
            page.Wizard = Nothing
            Controls.Remove(page)
            If page Is m_Selected Then
                m_Selected = Nothing
                If m_Pages.Count > 0 Then ShowPage(m_Pages(0))
            End If
            UpdateButtons()
        End Sub

        Friend Sub PageChanged(page As WizardPage)
            If page IsNot m_Selected Then Return
            PerformLayout()
            UpdateButtons()
            Invalidate()
        End Sub

        Private ReadOnly Property SelectedIndex As Integer
            Get
                Return If(m_Selected Is Nothing, -1, m_Pages.IndexOf(m_Selected))
            End Get
        End Property

        Private Shared Function State(value As eWizardButtonState, auto As Boolean) As Boolean
            Select Case value
                Case eWizardButtonState.True : Return True
                Case eWizardButtonState.False : Return False
                Case Else : Return auto
            End Select
        End Function

        Private Sub UpdateButtons()
            Dim i = SelectedIndex
            Dim hasNext = i >= 0 AndAlso i < m_Pages.Count - 1
            Dim isLast = i >= 0 AndAlso i = m_Pages.Count - 1
            m_Back.Enabled = i > 0
            If m_Selected Is Nothing Then
                m_Next.Visible = hasNext
                m_Next.Enabled = hasNext
                m_Help.Visible = m_HelpButtonVisible
            Else
                m_Next.Visible = State(m_Selected.NextButtonVisible, True)
                m_Next.Enabled = State(m_Selected.NextButtonEnabled, hasNext)
                m_Help.Visible = State(m_Selected.HelpButtonVisible, m_HelpButtonVisible)
            End If
            m_Finish.Visible = m_FinishButtonAlwaysVisible OrElse isLast OrElse m_Pages.Count = 0
            m_Finish.Enabled = True
            PerformLayout()
        End Sub

        Private Sub GoNext()
            Dim i = SelectedIndex
            If i < 0 OrElse i >= m_Pages.Count - 1 Then Return
            If Not m_Selected.RaiseNextButtonClick() Then Return
            ShowPage(m_Pages(i + 1))
        End Sub

        Private Sub GoBack()
            Dim i = SelectedIndex
            If i > 0 Then ShowPage(m_Pages(i - 1))
        End Sub

        Private Sub RaiseFinish()
            RaiseEvent FinishButtonClick(Me, New CancelEventArgs())
        End Sub

        Private Sub RaiseCancel()
            RaiseEvent CancelButtonClick(Me, New CancelEventArgs())
        End Sub

        Private ReadOnly Property ShowsHeader As Boolean
            Get
                Return m_Selected Is Nothing OrElse m_Selected.InteriorPage
            End Get
        End Property

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim w = ClientSize.Width, h = ClientSize.Height
            Dim top = If(ShowsHeader, m_HeaderHeight, 0)
            If m_Selected IsNot Nothing Then m_Selected.Bounds = New Rectangle(0, top, w, Math.Max(0, h - FooterHeight - top))
            ' Buttons from the right: Help, Cancel, Finish, Next, Back.
            Dim x = w - 8
            Dim y = h - FooterHeight + (FooterHeight - 23) \ 2
            For Each b In {m_Help, m_Cancel, m_Finish, m_Next, m_Back}
                If Not b.Visible Then Continue For
                x -= b.Width
                b.Location = New Point(x, y)
                x -= If(b Is m_Cancel OrElse b Is m_Help, 10, 4)
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim w = ClientSize.Width, h = ClientSize.Height
            Dim footer = New Rectangle(0, h - FooterHeight, w, FooterHeight)
            e.Graphics.DrawLine(SystemPens.ControlDark, footer.Left, footer.Top, footer.Right, footer.Top)
            If Not ShowsHeader OrElse m_Selected Is Nothing OrElse m_HeaderHeight <= 0 Then Return
            Dim header = New Rectangle(0, 0, w, m_HeaderHeight)
            Using b As New SolidBrush(If(m_HeaderStyle.BackColor.IsEmpty, SystemColors.Window, m_HeaderStyle.BackColor))
                e.Graphics.FillRectangle(b, header)
            End Using
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, header.Bottom - 1, w, header.Bottom - 1)
            Dim textLeft = HeaderTitleIndent, textRight = w - 8
            Dim img = m_Selected.PageHeaderImage
            If img IsNot Nothing Then
                Dim s = HeaderImageSize
                Dim ix = If(HeaderImageAlignment = eWizardTitleImageAlignment.Left, 8, w - s.Width - 8)
                e.Graphics.DrawImage(img, New Rectangle(ix, Math.Max(0, (m_HeaderHeight - s.Height) \ 2), s.Width, s.Height))
                If HeaderImageAlignment = eWizardTitleImageAlignment.Left Then textLeft += s.Width + 8 Else textRight -= s.Width + 8
            End If
            Dim boldFont As Font = Nothing
            Dim titleFont = HeaderCaptionFont
            If titleFont Is Nothing Then boldFont = New Font(Font, FontStyle.Bold) : titleFont = boldFont
            Dim titleSize = TextRenderer.MeasureText(m_Selected.PageTitle, titleFont)
            TextRenderer.DrawText(e.Graphics, m_Selected.PageTitle, titleFont, New Rectangle(textLeft, 8, textRight - textLeft, titleSize.Height), ForeColor,
                                  TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            If boldFont IsNot Nothing Then boldFont.Dispose()
            If HeaderDescriptionVisible Then
                Dim dl = textLeft + HeaderDescriptionIndent
                TextRenderer.DrawText(e.Graphics, m_Selected.PageDescription, If(HeaderDescriptionFont, Font),
                                      New Rectangle(dl, 8 + titleSize.Height + 2, textRight - dl, m_HeaderHeight - titleSize.Height - 12), ForeColor,
                                      TextFormatFlags.Left Or TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis)
            End If
        End Sub
    End Class

End Namespace
