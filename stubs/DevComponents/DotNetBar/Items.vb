' Stand-in for DevComponents DotNetBar (the item types: ButtonItem, LabelItem, CheckBoxItem, TextBoxItem, ...).
' Own code written from the callers. Each item shows itself as a plain WinForms control; clicks and edits on
' that control raise the item's events. Colours and styles are kept, not drawn.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>An item that carries a command (ButtonItem); the command's Executed handler gets the item as sender.</summary>
    Public Interface ICommandSource
        Property CommandParameter As Object
    End Interface

    ''' <summary>A command shared by several items; Executed is raised when one of them is clicked.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class Command
        Inherits Component

        Public Event Executed As EventHandler

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String = ""

        ''' <summary>Raises Executed with the item that invoked the command as sender.</summary>
        Public Sub Execute(source As ICommandSource)
            RaiseEvent Executed(source, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Keyboard shortcuts of a button (kept; shown next to the menu entry).</summary>
    Public Class ShortcutsCollection
        Inherits System.Collections.ObjectModel.Collection(Of eShortcut)
    End Class

    ''' <summary>The WinForms button that shows a ButtonItem; a checked button is drawn pressed.</summary>
    <ToolboxItem(False)>
    Friend Class ItemButton
        Inherits Button

        Private _checked As Boolean

        ''' <summary>Like DotNetBar's items, a click leaves the keyboard focus where it was.</summary>
        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If value = _checked Then Return
                _checked = value
                FlatStyle = If(value, FlatStyle.Flat, FlatStyle.Standard)
                BackColor = If(value, SystemColors.ControlLight, Color.Empty)
                UseVisualStyleBackColor = Not value
            End Set
        End Property
    End Class

    ''' <summary>A button; with sub-items it opens them as a drop-down menu.</summary>
    Public Class ButtonItem
        Inherits BaseItem
        Implements ICommandSource

        Private _popup As ContextMenuStrip
        Private _lastMouseX As Integer = -1
        Private ReadOnly _shortcuts As New ShortcutsCollection()

        Public Event PopupShowing As EventHandler
        Public Event PopupClose As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(sItemName As String, itemText As String)
            Name = sItemName
            Text = itemText
        End Sub

        Public Property AutoCheckOnClick As Boolean
        Public Property AutoExpandOnClick As Boolean
        Public Property ButtonStyle As eButtonStyle = eButtonStyle.Default
        Public Property Category As String = ""
        Public Property ColorTable As eButtonColor = eButtonColor.Flat
        Public Property CommandParameter As Object Implements ICommandSource.CommandParameter
        Public Property Command As Command
        Public Property DisabledImage As Image
        Public Property FixedSize As Size = Size.Empty
        Public Property FontBold As Boolean
        Public Property HotTrackingStyle As eHotTrackingStyle = eHotTrackingStyle.Default
        Public Property HoverImage As Image
        Public Property ImageAlt As Image
        Public Property PressedImage As Image
        Public Property ImageListSizeSelection As eButtonImageListSelection = eButtonImageListSelection.NotSet
        Public Property ImagePosition As eImagePosition = eImagePosition.Left
        Public Property OptionGroup As String = ""
        Public Property SubItemsExpandWidth As Integer = 14

        Public ReadOnly Property Shortcuts As ShortcutsCollection
            Get
                Return _shortcuts
            End Get
        End Property

        ''' <summary>True while the drop-down of sub-items is open; setting it opens or closes the drop-down.</summary>
        Public Property Expanded As Boolean
            Get
                Return _popup IsNot Nothing AndAlso _popup.Visible
            End Get
            Set(value As Boolean)
                If value Then
                    If HasView Then ShowPopup(View())
                Else
                    ClosePopup()
                End If
            End Set
        End Property

        ''' <summary>Acts as if the user clicked the button (check, option group, Click, command).</summary>
        Public Sub PerformClick()
            DoClick()
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If Not Enabled Then Return
            MyBase.OnClick(e)
            If Command IsNot Nothing Then Command.Execute(Me)
        End Sub

        ''' <summary>What a user's click does on a button without a drop-down.</summary>
        Friend Sub DoClick()
            If Not Enabled Then Return
            If AutoCheckOnClick Then Checked = Not Checked
            If OptionGroup.Length > 0 Then SelectInOptionGroup()
            OnClick(EventArgs.Empty)
        End Sub

        Private Sub SelectInOptionGroup()
            Dim siblings As IEnumerable(Of BaseItem) = If(OwnerCollection, New SubItemsCollection(Nothing))
            For Each it In siblings
                Dim b = TryCast(it, ButtonItem)
                If b IsNot Nothing AndAlso b IsNot Me AndAlso b.OptionGroup = OptionGroup Then b.Checked = False
            Next
            Checked = True
        End Sub

        Private Function HasVisibleSubItems() As Boolean
            For Each it In SubItems
                If it.Visible Then Return True
            Next
            Return False
        End Function

        ' ---- WinForms hosting ----

        Protected Overrides Function CreateView() As Control
            Dim b As New ItemButton() With {.AutoSize = True, .Margin = New Padding(1)}
            AddHandler b.MouseDown, Sub(s, e) _lastMouseX = e.X
            AddHandler b.Click, AddressOf View_Click
            Return b
        End Function

        Private Sub View_Click(sender As Object, e As EventArgs)
            Dim v = DirectCast(sender, Control)
            Dim onArrow = _lastMouseX >= 0 AndAlso _lastMouseX >= v.Width - 16
            _lastMouseX = -1
            If HasVisibleSubItems() AndAlso (AutoExpandOnClick OrElse onArrow) Then
                ShowPopup(v)
            Else
                DoClick()
                CollapseAfterClick()
            End If
        End Sub

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            If Not HasView Then Return
            Dim b = DirectCast(View(), ItemButton)
            b.Checked = Checked
            If FixedSize.Width > 0 AndAlso FixedSize.Height > 0 Then b.AutoSize = False : b.Size = FixedSize
            If Image IsNot Nothing Then
                Select Case ImagePosition
                    Case eImagePosition.Top : b.TextImageRelation = TextImageRelation.ImageAboveText
                    Case eImagePosition.Bottom : b.TextImageRelation = TextImageRelation.TextAboveImage
                    Case eImagePosition.Right : b.TextImageRelation = TextImageRelation.TextBeforeImage
                    Case Else : b.TextImageRelation = TextImageRelation.ImageBeforeText
                End Select
            End If
            If SubItems.Count > 0 Then b.Text &= " " & ChrW(&H25BE)
        End Sub

        ''' <summary>Opens the sub-items as a drop-down menu under the given control.</summary>
        Friend Sub ShowPopup(anchor As Control)
            RaiseEvent PopupShowing(Me, EventArgs.Empty)
            If _popup Is Nothing Then
                _popup = New ContextMenuStrip()
                AddHandler _popup.Closed, Sub(s, e) RaiseEvent PopupClose(Me, EventArgs.Empty)
                ItemMenus.KeepOpenForItems(_popup)
            End If
            _popup.Items.Clear()
            ItemMenus.Fill(_popup.Items, SubItems)
            If _popup.Items.Count = 0 Then Return
            If anchor IsNot Nothing AndAlso anchor.IsHandleCreated AndAlso anchor.Visible Then
                _popup.Show(anchor, New Point(0, anchor.Height))
            Else
                _popup.Show(Cursor.Position)
            End If
        End Sub

        Friend Overrides Sub ClosePopup()
            If _popup IsNot Nothing AndAlso _popup.Visible Then _popup.Close()
        End Sub

        ''' <summary>Raised by menus built from this button (context menus, nested drop-downs).</summary>
        Friend Sub OnPopupShowing()
            RaiseEvent PopupShowing(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnPopupClose()
            RaiseEvent PopupClose(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Dim mi As New ToolStripMenuItem(StripHtml(Text), Image) With {.Checked = Checked, .Enabled = Enabled, .Visible = Visible, .Tag = Me}
            If Tooltip.Length > 0 Then mi.ToolTipText = Tooltip
            If _shortcuts.Count > 0 Then mi.ShortcutKeyDisplayString = TypeDescriptor.GetConverter(GetType(Keys)).ConvertToString(CType(_shortcuts(0), Keys))
            If SubItems.Count > 0 Then
                ItemMenus.Fill(mi.DropDownItems, SubItems)
                ItemMenus.KeepOpenForItems(mi.DropDown)
                AddHandler mi.DropDownOpening, Sub(s, e)
                                                   RaiseEvent PopupShowing(Me, EventArgs.Empty)
                                                   mi.DropDownItems.Clear()
                                                   ItemMenus.Fill(mi.DropDownItems, SubItems)
                                               End Sub
                AddHandler mi.DropDownClosed, Sub(s, e) RaiseEvent PopupClose(Me, EventArgs.Empty)
            Else
                AddHandler mi.Click, Sub(s, e) DoClick()
            End If
            Return mi
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _popup IsNot Nothing Then
                _popup.Items.Clear()
                _popup.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A text (with optional image) in a bar or menu.</summary>
    Public Class LabelItem
        Inherits BaseItem

        Private _backColor As Color = Color.Empty
        Private _foreColor As Color = Color.Empty
        Private _font As Font

        Public Property BorderSide As eBorderSide = eBorderSide.None
        Public Property BorderType As eBorderType = eBorderType.None
        Public Property SingleLineColor As Color = SystemColors.ControlDark
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property TextAlignment As StringAlignment = StringAlignment.Near

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                UpdateView()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                UpdateView()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                UpdateView()
            End Set
        End Property

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            If Not HasView Then Return
            Dim l = View()
            If Not _backColor.IsEmpty Then l.BackColor = _backColor
            If Not _foreColor.IsEmpty Then l.ForeColor = _foreColor
            If _font IsNot Nothing Then l.Font = _font
        End Sub

        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Return New ToolStripLabel(StripHtml(Text), Image) With {.Visible = Visible, .Tag = Me}
        End Function
    End Class

    Public Delegate Sub CheckBoxChangeEventHandler(sender As Object, e As CheckBoxChangeEventArgs)

    ''' <summary>Data of CheckBoxItem.CheckedChanging / CheckedChanged.</summary>
    Public Class CheckBoxChangeEventArgs
        Inherits EventArgs

        Public Sub New(newChecked As CheckBoxItem)
            Me.NewChecked = newChecked
        End Sub

        ''' <summary>Set in CheckedChanging to keep the old state.</summary>
        Public Property Cancel As Boolean

        ''' <summary>The item that becomes checked (for a radio group: the group's newly checked item); Nothing when a check box is cleared.</summary>
        Public ReadOnly Property NewChecked As CheckBoxItem
    End Class

    ''' <summary>A check box or radio button item. Items of RadioButton style in one collection form a group.</summary>
    Public Class CheckBoxItem
        Inherits BaseItem

        Private _isChecked As Boolean

        Public Event CheckedChanging As CheckBoxChangeEventHandler
        Public Event CheckedChanged As CheckBoxChangeEventHandler

        Public Property CheckBoxPosition As eCheckBoxPosition = eCheckBoxPosition.Left

        Private _style As eCheckBoxStyle = eCheckBoxStyle.CheckBox
        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return _style
            End Get
            Set(value As eCheckBoxStyle)
                If value = _style Then Return
                _style = value
                If HasView Then
                    ' The kind of control changes: make the view again in the place of the old one.
                    Dim old = View()
                    Dim p = old.Parent, idx = If(p IsNot Nothing, p.Controls.GetChildIndex(old), -1)
                    ResetView()
                    If p IsNot Nothing Then p.Controls.Add(View()) : p.Controls.SetChildIndex(View(), idx)
                    old.Dispose()
                End If
            End Set
        End Property

        ''' <summary>Setting it (by code or by a click) raises CheckedChanging (may cancel) and CheckedChanged.</summary>
        Public Overrides Property Checked As Boolean
            Get
                Return _isChecked
            End Get
            Set(value As Boolean)
                ChangeChecked(value, If(value, Me, Nothing))
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return If(_isChecked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = (value <> CheckState.Unchecked)
            End Set
        End Property

        Friend Function ChangeChecked(value As Boolean, newCheckedItem As CheckBoxItem) As Boolean
            If value = _isChecked Then Return True
            Dim e As New CheckBoxChangeEventArgs(newCheckedItem)
            RaiseEvent CheckedChanging(Me, e)
            If e.Cancel Then
                UpdateView()
                Return False
            End If
            If value AndAlso _style = eCheckBoxStyle.RadioButton AndAlso OwnerCollection IsNot Nothing Then
                For Each it In OwnerCollection
                    Dim c = TryCast(it, CheckBoxItem)
                    If c IsNot Nothing AndAlso c IsNot Me AndAlso c._style = eCheckBoxStyle.RadioButton AndAlso c._isChecked Then
                        If Not c.ChangeChecked(False, Me) Then
                            UpdateView()
                            Return False
                        End If
                    End If
                Next
            End If
            _isChecked = value
            UpdateView()
            RaiseEvent CheckedChanged(Me, New CheckBoxChangeEventArgs(newCheckedItem))
            Return True
        End Function

        ''' <summary>What a user's click does: toggles a check box, checks a radio button.</summary>
        Friend Sub UserToggle()
            If Not Enabled Then Return
            If _style = eCheckBoxStyle.RadioButton Then
                If Not _isChecked Then Checked = True
            Else
                Checked = Not _isChecked
            End If
            RaiseClick()
            CollapseAfterClick()
        End Sub

        Protected Overrides Function CreateView() As Control
            Dim v As ButtonBase
            If _style = eCheckBoxStyle.RadioButton Then
                v = New RadioButton() With {.AutoCheck = False}
            Else
                v = New CheckBox() With {.AutoCheck = False}
            End If
            v.AutoSize = True
            v.Margin = New Padding(3, 2, 3, 2)
            AddHandler v.Click, Sub(s, e) UserToggle()
            Return v
        End Function

        Protected Overrides Sub UpdateView()
            MyBase.UpdateView()
            If Not HasView Then Return
            Dim v = View()
            If TypeOf v Is RadioButton Then DirectCast(v, RadioButton).Checked = _isChecked Else DirectCast(v, CheckBox).Checked = _isChecked
            If CheckBoxPosition = eCheckBoxPosition.Right Then DirectCast(v, ButtonBase).TextAlign = ContentAlignment.MiddleLeft : v.RightToLeft = RightToLeft.Yes
        End Sub

        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Dim mi As New ToolStripMenuItem(StripHtml(Text)) With {.Checked = _isChecked, .Enabled = Enabled, .Visible = Visible, .Tag = Me}
            AddHandler mi.Click, Sub(s, e)
                                     UserToggle()
                                     mi.Checked = _isChecked
                                 End Sub
            Return mi
        End Function
    End Class

    ''' <summary>A text box (with optional caption) in a bar or menu.</summary>
    Public Class TextBoxItem
        Inherits BaseItem
        Implements IMessageFilter

        Private ReadOnly _textBox As New System.Windows.Forms.TextBox() With {.Width = 64}
        Private ReadOnly _caption As New Label() With {.AutoSize = True, .Margin = New Padding(3, 6, 0, 0), .Visible = False}
        Private ReadOnly _buttonCustom As New Global.DevComponents.Editors.InputButtonSettings()
        Private ReadOnly _buttonCustom2 As New Global.DevComponents.Editors.InputButtonSettings()
        Private _captionText As String = ""

        Public Event ButtonCustomClick As EventHandler
        Public Event ButtonCustom2Click As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event MouseDown As MouseEventHandler

        Public Sub New()
            AddHandler _textBox.KeyDown, Sub(s, e) RaiseEvent KeyDown(Me, e)
            AddHandler _textBox.KeyPress, Sub(s, e) RaiseEvent KeyPress(Me, e)
            AddHandler _textBox.KeyUp, Sub(s, e) RaiseEvent KeyUp(Me, e)
            AddHandler _textBox.MouseDown, Sub(s, e) RaiseEvent MouseDown(Me, e)
        End Sub

        ''' <summary>The text box that the item shows.</summary>
        Public ReadOnly Property TextBox As System.Windows.Forms.TextBox
            Get
                Return _textBox
            End Get
        End Property

        Public ReadOnly Property ButtonCustom As Global.DevComponents.Editors.InputButtonSettings
            Get
                Return _buttonCustom
            End Get
        End Property

        Public ReadOnly Property ButtonCustom2 As Global.DevComponents.Editors.InputButtonSettings
            Get
                Return _buttonCustom2
            End Get
        End Property

        ''' <summary>Raises ButtonCustomClick, as a click on the custom button does.</summary>
        Public Sub PerformButtonCustomClick()
            RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
        End Sub

        Public Sub PerformButtonCustom2Click()
            RaiseEvent ButtonCustom2Click(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The text in the text box.</summary>
        Public Overrides Property Text As String
            Get
                Return _textBox.Text
            End Get
            Set(value As String)
                _textBox.Text = If(value, "")
            End Set
        End Property

        Public Property ControlText As String
            Get
                Return _textBox.Text
            End Get
            Set(value As String)
                _textBox.Text = If(value, "")
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _captionText
            End Get
            Set(value As String)
                _captionText = If(value, "")
                UpdateView()
            End Set
        End Property

        Public Property AlwaysShowCaption As Boolean
        Public Property FocusHighlightEnabled As Boolean
        Public Property WatermarkColor As Color = SystemColors.GrayText
        Public Property WatermarkText As String = ""

        Public Property MaxLength As Integer
            Get
                Return _textBox.MaxLength
            End Get
            Set(value As Integer)
                _textBox.MaxLength = value
            End Set
        End Property

        Public Property TextBoxWidth As Integer
            Get
                Return _textBox.Width
            End Get
            Set(value As Integer)
                _textBox.Width = value
            End Set
        End Property

        Protected Overrides Function CreateView() As Control
            Dim p As New ItemLayoutPanel()
            p.Controls.Add(_caption)
            p.Controls.Add(_textBox)
            Dim custom As New Button() With {.Width = 22, .Height = _textBox.Height, .Visible = False, .Text = "..."}
            Dim custom2 As New Button() With {.Width = 22, .Height = _textBox.Height, .Visible = False, .Text = "..."}
            AddHandler custom.Click, Sub(s, e) PerformButtonCustomClick()
            AddHandler custom2.Click, Sub(s, e) PerformButtonCustom2Click()
            AddHandler p.VisibleChanged, Sub(s, e)
                                             custom.Visible = _buttonCustom.Visible
                                             custom2.Visible = _buttonCustom2.Visible
                                         End Sub
            p.Controls.Add(custom)
            p.Controls.Add(custom2)
            Return p
        End Function

        Protected Overrides Sub ApplyText(v As Control)
            _caption.Text = StripHtml(_captionText)
            _caption.Visible = _captionText.Length > 0
        End Sub

        ''' <summary>Lent to a drop-down, the item takes the box's key releases from the message loop: Mono hands none to a box in an open drop-down.</summary>
        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Application.RemoveMessageFilter(Me)
            Application.AddMessageFilter(Me)
            Return MyBase.CreateMenuItem()
        End Function

        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            If m.Msg <> &H101 OrElse Not _textBox.IsHandleCreated OrElse m.HWnd <> _textBox.Handle OrElse Not TypeOf View().Parent Is ToolStripDropDown Then Return False
            RaiseEvent KeyUp(Me, New KeyEventArgs(CType(m.WParam.ToInt32(), Keys) Or Control.ModifierKeys))
            Return True
        End Function
    End Class

    ''' <summary>A combo box (with optional caption) in a bar or menu.</summary>
    Public Class ComboBoxItem
        Inherits BaseItem

        Private ReadOnly _combo As New ComboBox() With {.Width = 64, .DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly _caption As New Label() With {.AutoSize = True, .Margin = New Padding(3, 6, 0, 0), .Visible = False}
        Private _captionText As String = ""

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return _combo.Items
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return _combo.SelectedIndex
            End Get
            Set(value As Integer)
                _combo.SelectedIndex = value
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return _combo.SelectedItem
            End Get
            Set(value As Object)
                _combo.SelectedItem = value
            End Set
        End Property

        ''' <summary>The text shown in the combo box.</summary>
        Public Property ControlText As String
            Get
                Return _combo.Text
            End Get
            Set(value As String)
                _combo.Text = If(value, "")
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return _combo.Text
            End Get
            Set(value As String)
                _combo.Text = If(value, "")
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _captionText
            End Get
            Set(value As String)
                _captionText = If(value, "")
                UpdateView()
            End Set
        End Property

        Public Property AlwaysShowCaption As Boolean
        Public Property CanCustomize As Boolean = True
        Public Property PreventEnterBeep As Boolean
        Public Property WatermarkText As String = ""

        Public Property ComboWidth As Integer
            Get
                Return _combo.Width
            End Get
            Set(value As Integer)
                _combo.Width = value
            End Set
        End Property

        Public Property DropDownHeight As Integer
            Get
                Return _combo.DropDownHeight
            End Get
            Set(value As Integer)
                If value > 0 Then _combo.DropDownHeight = value
            End Set
        End Property

        Public Property DropDownWidth As Integer
            Get
                Return _combo.DropDownWidth
            End Get
            Set(value As Integer)
                If value > 0 Then _combo.DropDownWidth = value
            End Set
        End Property

        Public Property DropDownStyle As ComboBoxStyle
            Get
                Return _combo.DropDownStyle
            End Get
            Set(value As ComboBoxStyle)
                _combo.DropDownStyle = value
            End Set
        End Property

        Protected Overrides Function CreateView() As Control
            Dim p As New ItemLayoutPanel()
            p.Controls.Add(_caption)
            p.Controls.Add(_combo)
            Return p
        End Function

        Protected Overrides Sub ApplyText(v As Control)
            _caption.Text = StripHtml(_captionText)
            _caption.Visible = _captionText.Length > 0
        End Sub
    End Class

    ''' <summary>A slider (track bar) with a label.</summary>
    Public Class SliderItem
        Inherits BaseItem

        Private ReadOnly _track As New TrackBar() With {.AutoSize = False, .Height = 24, .Width = 100, .TickStyle = TickStyle.None, .Minimum = 0, .Maximum = 100}
        Private ReadOnly _label As New Label() With {.AutoSize = True, .Margin = New Padding(3, 6, 3, 0)}
        Private _textColor As Color = Color.Empty

        Public Event ValueChanged As EventHandler

        Public Sub New()
            AddHandler _track.ValueChanged, Sub(s, e) RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Property LabelPosition As eSliderLabelPosition = eSliderLabelPosition.Left

        Public Property LabelWidth As Integer
            Get
                Return _label.Width
            End Get
            Set(value As Integer)
                _label.AutoSize = value <= 0
                If value > 0 Then _label.Width = value
            End Set
        End Property

        Public Property Minimum As Integer
            Get
                Return _track.Minimum
            End Get
            Set(value As Integer)
                _track.Minimum = value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _track.Maximum
            End Get
            Set(value As Integer)
                _track.Maximum = value
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return _track.Value
            End Get
            Set(value As Integer)
                _track.Value = Math.Max(_track.Minimum, Math.Min(_track.Maximum, value))
            End Set
        End Property

        Public Property [Step] As Integer
            Get
                Return _track.SmallChange
            End Get
            Set(value As Integer)
                _track.SmallChange = value
                _track.LargeChange = value
            End Set
        End Property

        Public Property TextColor As Color
            Get
                Return _textColor
            End Get
            Set(value As Color)
                _textColor = value
                If Not value.IsEmpty Then _label.ForeColor = value
            End Set
        End Property

        Public Overrides Property Width As Integer
            Get
                Return _track.Width
            End Get
            Set(value As Integer)
                If value > 0 Then _track.Width = value
            End Set
        End Property

        Protected Overrides Function CreateView() As Control
            Dim p As New ItemLayoutPanel()
            If LabelPosition = eSliderLabelPosition.Top Then p.SetOrientation(eOrientation.Vertical)
            If LabelPosition = eSliderLabelPosition.Right OrElse LabelPosition = eSliderLabelPosition.Far Then
                p.Controls.Add(_track) : p.Controls.Add(_label)
            Else
                p.Controls.Add(_label) : p.Controls.Add(_track)
            End If
            Return p
        End Function

        Protected Overrides Sub ApplyText(v As Control)
            _label.Text = StripHtml(Text)
        End Sub
    End Class

    ''' <summary>A progress bar in a bar.</summary>
    Public Class ProgressBarItem
        Inherits BaseItem

        Private ReadOnly _bar As New ProgressBar() With {.Width = 100, .Height = 16, .Margin = New Padding(3, 4, 3, 3)}

        Public Property ChunkColor As Color
        Public Property ChunkColor2 As Color
        Public Property ChunkGradientAngle As Single
        Public Property MenuVisibility As eMenuVisibility = eMenuVisibility.VisibleAlways
        Public Property RecentlyUsed As Boolean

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

        Public Property Value As Integer
            Get
                Return _bar.Value
            End Get
            Set(value As Integer)
                _bar.Value = Math.Max(_bar.Minimum, Math.Min(_bar.Maximum, value))
            End Set
        End Property

        Public Sub Increment(value As Integer)
            Me.Value = _bar.Value + value
        End Sub

        Public Overrides Property Width As Integer
            Get
                Return _bar.Width
            End Get
            Set(value As Integer)
                If value > 0 Then _bar.Width = value
            End Set
        End Property

        Protected Overrides Function CreateView() As Control
            Return _bar
        End Function

        Protected Overrides Sub ApplyText(v As Control)
        End Sub
    End Class

    ''' <summary>Hosts any WinForms control in a bar or menu; ContainerLoadControl lets the owner make it late.</summary>
    Public Class ControlContainerItem
        Inherits BaseItem

        Private _control As Control
        Private _host As ItemLayoutPanel
        Private _loaded As Boolean

        Public Event ContainerLoadControl As EventHandler

        Public Property AllowItemResize As Boolean = True
        Public Property MenuVisibility As eMenuVisibility = eMenuVisibility.VisibleAlways

        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                If _host IsNot Nothing AndAlso _control IsNot Nothing Then _host.Controls.Remove(_control)
                _control = value
                If _host IsNot Nothing AndAlso _control IsNot Nothing Then _host.Controls.Add(_control)
            End Set
        End Property

        Protected Overrides Function CreateView() As Control
            _host = New ItemLayoutPanel()
            If Not _loaded Then
                _loaded = True
                RaiseEvent ContainerLoadControl(Me, EventArgs.Empty)
            End If
            If _control IsNot Nothing AndAlso _control.Parent IsNot _host Then _host.Controls.Add(_control)
            Return _host
        End Function

        Protected Overrides Sub ApplyText(v As Control)
        End Sub
    End Class

    Public Delegate Sub RatingChangeEventHandler(sender As Object, e As RatingChangeEventArgs)

    ''' <summary>Data of RatingItem.RatingChanging.</summary>
    Public Class RatingChangeEventArgs
        Inherits EventArgs

        Public Sub New(newRating As Integer)
            Me.NewRating = newRating
        End Sub

        Public Property Cancel As Boolean
        Public ReadOnly Property NewRating As Integer
    End Class

    ''' <summary>A 0-5 star rating; a click on a star asks RatingChanging, which may cancel.</summary>
    Public Class RatingItem
        Inherits BaseItem

        Private _rating As Integer
        Private ReadOnly _stars As New List(Of Label)
        Private ReadOnly _label As New Label() With {.AutoSize = True, .Margin = New Padding(3, 4, 3, 0)}

        Public Event RatingChanging As RatingChangeEventHandler

        Public Property TextSpacing As Integer

        Public Property Rating As Integer
            Get
                Return _rating
            End Get
            Set(value As Integer)
                _rating = Math.Max(0, Math.Min(5, value))
                UpdateView()
            End Set
        End Property

        ''' <summary>What a click on star n does: RatingChanging, then the new rating unless cancelled.</summary>
        Public Function SetRatingByUser(newRating As Integer) As Boolean
            If Not Enabled Then Return False
            Dim e As New RatingChangeEventArgs(newRating)
            RaiseEvent RatingChanging(Me, e)
            If e.Cancel Then Return False
            Rating = newRating
            Return True
        End Function

        Protected Overrides Function CreateView() As Control
            Dim p As New ItemLayoutPanel()
            p.Controls.Add(_label)
            For i = 1 To 5
                Dim n = i
                Dim star As New Label() With {.AutoSize = True, .Margin = New Padding(0, 4, 0, 0), .Cursor = Cursors.Hand}
                AddHandler star.Click, Sub(s, e) SetRatingByUser(If(n = _rating, 0, n))
                _stars.Add(star)
                p.Controls.Add(star)
            Next
            Return p
        End Function

        Protected Overrides Sub ApplyText(v As Control)
            _label.Text = StripHtml(Text)
            _label.Visible = Text.Length > 0
            For i = 0 To _stars.Count - 1
                _stars(i).Text = If(i < _rating, ChrW(&H2605), ChrW(&H2606))
            Next
        End Sub
    End Class

    ''' <summary>Inner spacing of an item's text.</summary>
    Public Class ItemPadding
        Public Property Left As Integer
        Public Property Right As Integer
    End Class

    ''' <summary>A busy indicator with a text; Start and Stop switch it.</summary>
    Public Class CircularProgressItem
        Inherits BaseItem

        Private ReadOnly _bar As New ProgressBar() With {.Style = ProgressBarStyle.Marquee, .Width = 60, .Height = 16, .Visible = False, .Margin = New Padding(3, 4, 3, 3)}
        Private ReadOnly _label As New Label() With {.AutoSize = True, .Margin = New Padding(3, 4, 3, 0)}
        Private _textColor As Color = Color.Empty

        Public Property ProgressBarType As eCircularProgressType = eCircularProgressType.Line
        Public Property ProgressColor As Color
        Public ReadOnly Property TextPadding As New ItemPadding()

        Public Property TextColor As Color
            Get
                Return _textColor
            End Get
            Set(value As Color)
                _textColor = value
                If Not value.IsEmpty Then _label.ForeColor = value
            End Set
        End Property

        Public Sub Start()
            _bar.Visible = True
        End Sub

        Public Sub [Stop]()
            _bar.Visible = False
        End Sub

        Protected Overrides Function CreateView() As Control
            Dim p As New ItemLayoutPanel()
            p.Controls.Add(_bar)
            p.Controls.Add(_label)
            Return p
        End Function

        Protected Overrides Sub ApplyText(v As Control)
            _label.Text = StripHtml(Text)
        End Sub
    End Class

    Public Delegate Sub ColorPreviewEventHandler(sender As Object, e As ColorPreviewEventArgs)

    ''' <summary>Data of ColorPickerDropDown.ColorPreview: the colour under consideration.</summary>
    Public Class ColorPreviewEventArgs
        Inherits EventArgs

        Public Sub New(color As Color)
            Me.Color = color
        End Sub

        Public ReadOnly Property Color As Color
    End Class

    ''' <summary>A button that lets the user pick a colour (through the colour dialog).</summary>
    Public Class ColorPickerDropDown
        Inherits ButtonItem

        Private _expanded As Boolean
        Private _selectedColor As Color = Color.Empty

        Public Event ExpandChange As EventHandler
        Public Event ColorPreview As ColorPreviewEventHandler
        Public Event SelectedColorChanged As EventHandler

        ''' <summary>True while the colour choice is open.</summary>
        Public Shadows ReadOnly Property Expanded As Boolean
            Get
                Return _expanded
            End Get
        End Property

        Public Property SelectedColor As Color
            Get
                Return _selectedColor
            End Get
            Set(value As Color)
                If value = _selectedColor Then Return
                _selectedColor = value
                RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If Not Enabled Then Return
            MyBase.OnClick(e)
            _expanded = True
            RaiseEvent ExpandChange(Me, EventArgs.Empty)
            Try
                Using dlg As New ColorDialog() With {.Color = If(_selectedColor.IsEmpty, Color.White, _selectedColor), .FullOpen = True}
                    If dlg.ShowDialog() = DialogResult.OK Then
                        RaiseEvent ColorPreview(Me, New ColorPreviewEventArgs(dlg.Color))
                        SelectedColor = dlg.Color
                    End If
                End Using
            Finally
                _expanded = False
                RaiseEvent ExpandChange(Me, EventArgs.Empty)
            End Try
        End Sub
    End Class

    ''' <summary>The Quick Access Toolbar's customize entry (kept; shows nothing).</summary>
    Public Class QatCustomizeItem
        Inherits BaseItem

        Public Sub New()
            Visible = False
        End Sub
    End Class

    ''' <summary>One node of a CrumbBar path.</summary>
    Public Class CrumbBarItem
        Inherits BaseItem
    End Class

End Namespace
