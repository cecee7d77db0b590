' Stand-in for DevComponents DotNetBar (DevComponents.Editors: IntegerInput, DoubleInput, ComboItem).
' Own code written from the callers. A numeric editor is a WinForms text box: typed text is read as a
' number when the editor is left or Enter is pressed, kept within MinValue..MaxValue, shown with
' DisplayFormat, and stepped by Increment with the arrow keys, the wheel or the up/down arrows.
' The clear button empties the value; the calculator button works out the typed sum (e.g. 12*3+4).

Imports System.ComponentModel
Imports System.Globalization
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors

    Public Enum eHorizontalAlignment
        Near
    End Enum

    ''' <summary>An entry of a combo box's Items; shows its Text.</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class ComboItem
        Public Property Text As String = ""

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>The editing work shared by IntegerInput and DoubleInput; the value is Nothing when empty.</summary>
    Friend Class NumericEditor

        Public ReadOnly Box As New System.Windows.Forms.TextBox With {.Dock = DockStyle.Fill}
        Public ReadOnly Buttons As ButtonStrip
        Private ReadOnly _wholeNumbers As Boolean
        Private ReadOnly _spin As New VScrollBar With {.Dock = DockStyle.Right, .Width = 16, .Minimum = 0, .Maximum = 2, .LargeChange = 1, .SmallChange = 1, .Value = 1, .Visible = False, .TabStop = False}
        Private _value As Double?
        Private _showing As Boolean

        Public MinValue As Double
        Public MaxValue As Double
        Public Increment As Double = 1
        Public DisplayFormat As String = ""
        Public Changed As Action

        Public Sub New(host As Control, wholeNumbers As Boolean)
            _wholeNumbers = wholeNumbers
            MinValue = If(wholeNumbers, Integer.MinValue, Double.MinValue)
            MaxValue = If(wholeNumbers, Integer.MaxValue, Double.MaxValue)
            host.Controls.Add(Box)
            host.Controls.Add(_spin)
            host.Height = Box.PreferredHeight
            Buttons = New ButtonStrip(host)
            AddHandler Box.Enter, Sub(s, e) ShowText()
            AddHandler Box.Leave, Sub(s, e) Commit()
            AddHandler Box.KeyDown, AddressOf Box_KeyDown
            AddHandler Box.MouseWheel, Sub(s, e) If Box.Focused Then StepBy(Math.Sign(e.Delta))
            AddHandler _spin.Scroll, AddressOf Spin_Scroll
        End Sub

        Public Property ShowUpDown As Boolean
            Get
                Return _spin.Visible
            End Get
            Set(value As Boolean)
                _spin.Visible = value
            End Set
        End Property

        Public ReadOnly Property Value As Double?
            Get
                Return _value
            End Get
        End Property

        ''' <summary>Sets the value (Nothing: empty), kept in range; raises Changed when it differs.</summary>
        Public Sub SetValue(v As Double?)
            If v.HasValue Then
                Dim d = Math.Max(MinValue, Math.Min(MaxValue, v.Value))
                If _wholeNumbers Then d = Math.Round(d)
                v = d
            End If
            Dim differs = Not Nullable.Equals(v, _value)
            _value = v
            ShowText()
            If differs AndAlso Changed IsNot Nothing Then Changed()
        End Sub

        ''' <summary>Reads the typed text as the value (an empty box empties it; unreadable text keeps the old value).</summary>
        Public Sub Commit()
            Dim t = Box.Text.Trim()
            If t = "" Then
                SetValue(Nothing)
                Return
            End If
            Dim d As Double
            If Double.TryParse(t, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then
                SetValue(d)
            Else
                ShowText()
            End If
        End Sub

        ''' <summary>Works out the typed text as a sum and takes the result as the value.</summary>
        Public Sub Calculate()
            Try
                Dim r = New DataTable().Compute(Box.Text.Replace(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, "."), "")
                SetValue(Convert.ToDouble(r, CultureInfo.InvariantCulture))
            Catch ex As Exception
                Commit()
            End Try
        End Sub

        ''' <summary>Shows the value: plain while the box has focus, with DisplayFormat otherwise.</summary>
        Private Sub ShowText()
            If _showing Then Return
            _showing = True
            Try
                If Not _value.HasValue Then
                    Box.Text = ""
                ElseIf Box.Focused OrElse DisplayFormat = "" Then
                    Box.Text = _value.Value.ToString(CultureInfo.CurrentCulture)
                Else
                    Box.Text = _value.Value.ToString(DisplayFormat, CultureInfo.CurrentCulture)
                End If
            Finally
                _showing = False
            End Try
        End Sub

        Public Property Alignment As eHorizontalAlignment
            Get
                Return eHorizontalAlignment.Near
            End Get
            Set(value As eHorizontalAlignment)
                Box.TextAlign = HorizontalAlignment.Left
            End Set
        End Property

        Private Sub StepBy(direction As Integer)
            If direction = 0 Then Return
            Commit()
            SetValue(If(_value, 0) + direction * Increment)
        End Sub

        Private Sub Box_KeyDown(sender As Object, e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Enter
                    Commit()
                    e.SuppressKeyPress = True
                Case Keys.Up
                    StepBy(1)
                    e.Handled = True
                Case Keys.Down
                    StepBy(-1)
                    e.Handled = True
            End Select
        End Sub

        Private Sub Spin_Scroll(sender As Object, e As ScrollEventArgs)
            If e.NewValue < 1 Then
                StepBy(1)
            ElseIf e.NewValue > 1 Then
                StepBy(-1)
            End If
            e.NewValue = 1
        End Sub

    End Class

    ''' <summary>An editor for a whole number.</summary>
    <DefaultEvent("ValueChanged")>
    Public Class IntegerInput
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _editor As NumericEditor

        Public Event ValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            SetStyle(ControlStyles.Selectable, False)
            _editor = New NumericEditor(Me, True)
            _editor.Changed = AddressOf RaiseValueChanged
            ButtonClear = _editor.Buttons.Add("x", Sub() _editor.SetValue(Nothing))
            ButtonCalculator = _editor.Buttons.Add("=", AddressOf _editor.Calculate)
            ButtonFreeText = _editor.Buttons.Add("T", Sub() ButtonFreeText.Checked = Not ButtonFreeText.Checked)
            AddHandler _editor.Box.TextChanged, Sub(s, e) OnTextChanged(e)
            ChildEvents.Wire(_editor.Box, AddressOf OnMouseDown, AddressOf OnMouseUp, AddressOf OnClick, AddressOf OnGotFocus, AddressOf OnLostFocus)
        End Sub

        Public Property Value As Integer
            Get
                Return CInt(If(_editor.Value, 0))
            End Get
            Set(value As Integer)
                _editor.SetValue(value)
            End Set
        End Property

        Public Property ShowUpDown As Boolean
            Get
                Return _editor.ShowUpDown
            End Get
            Set(value As Boolean)
                _editor.ShowUpDown = value
            End Set
        End Property

        ''' <summary>The typed text; setting it reads it as the value.</summary>
        Public Overrides Property Text As String
            Get
                Return _editor.Box.Text
            End Get
            Set(value As String)
                _editor.Box.Text = value
                _editor.Commit()
            End Set
        End Property

        Public Property InputHorizontalAlignment As eHorizontalAlignment
            Get
                Return _editor.Alignment
            End Get
            Set(value As eHorizontalAlignment)
                _editor.Alignment = value
            End Set
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonClear As InputButtonSettings

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonCalculator As InputButtonSettings

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonFreeText As InputButtonSettings

        Public Property AutoOffFreeTextEntry As Boolean
        Public Property FreeTextEntryMode As Boolean
        Public Property WatermarkText As String = ""

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Sub RaiseValueChanged()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub


        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(80, 20)
            End Get
        End Property
    End Class

    ''' <summary>An editor for a number with decimals.</summary>
    <DefaultEvent("ValueChanged")>
    Public Class DoubleInput
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _editor As NumericEditor

        Public Event ValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            SetStyle(ControlStyles.Selectable, False)
            _editor = New NumericEditor(Me, False)
            _editor.Changed = AddressOf RaiseValueChanged
            ButtonClear = _editor.Buttons.Add("x", Sub() _editor.SetValue(Nothing))
            ButtonCalculator = _editor.Buttons.Add("=", AddressOf _editor.Calculate)
            ButtonFreeText = _editor.Buttons.Add("T", Sub() ButtonFreeText.Checked = Not ButtonFreeText.Checked)
            AddHandler _editor.Box.TextChanged, Sub(s, e) OnTextChanged(e)
            ChildEvents.Wire(_editor.Box, AddressOf OnMouseDown, AddressOf OnMouseUp, AddressOf OnClick, AddressOf OnGotFocus, AddressOf OnLostFocus)
        End Sub

        Public Property Value As Double
            Get
                Return If(_editor.Value, 0)
            End Get
            Set(value As Double)
                _editor.SetValue(value)
            End Set
        End Property

        ''' <summary>The value, or Nothing when the editor is empty.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property ValueObject As Object
            Get
                If _editor.Value.HasValue Then Return _editor.Value.Value
                Return Nothing
            End Get
            Set(value As Object)
                If value Is Nothing OrElse IsDBNull(value) Then _editor.SetValue(Nothing) Else _editor.SetValue(Convert.ToDouble(value))
            End Set
        End Property

        Public Property MinValue As Double
            Get
                Return _editor.MinValue
            End Get
            Set(value As Double)
                _editor.MinValue = value
            End Set
        End Property

        Public Property MaxValue As Double
            Get
                Return _editor.MaxValue
            End Get
            Set(value As Double)
                _editor.MaxValue = value
            End Set
        End Property

        Public Property Increment As Double
            Get
                Return _editor.Increment
            End Get
            Set(value As Double)
                _editor.Increment = value
            End Set
        End Property

        ''' <summary>The .NET format the value is shown with when the editor is not being edited ("C", "F2" ...).</summary>
        Public Property DisplayFormat As String
            Get
                Return _editor.DisplayFormat
            End Get
            Set(value As String)
                _editor.DisplayFormat = If(value, "")
                If _editor.Value.HasValue Then _editor.SetValue(_editor.Value)
            End Set
        End Property

        Public Property ShowUpDown As Boolean
            Get
                Return _editor.ShowUpDown
            End Get
            Set(value As Boolean)
                _editor.ShowUpDown = value
            End Set
        End Property

        ''' <summary>The typed text; setting it reads it as the value.</summary>
        Public Overrides Property Text As String
            Get
                Return _editor.Box.Text
            End Get
            Set(value As String)
                _editor.Box.Text = value
                _editor.Commit()
            End Set
        End Property

        Public Property InputHorizontalAlignment As eHorizontalAlignment
            Get
                Return _editor.Alignment
            End Get
            Set(value As eHorizontalAlignment)
                _editor.Alignment = value
            End Set
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonClear As InputButtonSettings

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonCalculator As InputButtonSettings

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonFreeText As InputButtonSettings

        Public Property AutoOffFreeTextEntry As Boolean
        Public Property FreeTextEntryMode As Boolean
        Public Property WatermarkText As String = ""

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Sub RaiseValueChanged()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub


        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(80, 20)
            End Get
        End Property
    End Class

End Namespace
