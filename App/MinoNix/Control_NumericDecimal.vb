' Decimal editor on the DevComponents DoubleInput, set up like the currency editor but shown with
' two fixed decimal places. Setting FieldProperty stores it and, when its default is numeric,
' converts that default to Double as the value. Clear empties the value rather than setting it to
' zero.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports System.Windows.Forms

Namespace MinoNix
Public Class control_NumericDecimal
    Inherits DevComponents.Editors.DoubleInput
    Private local_FieldProperty As New cls_FieldProperty
    Public Property FieldProperty() As cls_FieldProperty
        Get
            FieldProperty = local_FieldProperty
        End Get
        Set(value As cls_FieldProperty)
            local_FieldProperty = value
            If IsNumeric(value.DefaultValue) Then
                Me.Value = CDbl(value.DefaultValue)
            End If
        End Set
    End Property
    Friend Overloads Sub Clear()
        ' Setting ValueObject to Nothing leaves the editor with no value at all, not 0.
        Me.ValueObject = Nothing
    End Sub
    Public Sub New(ByVal InitialFieldProperty As cls_FieldProperty)
        FieldProperty = InitialFieldProperty
        Me.ButtonCalculator.Visible = True
        Me.ButtonClear.Visible = True
        Me.WatermarkText = InitialFieldProperty.FieldLabel
        Me.DisplayFormat = "F2"    'Forces display format
        Me.ButtonCalculator.Image = My.Resources.calculator_button
        Me.ButtonClear.Image = My.Resources.cancel__10_x_10_
    End Sub

End Class

End Namespace
