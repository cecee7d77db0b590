' Stand-in for DevComponents DotNetBar (DevComponents.DotNetBar.Controls: slider, drop-down text box,
' warning box, masked text box). Own code written from the callers. Each control is built from WinForms
' controls (track bar and label, text box, masked text box, buttons) and passes their events on.

Imports System.ComponentModel
Imports DevComponents.DotNetBar
Imports DevComponents.Editors

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A track bar with a label (Text) beside it.</summary>
    <DefaultEvent("ValueChanged")>
    Public Class Slider
        Inherits Control

        Private ReadOnly _bar As New TrackBar With {.AutoSize = False, .Dock = DockStyle.Fill, .TickStyle = TickStyle.None, .Minimum = 0, .Maximum = 100}
        Private ReadOnly _label As New Label With {.AutoSize = False, .Dock = DockStyle.Left, .Width = 38, .TextAlign = ContentAlignment.MiddleLeft}
        Private _labelPosition As eSliderLabelPosition = eSliderLabelPosition.Left

        Public Event ValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            SetStyle(ControlStyles.Selectable, False)
            Controls.Add(_bar)
            Controls.Add(_label)
            AddHandler _bar.ValueChanged, Sub(s, e) RaiseEvent ValueChanged(Me, EventArgs.Empty)
            ChildEvents.Wire(_bar, AddressOf OnMouseDown, AddressOf OnMouseUp, AddressOf OnClick, AddressOf OnGotFocus, AddressOf OnLostFocus)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        Public Property Style As eDotNetBarStyle

        Public Property FocusCuesEnabled As Boolean = True

        Public Property Minimum As Integer
            Get
                Return _bar.Minimum
            End Get
            Set(value As Integer)
                _bar.Minimum = value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _bar.Maximum
            End Get
            Set(value As Integer)
                _bar.Maximum = value
            End Set
        End Property

        ''' <summary>The value, kept within Minimum..Maximum.</summary>
        Public Property Value As Integer
            Get
                Return _bar.Value
            End Get
            Set(value As Integer)
                _bar.Value = Math.Max(_bar.Minimum, Math.Min(_bar.Maximum, value))
            End Set
        End Property

        ''' <summary>The amount a key press or click moves the value.</summary>
        Public Property [Step] As Integer
            Get
                Return _bar.SmallChange
            End Get
            Set(value As Integer)
                _bar.SmallChange = Math.Max(1, value)
                _bar.LargeChange = Math.Max(1, value)
            End Set
        End Property

        Public Property TextColor As Color
            Get
                Return _label.ForeColor
            End Get
            Set(value As Color)
                _label.ForeColor = value
            End Set
        End Property

        Public Property LabelWidth As Integer
            Get
                Return _label.Width
            End Get
            Set(value As Integer)
                _label.Width = value
            End Set
        End Property

        Public Property LabelPosition As eSliderLabelPosition
            Get
                Return _labelPosition
            End Get
            Set(value As eSliderLabelPosition)
                _labelPosition = value
                Select Case value
                    Case eSliderLabelPosition.Right, eSliderLabelPosition.Far : _label.Dock = DockStyle.Right
                    Case eSliderLabelPosition.Top : _label.Dock = DockStyle.Top
                    Case Else : _label.Dock = DockStyle.Left
                End Select
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            _label.Text = Text
            MyBase.OnTextChanged(e)
        End Sub


        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(150, 23)
            End Get
        End Property
    End Class

    ''' <summary>A text box with buttons and a drop-down part (DropDownControl) that opens under it.</summary>
    Public Class TextBoxDropDown
        Inherits Control

        Private ReadOnly _box As New System.Windows.Forms.TextBox With {.Dock = DockStyle.Fill}
        Private ReadOnly _buttons As ButtonStrip
        Private _dropDownControl As Control
        Private _popup As ToolStripDropDown

        Public Event ButtonCustomClick As EventHandler
        Public Event ButtonCustom2Click As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            SetStyle(ControlStyles.Selectable, False)
            Controls.Add(_box)
            Height = _box.PreferredHeight
            _buttons = New ButtonStrip(Me)
            ButtonClear = _buttons.Add("x", AddressOf Clear)
            ButtonCustom = _buttons.Add("...", AddressOf RaiseButtonCustomClick)
            ButtonCustom2 = _buttons.Add("...", AddressOf RaiseButtonCustom2Click)
            ButtonDropDown = _buttons.Add("v", Sub() IsPopupOpen = Not IsPopupOpen)
            AddHandler _box.TextChanged, Sub(s, e) OnTextChanged(e)
            AddHandler _box.DragEnter, Sub(s, e) OnDragEnter(e)
            AddHandler _box.DragDrop, Sub(s, e) OnDragDrop(e)
            ChildEvents.Wire(_box, AddressOf OnMouseDown, AddressOf OnMouseUp, AddressOf OnClick, AddressOf OnGotFocus, AddressOf OnLostFocus)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonClear As InputButtonSettings

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonCustom As InputButtonSettings

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonCustom2 As InputButtonSettings

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonDropDown As InputButtonSettings

        Public Property Style As eDotNetBarStyle

        Public Property WatermarkText As String = ""

        Public Overrides Property Text As String
            Get
                Return _box.Text
            End Get
            Set(value As String)
                _box.Text = value
            End Set
        End Property

        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(value As Boolean)
                MyBase.AllowDrop = value
                _box.AllowDrop = value
            End Set
        End Property

        Public ReadOnly Property AutoCompleteCustomSource As AutoCompleteStringCollection
            Get
                Return _box.AutoCompleteCustomSource
            End Get
        End Property

        Public Property AutoCompleteMode As AutoCompleteMode
            Get
                Return _box.AutoCompleteMode
            End Get
            Set(value As AutoCompleteMode)
                _box.AutoCompleteMode = value
            End Set
        End Property

        Public Property AutoCompleteSource As AutoCompleteSource
            Get
                Return _box.AutoCompleteSource
            End Get
            Set(value As AutoCompleteSource)
                _box.AutoCompleteSource = value
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _box.CharacterCasing
            End Get
            Set(value As CharacterCasing)
                _box.CharacterCasing = value
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                Return _box.SelectionLength
            End Get
            Set(value As Integer)
                _box.SelectionLength = value
            End Set
        End Property

        Public Property TextAlign As HorizontalAlignment
            Get
                Return _box.TextAlign
            End Get
            Set(value As HorizontalAlignment)
                _box.TextAlign = value
            End Set
        End Property

        Public Sub Clear()
            _box.Clear()
        End Sub

        ''' <summary>The control shown in the drop-down part.</summary>
        Public Property DropDownControl As Control
            Get
                Return _dropDownControl
            End Get
            Set(value As Control)
                IsPopupOpen = False
                _dropDownControl = value
                If _popup IsNot Nothing Then
                    _popup.Items.Clear()
                    _popup.Dispose()
                    _popup = Nothing
                End If
            End Set
        End Property

        ''' <summary>Opens or closes the drop-down part.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property IsPopupOpen As Boolean
            Get
                Return _popup IsNot Nothing AndAlso _popup.Visible
            End Get
            Set(value As Boolean)
                If value = IsPopupOpen Then Return
                If Not value Then
                    _popup.Close()
                    Return
                End If
                If _dropDownControl Is Nothing Then Return
                If _popup Is Nothing Then
                    _popup = New ToolStripDropDown With {.AutoSize = True, .Padding = Padding.Empty}
                    _popup.Items.Add(New ToolStripControlHost(_dropDownControl) With {.AutoSize = False, .Size = _dropDownControl.Size, .Margin = Padding.Empty, .Padding = Padding.Empty})
                End If
                _popup.Show(Me, New Point(0, Height))
            End Set
        End Property

        Public Sub CloseDropDown()
            IsPopupOpen = False
        End Sub

        Private Sub RaiseButtonCustomClick()
            RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
        End Sub

        Private Sub RaiseButtonCustom2Click()
            RaiseEvent ButtonCustom2Click(Me, EventArgs.Empty)
        End Sub


        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property
    End Class

    ''' <summary>A bar with an image, a message (Text), an options button and a close button that hides the bar.</summary>
    Public Class WarningBox
        Inherits System.Windows.Forms.Panel

        Private ReadOnly _picture As New PictureBox With {.Dock = DockStyle.Left, .Width = 24, .SizeMode = PictureBoxSizeMode.CenterImage, .Visible = False}
        Private ReadOnly _message As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft, .AutoEllipsis = True}
        Private ReadOnly _options As New Button With {.Dock = DockStyle.Right, .AutoSize = True, .Text = "Options...", .FlatStyle = FlatStyle.Flat}
        Private ReadOnly _close As New Button With {.Dock = DockStyle.Right, .Width = 22, .Text = "x", .FlatStyle = FlatStyle.Flat}
        Private ReadOnly _timer As New Timer()

        Public Sub New()
            Controls.Add(_message)
            Controls.Add(_picture)
            Controls.Add(_options)
            Controls.Add(_close)
            AddHandler _close.Click, Sub(s, e) Hide()
            AddHandler _timer.Tick, Sub(s, e)
                                        _timer.Stop()
                                        Hide()
                                    End Sub
        End Sub

        Public Property Image As Image
            Get
                Return _picture.Image
            End Get
            Set(value As Image)
                _picture.Image = value
                _picture.Visible = value IsNot Nothing
            End Set
        End Property

        Public Property CloseButtonVisible As Boolean
            Get
                Return _close.Visible
            End Get
            Set(value As Boolean)
                _close.Visible = value
            End Set
        End Property

        Public Property OptionsButtonVisible As Boolean
            Get
                Return _options.Visible
            End Get
            Set(value As Boolean)
                _options.Visible = value
            End Set
        End Property

        Public Property OptionsText As String
            Get
                Return _options.Text
            End Get
            Set(value As String)
                _options.Text = value
            End Set
        End Property

        ''' <summary>Seconds after which a shown box hides itself; 0 keeps it.</summary>
        Public Property AutoCloseTimeout As Integer

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            _message.Text = BaseItem.StripHtml(Text)
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            _timer.Stop()
            If Visible AndAlso AutoCloseTimeout > 0 Then
                _timer.Interval = AutoCloseTimeout * 1000
                _timer.Start()
            End If
            MyBase.OnVisibleChanged(e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>A masked text box with clear and custom buttons.</summary>
    Public Class MaskedTextBoxAdv
        Inherits Control

        Private ReadOnly _box As New MaskedTextBox With {.Dock = DockStyle.Fill}
        Private ReadOnly _buttons As ButtonStrip

        Public Event ButtonCustomClick As EventHandler
        Public Event ButtonCustom2Click As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            SetStyle(ControlStyles.Selectable, False)
            Controls.Add(_box)
            Height = _box.PreferredHeight
            _buttons = New ButtonStrip(Me)
            ButtonClear = _buttons.Add("x", Sub() _box.Clear())
            ButtonCustom = _buttons.Add("...", AddressOf RaiseButtonCustomClick)
            ButtonCustom2 = _buttons.Add("...", AddressOf RaiseButtonCustom2Click)
            AddHandler _box.TextChanged, Sub(s, e) OnTextChanged(e)
            AddHandler _box.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler _box.MouseMove, Sub(s, e) OnMouseMove(ChildEvents.Shift(_box, e))
            AddHandler _box.DragEnter, Sub(s, e) OnDragEnter(e)
            AddHandler _box.DragDrop, Sub(s, e) OnDragDrop(e)
            ChildEvents.Wire(_box, AddressOf OnMouseDown, AddressOf OnMouseUp, AddressOf OnClick, AddressOf OnGotFocus, AddressOf OnLostFocus)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonClear As InputButtonSettings

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonCustom As InputButtonSettings

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonCustom2 As InputButtonSettings

        Public Property Style As eDotNetBarStyle

        Public Overrides Property Text As String
            Get
                Return _box.Text
            End Get
            Set(value As String)
                _box.Text = value
            End Set
        End Property

        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(value As Boolean)
                MyBase.AllowDrop = value
                _box.AllowDrop = value
            End Set
        End Property

        ''' <summary>The masked text box that the control shows.</summary>
        <Browsable(False)>
        Public ReadOnly Property MaskedTextBox As MaskedTextBox
            Get
                Return _box
            End Get
        End Property

        Public Property Mask As String
            Get
                Return _box.Mask
            End Get
            Set(value As String)
                _box.Mask = value
            End Set
        End Property

        Public Property TextMaskFormat As MaskFormat
            Get
                Return _box.TextMaskFormat
            End Get
            Set(value As MaskFormat)
                _box.TextMaskFormat = value
            End Set
        End Property

        Public Property CutCopyMaskFormat As MaskFormat
            Get
                Return _box.CutCopyMaskFormat
            End Get
            Set(value As MaskFormat)
                _box.CutCopyMaskFormat = value
            End Set
        End Property

        Public Property InsertKeyMode As InsertKeyMode
            Get
                Return _box.InsertKeyMode
            End Get
            Set(value As InsertKeyMode)
                _box.InsertKeyMode = value
            End Set
        End Property

        Public Property TextAlign As HorizontalAlignment
            Get
                Return _box.TextAlign
            End Get
            Set(value As HorizontalAlignment)
                _box.TextAlign = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return _box.SelectedText
            End Get
            Set(value As String)
                _box.SelectedText = value
            End Set
        End Property

        Public ReadOnly Property SelectionLength As Integer
            Get
                Return _box.SelectionLength
            End Get
        End Property

        Private Sub RaiseButtonCustomClick()
            RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
        End Sub

        Private Sub RaiseButtonCustom2Click()
            RaiseEvent ButtonCustom2Click(Me, EventArgs.Empty)
        End Sub


        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property
    End Class

End Namespace
