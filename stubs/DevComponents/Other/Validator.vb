' Stand-in for DevComponents DotNetBar (DevComponents.DotNetBar.Validator: SuperValidator,
' RegularExpressionValidator, Highlighter). Own code written from the callers. SuperValidator checks the
' text of each control it was given a validator for against that validator's regular expression; a
' control that fails gets the validator's message on the ErrorProvider. Highlight colours are kept, not drawn.

Imports System.ComponentModel
Imports System.Text.RegularExpressions

Namespace DevComponents.DotNetBar.Validator

    Public Enum eHighlightColor
        None
        Red
        Blue
    End Enum

    Public Enum eValidationType
        Manual
        ValidatingEventPerControl
    End Enum

    ''' <summary>Accepts a text when it matches ValidationExpression (an empty text when EmptyValueIsValid).</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class RegularExpressionValidator

        Public Sub New()
        End Sub

        Public Sub New(errorMessage As String, validationExpression As String, emptyValueIsValid As Boolean)
            Me.ErrorMessage = errorMessage
            Me.ValidationExpression = validationExpression
            Me.EmptyValueIsValid = emptyValueIsValid
        End Sub

        Public Property ErrorMessage As String = ""
        Public Property ValidationExpression As String = ""
        Public Property EmptyValueIsValid As Boolean
        Public Property HighlightColor As eHighlightColor = eHighlightColor.Red

        Friend Function IsValid(text As String) As Boolean
            If String.IsNullOrEmpty(text) Then Return EmptyValueIsValid
            If String.IsNullOrEmpty(ValidationExpression) Then Return True
            Return Regex.IsMatch(text, ValidationExpression)
        End Function

    End Class

    ''' <summary>Validates controls with the validators set on them (SetValidator1).</summary>
    Public Class SuperValidator
        Inherits Component

        Private ReadOnly _validators As New Dictionary(Of Control, RegularExpressionValidator)
        Private _validationType As eValidationType = eValidationType.ValidatingEventPerControl

        Public Property ContainerControl As Control
        Public Property Enabled As Boolean = True
        Public Property ErrorProvider As ErrorProvider
        Public Property Highlighter As Highlighter
        Public Property LicenseKey As String = ""

        ''' <summary>Manual: no check; ValidatingEventPerControl: a control is checked when it loses focus.</summary>
        Public Property ValidationType As eValidationType
            Get
                Return _validationType
            End Get
            Set(value As eValidationType)
                _validationType = value
            End Set
        End Property

        ''' <summary>Sets (or with Nothing removes) the validator of a control.</summary>
        Public Sub SetValidator1(control As Control, validator As RegularExpressionValidator)
            If control Is Nothing Then Return
            If validator Is Nothing Then
                If _validators.Remove(control) Then RemoveHandler control.Validating, AddressOf Control_Validating
                ClearError(control)
                Return
            End If
            If Not _validators.ContainsKey(control) Then AddHandler control.Validating, AddressOf Control_Validating
            _validators(control) = validator
        End Sub

        ''' <summary>Checks one control; True when it passes.</summary>
        Public Function Validate(control As Control) As Boolean
            Dim v As RegularExpressionValidator = Nothing
            If Not Enabled OrElse control Is Nothing OrElse Not _validators.TryGetValue(control, v) Then Return True
            If v.IsValid(control.Text) Then
                ClearError(control)
                Return True
            End If
            If ErrorProvider IsNot Nothing Then ErrorProvider.SetError(control, v.ErrorMessage)
            If Highlighter IsNot Nothing Then Highlighter.SetHighlightColor(control, v.HighlightColor)
            Return False
        End Function

        Public Sub ClearFailedValidations()
            For Each c In _validators.Keys
                ClearError(c)
            Next
        End Sub

        Private Sub ClearError(control As Control)
            If ErrorProvider IsNot Nothing Then ErrorProvider.SetError(control, "")
            If Highlighter IsNot Nothing Then Highlighter.SetHighlightColor(control, eHighlightColor.None)
        End Sub

        Private Sub Control_Validating(sender As Object, e As CancelEventArgs)
            If _validationType = eValidationType.ValidatingEventPerControl Then Validate(CType(sender, Control))
        End Sub

    End Class

    ''' <summary>Keeps the highlight settings of controls (kept, not drawn).</summary>
    Public Class Highlighter
        Inherits Component

        Private ReadOnly _colors As New Dictionary(Of Control, eHighlightColor)
        Private ReadOnly _onFocus As New Dictionary(Of Control, Boolean)

        Public Property ContainerControl As Control
        Public Property LicenseKey As String = ""

        Public Sub SetHighlightColor(control As Control, color As eHighlightColor)
            If control IsNot Nothing Then _colors(control) = color
        End Sub

        Public Sub SetHighlightOnFocus(control As Control, highlight As Boolean)
            If control IsNot Nothing Then _onFocus(control) = highlight
        End Sub

    End Class

End Namespace
