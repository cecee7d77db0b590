' Stand-in for DevComponents DotNetBar: ButtonX, LabelX, ColorPickerButton, RoundRectangleShapeDescriptor and AdvPropertyGrid.
' Own code written from the program's callers, on the WinForms Button, Label and PropertyGrid. Colour tables, styles
' and shapes are kept, not drawn.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>The corner shape of a ButtonX (kept, not drawn).</summary>
    Public Class RoundRectangleShapeDescriptor
        Public Sub New()
            Me.New(2)
        End Sub

        Public Sub New(cornerSize As Integer)
        End Sub
    End Class

    ''' <summary>
    ''' A WinForms button. AutoCheckOnClick toggles Checked on each click; with SubItems a click opens them as a
    ''' drop-down menu (and their own Click events fire) instead of raising the button's Click.
    ''' </summary>
    Public Class ButtonX
        Inherits Button

        Friend Shared ReadOnly SharedTip As New ToolTip()

        Private ReadOnly m_SubItems As New SubItemsCollection(Nothing)
        Private ReadOnly m_ColorScheme As New ColorScheme()
        Private m_ImagePosition As eImagePosition = eImagePosition.Left
        Private m_TextAlignment As eButtonTextAlignment = eButtonTextAlignment.Center
        Private m_Tooltip As String = ""
        Private m_Popup As ContextMenuStrip

        Public Sub New()
            MyBase.New()
            m_SubItems.ContainerControl = Me
        End Sub

        Public Property AutoCheckOnClick As Boolean
        Public Property Checked As Boolean
        Public Property ColorTable As eButtonColor
        Public Property FocusCuesEnabled As Boolean = True
        Public Property PressedImage As Image
        Public Property Shape As RoundRectangleShapeDescriptor
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.Office2007

        Public ReadOnly Property ColorScheme As ColorScheme
            Get
                Return m_ColorScheme
            End Get
        End Property

        Public ReadOnly Property SubItems As SubItemsCollection
            Get
                Return m_SubItems
            End Get
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return m_ImagePosition
            End Get
            Set(value As eImagePosition)
                m_ImagePosition = value
                Select Case value
                    Case eImagePosition.Top : TextImageRelation = TextImageRelation.ImageAboveText
                    Case eImagePosition.Bottom : TextImageRelation = TextImageRelation.TextAboveImage
                    Case eImagePosition.Right : TextImageRelation = TextImageRelation.TextBeforeImage
                    Case Else : TextImageRelation = TextImageRelation.ImageBeforeText
                End Select
            End Set
        End Property

        Public Property TextAlignment As eButtonTextAlignment
            Get
                Return m_TextAlignment
            End Get
            Set(value As eButtonTextAlignment)
                m_TextAlignment = value
                Select Case value
                    Case eButtonTextAlignment.Left : TextAlign = ContentAlignment.MiddleLeft
                    Case Else : TextAlign = ContentAlignment.MiddleCenter
                End Select
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return m_Tooltip
            End Get
            Set(value As String)
                m_Tooltip = If(value, "")
                SharedTip.SetToolTip(Me, m_Tooltip)
            End Set
        End Property

        Protected Overrides ReadOnly Property ShowFocusCues As Boolean
            Get
                Return FocusCuesEnabled AndAlso MyBase.ShowFocusCues
            End Get
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If AutoCheckOnClick Then Checked = Not Checked
            If m_SubItems.Any(Function(it) it.Visible) Then
                ShowSubItems()
            Else
                MyBase.OnClick(e)
            End If
        End Sub

        ''' <summary>Opens the sub-items as a drop-down menu under the button.</summary>
        Private Sub ShowSubItems()
            If m_Popup Is Nothing Then
                m_Popup = New ContextMenuStrip()
                ItemMenus.KeepOpenForItems(m_Popup)
            End If
            m_Popup.Items.Clear()
            ItemMenus.Fill(m_Popup.Items, m_SubItems)
            If m_Popup.Items.Count > 0 Then m_Popup.Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso m_Popup IsNot Nothing Then m_Popup.Dispose() : m_Popup = Nothing
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A WinForms label that shows DotNetBar's text markup as plain text, aligned by TextAlignment / TextLineAlignment.</summary>
    Public Class LabelX
        Inherits Label

        Private ReadOnly m_BackgroundStyle As New ElementStyle()
        Private m_TextAlignment As StringAlignment = StringAlignment.Near
        Private m_TextLineAlignment As StringAlignment = StringAlignment.Center
        Private m_WordWrap As Boolean
        Private m_ImagePosition As eImagePosition = eImagePosition.Left

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property BorderSide As eBorderSide = eBorderSide.All
        Public Property BorderType As eBorderType = eBorderType.None
        Public Property Style As eDotNetBarStyle = eDotNetBarStyle.Office2007

        Public ReadOnly Property BackgroundStyle As ElementStyle
            Get
                Return m_BackgroundStyle
            End Get
        End Property

        Public Property TextAlignment As StringAlignment
            Get
                Return m_TextAlignment
            End Get
            Set(value As StringAlignment)
                m_TextAlignment = value
                Invalidate()
            End Set
        End Property

        Public Property TextLineAlignment As StringAlignment
            Get
                Return m_TextLineAlignment
            End Get
            Set(value As StringAlignment)
                m_TextLineAlignment = value
                Invalidate()
            End Set
        End Property

        Public Property WordWrap As Boolean
            Get
                Return m_WordWrap
            End Get
            Set(value As Boolean)
                m_WordWrap = value
                Invalidate()
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return m_ImagePosition
            End Get
            Set(value As eImagePosition)
                m_ImagePosition = value
                Invalidate()
            End Set
        End Property

        Public Property PaddingLeft As Integer
            Get
                Return Padding.Left
            End Get
            Set(value As Integer)
                Padding = New Padding(value, Padding.Top, Padding.Right, Padding.Bottom)
            End Set
        End Property

        Public Property PaddingTop As Integer
            Get
                Return Padding.Top
            End Get
            Set(value As Integer)
                Padding = New Padding(Padding.Left, value, Padding.Right, Padding.Bottom)
            End Set
        End Property

        Public Property PaddingRight As Integer
            Get
                Return Padding.Right
            End Get
            Set(value As Integer)
                Padding = New Padding(Padding.Left, Padding.Top, value, Padding.Bottom)
            End Set
        End Property

        Public Property PaddingBottom As Integer
            Get
                Return Padding.Bottom
            End Get
            Set(value As Integer)
                Padding = New Padding(Padding.Left, Padding.Top, Padding.Right, value)
            End Set
        End Property

        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Dim s = TextRenderer.MeasureText(BaseItem.StripHtml(Text), Font)
            If Image IsNot Nothing Then
                If m_ImagePosition = eImagePosition.Top OrElse m_ImagePosition = eImagePosition.Bottom Then
                    s = New Size(Math.Max(s.Width, Image.Width), s.Height + Image.Height + 2)
                Else
                    s = New Size(s.Width + Image.Width + 2, Math.Max(s.Height, Image.Height))
                End If
            End If
            Return New Size(s.Width + Padding.Horizontal, s.Height + Padding.Vertical)
        End Function

        ''' <summary>Draws the image on the ImagePosition side and the text (markup removed) in the rest.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim r = New Rectangle(Padding.Left, Padding.Top, ClientSize.Width - Padding.Horizontal, ClientSize.Height - Padding.Vertical)
            Dim img = Image
            If img IsNot Nothing Then
                Dim ir As Rectangle
                Select Case m_ImagePosition
                    Case eImagePosition.Top
                        ir = New Rectangle(r.Left + (r.Width - img.Width) \ 2, r.Top, img.Width, img.Height)
                        r = New Rectangle(r.Left, r.Top + img.Height + 2, r.Width, r.Height - img.Height - 2)
                    Case eImagePosition.Bottom
                        ir = New Rectangle(r.Left + (r.Width - img.Width) \ 2, r.Bottom - img.Height, img.Width, img.Height)
                        r = New Rectangle(r.Left, r.Top, r.Width, r.Height - img.Height - 2)
                    Case eImagePosition.Right
                        ir = New Rectangle(r.Right - img.Width, r.Top + (r.Height - img.Height) \ 2, img.Width, img.Height)
                        r = New Rectangle(r.Left, r.Top, r.Width - img.Width - 2, r.Height)
                    Case Else
                        ir = New Rectangle(r.Left, r.Top + (r.Height - img.Height) \ 2, img.Width, img.Height)
                        r = New Rectangle(r.Left + img.Width + 2, r.Top, r.Width - img.Width - 2, r.Height)
                End Select
                e.Graphics.DrawImage(img, ir)
            End If
            Dim text = BaseItem.StripHtml(Me.Text)
            If String.IsNullOrEmpty(text) Then Return
            Using sf As New StringFormat()
                sf.Alignment = m_TextAlignment
                sf.LineAlignment = m_TextLineAlignment
                sf.Trimming = StringTrimming.EllipsisCharacter
                If Not m_WordWrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                Using b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                    e.Graphics.DrawString(text, Font, b, r, sf)
                End Using
            End Using
        End Sub
    End Class

    ''' <summary>A button that lets the user pick a colour (WinForms ColorDialog) and raises SelectedColorChanged.</summary>
    Public Class ColorPickerButton
        Inherits ButtonX

        Private m_SelectedColor As Color = Color.Empty
        Private m_SelectedColorImageRectangle As Rectangle = Rectangle.Empty

        Public Event SelectedColorChanged As EventHandler

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property SelectedColor As Color
            Get
                Return m_SelectedColor
            End Get
            Set(value As Color)
                If value = m_SelectedColor Then Return
                m_SelectedColor = value
                Invalidate()
                RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Where on the button the selected colour is shown.</summary>
        Public Property SelectedColorImageRectangle As Rectangle
            Get
                Return m_SelectedColorImageRectangle
            End Get
            Set(value As Rectangle)
                m_SelectedColorImageRectangle = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            Using dlg As New ColorDialog()
                If Not m_SelectedColor.IsEmpty Then dlg.Color = m_SelectedColor
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then SelectedColor = dlg.Color
            End Using
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            If m_SelectedColor.IsEmpty OrElse m_SelectedColorImageRectangle.IsEmpty Then Return
            Dim r = m_SelectedColorImageRectangle
            If Image IsNot Nothing Then
                ' The rectangle is given within the image; the image is drawn where ButtonBase puts it.
                Dim x = (Width - Image.Width) \ 2, y = (Height - Image.Height) \ 2
                If TextImageRelation = TextImageRelation.ImageAboveText AndAlso Text.Length > 0 Then y = 4
                r.Offset(x, y)
            End If
            Using b As New SolidBrush(m_SelectedColor)
                pevent.Graphics.FillRectangle(b, r)
            End Using
        End Sub
    End Class

    ''' <summary>A WinForms PropertyGrid with a help panel under it that shows the selected property's description.</summary>
    Public Class AdvPropertyGrid
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_Grid As New PropertyGrid()
        Private ReadOnly m_HelpPanel As New Panel()
        Private ReadOnly m_HelpLabel As New Label()
        Private ReadOnly m_Splitter As New ExpandableSplitter()
        Private m_HelpType As ePropertyGridHelpType = ePropertyGridHelpType.Panel
        Private m_PropertySort As ePropertySort = ePropertySort.Categorized

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            m_Grid.Dock = DockStyle.Fill
            m_Grid.HelpVisible = False
            m_HelpLabel.Dock = DockStyle.Fill
            m_HelpLabel.Padding = New Padding(4)
            m_HelpPanel.Dock = DockStyle.Bottom
            m_HelpPanel.Height = 60
            m_HelpPanel.Controls.Add(m_HelpLabel)
            m_Splitter.Dock = DockStyle.Bottom
            Controls.Add(m_Grid)
            Controls.Add(m_Splitter)
            Controls.Add(m_HelpPanel)
            AddHandler m_Grid.SelectedGridItemChanged, AddressOf Grid_SelectedGridItemChanged
        End Sub

        Public Property SelectedObject As Object
            Get
                Return m_Grid.SelectedObject
            End Get
            Set(value As Object)
                m_Grid.SelectedObject = value
                m_HelpLabel.Text = ""
            End Set
        End Property

        Public ReadOnly Property HelpPanel As Panel
            Get
                Return m_HelpPanel
            End Get
        End Property

        Public ReadOnly Property HelpExpandableSplitter As ExpandableSplitter
            Get
                Return m_Splitter
            End Get
        End Property

        Public Property HelpType As ePropertyGridHelpType
            Get
                Return m_HelpType
            End Get
            Set(value As ePropertyGridHelpType)
                m_HelpType = value
                m_HelpPanel.Visible = (value = ePropertyGridHelpType.Panel)
                m_Splitter.Visible = m_HelpPanel.Visible
            End Set
        End Property

        Public Property PropertySort As ePropertySort
            Get
                Return m_PropertySort
            End Get
            Set(value As ePropertySort)
                m_PropertySort = value
                Select Case value
                    Case ePropertySort.Categorized : m_Grid.PropertySort = System.Windows.Forms.PropertySort.Categorized
                    Case Else : m_Grid.PropertySort = System.Windows.Forms.PropertySort.NoSort
                End Select
            End Set
        End Property

        Public Property GridLinesColor As Color
            Get
                Return m_Grid.LineColor
            End Get
            Set(value As Color)
                m_Grid.LineColor = value
            End Set
        End Property

        Public Property ToolbarVisible As Boolean
            Get
                Return m_Grid.ToolbarVisible
            End Get
            Set(value As Boolean)
                m_Grid.ToolbarVisible = value
            End Set
        End Property

        ''' <summary>The WinForms grid has no search box; the setting is kept.</summary>
        Public Property SearchBoxVisible As Boolean

        Private Sub Grid_SelectedGridItemChanged(sender As Object, e As SelectedGridItemChangedEventArgs)
            Dim item = e.NewSelection
            If item Is Nothing OrElse item.PropertyDescriptor Is Nothing Then
                m_HelpLabel.Text = ""
            Else
                m_HelpLabel.Text = item.Label & vbCrLf & item.PropertyDescriptor.Description
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
