' Whole-number editor on the DevComponents IntegerInput, configured from a field-property object.
' The constructor sets FieldProperty first, which applies a numeric default through Text. It then
' shows the calculator and clear buttons and uses the field label as the watermark. No display
' format is forced, unlike in the currency and decimal editors.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports System.Windows.Forms

Namespace MinoNix
Public Class control_NumericInteger
    Inherits DevComponents.Editors.IntegerInput
    Private local_FieldProperty As New cls_FieldProperty
    Public Property FieldProperty() As cls_FieldProperty
        Get
            FieldProperty = local_FieldProperty
        End Get
        Set(value As cls_FieldProperty)
            local_FieldProperty = value
            ' Only numeric defaults are applied; anything else leaves the editor empty.
            If IsNumeric(value.DefaultValue) Then
                Me.Text = value.DefaultValue
            End If
        End Set
    End Property
    Public Sub New(ByVal InitialFieldProperty As cls_FieldProperty)
        FieldProperty = InitialFieldProperty
        Me.ButtonCalculator.Visible = True
        Me.ButtonClear.Visible = True
        Me.WatermarkText = InitialFieldProperty.FieldLabel
        Me.ButtonCalculator.Image = My.Resources.calculator_button
        Me.ButtonClear.Image = My.Resources.cancel__10_x_10_
    End Sub
End Class

End Namespace
