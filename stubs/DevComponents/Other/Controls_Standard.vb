' Stand-in for DevComponents DotNetBar (DevComponents.DotNetBar.Controls: text box, combo box, list view,
' check box, group panel, progress bar). Own code written from the callers. Each control is the WinForms
' control of the same kind with the members the program adds; styles are kept, not drawn.

Imports System.ComponentModel
Imports DevComponents.DotNetBar
Imports DevComponents.Editors

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A text box with a border style, a watermark and two custom buttons that raise ButtonCustomClick / ButtonCustom2Click.</summary>
    Public Class TextBoxX
        Inherits System.Windows.Forms.TextBox

        Private ReadOnly _buttons As ButtonStrip

        Public Event ButtonCustomClick As EventHandler
        Public Event ButtonCustom2Click As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
            _buttons = New ButtonStrip(Me)
            ButtonCustom = _buttons.Add("...", AddressOf RaiseButtonCustomClick)
            ButtonCustom2 = _buttons.Add("...", AddressOf RaiseButtonCustom2Click)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Border As New ElementStyle()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonCustom As InputButtonSettings

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonCustom2 As InputButtonSettings

        Public Property WatermarkText As String = ""

        Public Property WatermarkBehavior As eWatermarkBehavior

        ''' <summary>After the box's own painting, draws the watermark in grey while the box is empty and (HideOnFocus) not focused.</summary>
        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If m.Msg = &HF AndAlso WatermarkText <> "" AndAlso TextLength = 0 AndAlso Not (Focused AndAlso WatermarkBehavior = eWatermarkBehavior.HideOnFocus) Then
                Using g = CreateGraphics()
                    TextRenderer.DrawText(g, WatermarkText, Font, ClientRectangle, SystemColors.GrayText, TextFormatFlags.TextBoxControl)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub

        Private Sub RaiseButtonCustomClick()
            RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
        End Sub

        Private Sub RaiseButtonCustom2Click()
            RaiseEvent ButtonCustom2Click(Me, EventArgs.Empty)
        End Sub

    End Class

    ''' <summary>A combo box; owner-drawn items are drawn with their text.</summary>
    Public Class ComboBoxEx
        Inherits System.Windows.Forms.ComboBox

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
        End Sub

        Public Property Style As eDotNetBarStyle

        Public Property WatermarkText As String = ""

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), If(e.Font, Font), e.Bounds, e.ForeColor,
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub

    End Class

    ''' <summary>A list view with a border style.</summary>
    Public Class ListViewEx
        Inherits System.Windows.Forms.ListView

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Border As New ElementStyle()

    End Class

    ''' <summary>A check box that can also act as a radio button (CheckBoxStyle) and reports its state as a value (CheckValue).</summary>
    Public Class CheckBoxX
        Inherits System.Windows.Forms.CheckBox

        Private _checkStyle As eCheckBoxStyle = eCheckBoxStyle.CheckBox
        Private _position As eCheckBoxPosition = eCheckBoxPosition.Left
        Private _valueIndeterminate As Object

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        Public Property Style As eDotNetBarStyle

        Public Property CheckBoxPosition As eCheckBoxPosition
            Get
                Return _position
            End Get
            Set(value As eCheckBoxPosition)
                _position = value
                Select Case value
                    Case eCheckBoxPosition.Right : CheckAlign = ContentAlignment.MiddleRight
                    Case Else : CheckAlign = ContentAlignment.MiddleLeft
                End Select
            End Set
        End Property

        ''' <summary>RadioButton: a click only checks, and checking clears the other radio-style boxes of the same parent.</summary>
        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return _checkStyle
            End Get
            Set(value As eCheckBoxStyle)
                _checkStyle = value
                AutoCheck = (value <> eCheckBoxStyle.RadioButton)
            End Set
        End Property

        ''' <summary>The state as a value: "Y" checked, "N" unchecked, CheckValueIndeterminate otherwise.</summary>
        Public Property CheckValue As Object
            Get
                Select Case CheckState
                    Case CheckState.Checked : Return "Y"
                    Case CheckState.Unchecked : Return "N"
                    Case Else : Return _valueIndeterminate
                End Select
            End Get
            Set(value As Object)
                If value Is Nothing Then Return
                If Object.Equals(value, "Y") Then
                    CheckState = CheckState.Checked
                ElseIf Object.Equals(value, "N") Then
                    CheckState = CheckState.Unchecked
                ElseIf Object.Equals(value, _valueIndeterminate) Then
                    CheckState = CheckState.Indeterminate
                End If
            End Set
        End Property

        Public Property CheckValueIndeterminate As Object
            Get
                Return _valueIndeterminate
            End Get
            Set(value As Object)
                _valueIndeterminate = value
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If _checkStyle = eCheckBoxStyle.RadioButton AndAlso Not Checked Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If _checkStyle = eCheckBoxStyle.RadioButton AndAlso Checked AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other = TryCast(c, CheckBoxX)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.CheckBoxStyle = eCheckBoxStyle.RadioButton Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub

    End Class

    ''' <summary>A panel with group styles (kept, not drawn).</summary>
    Public Class GroupPanel
        Inherits System.Windows.Forms.Panel

        Public Property CanvasColor As Color = SystemColors.Control

        Public Property ColorSchemeStyle As eDotNetBarStyle

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Style As New ElementStyle()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property StyleMouseDown As New ElementStyle()

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property StyleMouseOver As New ElementStyle()

        Public Property TitleImage As Image

        Public Property TitleImagePosition As eTitleImagePosition

    End Class

    ''' <summary>A progress bar whose value is kept within Minimum..Maximum.</summary>
    Public Class ProgressBarX
        Inherits System.Windows.Forms.ProgressBar

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True) ' the designers give it a transparent back colour
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()

        Public Shadows Property Style As eDotNetBarStyle

        Public Property TextVisible As Boolean

        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property

    End Class

End Namespace
