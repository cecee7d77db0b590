' Stand-in for DevComponents DotNetBar (the buttons that editors show: clear, drop-down, custom ...).
' Own code written from the callers. A visible button is a small WinForms button at the right edge of
' its editor; clicking it does the button's job or raises the editor's event.

Imports System.ComponentModel

Namespace DevComponents.Editors

    ''' <summary>Settings of one button of an editor (ButtonClear, ButtonDropDown, ButtonCustom ...).</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class InputButtonSettings

        Private _visible As Boolean
        Private _image As Image
        Private _text As String = ""
        Private _displayPosition As Integer

        ''' <summary>Raised when a setting changes that the button shows.</summary>
        Friend Event Changed As EventHandler

        Public Sub New()
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Order of the button among the editor's buttons (lower first).</summary>
        Public Property DisplayPosition As Integer
            Get
                Return _displayPosition
            End Get
            Set(value As Integer)
                _displayPosition = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Checked As Boolean

        Public Property Shortcut As DevComponents.DotNetBar.eShortcut

    End Class

    ''' <summary>Shows the visible buttons of an editor in a strip docked at the editor's right edge.</summary>
    Friend Class ButtonStrip

        Private Class Entry
            Public Settings As InputButtonSettings
            Public Caption As String
            Public Click As Action
        End Class

        Private ReadOnly _host As Control
        Private ReadOnly _entries As New List(Of Entry)
        Private _panel As Panel

        Public Sub New(host As Control)
            _host = host
        End Sub

        ''' <summary>Adds a button; caption is shown when the settings give neither image nor text.</summary>
        Public Function Add(caption As String, click As Action) As InputButtonSettings
            Dim s As New InputButtonSettings()
            _entries.Add(New Entry With {.Settings = s, .Caption = caption, .Click = click})
            AddHandler s.Changed, Sub(sender, e) Rebuild()
            Return s
        End Function

        Private Sub Rebuild()
            Dim shown = _entries.Where(Function(x) x.Settings.Visible).OrderBy(Function(x) x.Settings.DisplayPosition).ToList()
            If _panel Is Nothing Then
                If shown.Count = 0 Then Return
                _panel = New Panel With {.Dock = DockStyle.Right, .Cursor = Cursors.Default}
                _host.Controls.Add(_panel)
            End If
            For Each c As Control In _panel.Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            Const W As Integer = 20
            _panel.Width = W * shown.Count
            _panel.Visible = shown.Count > 0
            For i = 0 To shown.Count - 1
                Dim en = shown(i)
                ' A label, not a button: clicking it does not take the focus from the editor.
                Dim b As New Label With {.BorderStyle = BorderStyle.FixedSingle, .BackColor = SystemColors.Control,
                                         .ForeColor = SystemColors.ControlText, .TextAlign = ContentAlignment.MiddleCenter,
                                         .ImageAlign = ContentAlignment.MiddleCenter, .Margin = Padding.Empty, .Padding = Padding.Empty}
                b.SetBounds(i * W, 0, W, _panel.ClientSize.Height)
                b.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
                If en.Settings.Image IsNot Nothing Then
                    b.Image = en.Settings.Image
                Else
                    b.Text = If(en.Settings.Text <> "", en.Settings.Text, en.Caption)
                End If
                Dim act = en.Click
                AddHandler b.Click, Sub(sender, e) act()
                _panel.Controls.Add(b)
            Next
        End Sub

    End Class

    ''' <summary>Passes the mouse and focus events of an editor's inner control on to the editor.</summary>
    Friend NotInheritable Class ChildEvents

        Private Sub New()
        End Sub

        Public Shared Sub Wire(child As Control,
                               mouseDown As Action(Of MouseEventArgs), mouseUp As Action(Of MouseEventArgs),
                               click As Action(Of EventArgs), gotFocus As Action(Of EventArgs), lostFocus As Action(Of EventArgs))
            AddHandler child.MouseDown, Sub(s, e) mouseDown(Shift(child, e))
            AddHandler child.MouseUp, Sub(s, e) mouseUp(Shift(child, e))
            AddHandler child.Click, Sub(s, e) click(e)
            AddHandler child.GotFocus, Sub(s, e) gotFocus(e)
            AddHandler child.LostFocus, Sub(s, e) lostFocus(e)
        End Sub

        ''' <summary>The mouse event in the coordinates of the child's parent.</summary>
        Public Shared Function Shift(child As Control, e As MouseEventArgs) As MouseEventArgs
            Return New MouseEventArgs(e.Button, e.Clicks, e.X + child.Left, e.Y + child.Top, e.Delta)
        End Function

    End Class

End Namespace
