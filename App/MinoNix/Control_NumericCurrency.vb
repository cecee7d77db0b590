' Currency editor built on the DevComponents DoubleInput and configured from a field-property
' object, which supplies the watermark label and an optional default. The constructor assigns
' FieldProperty first, which seeds the text when the default is numeric. It then shows the
' calculator and clear buttons and fixes the currency display format.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports System.Windows.Forms

Namespace MinoNix
Public Class control_NumericCurrency
    Inherits DevComponents.Editors.DoubleInput
    Private local_FieldProperty As New cls_FieldProperty
    Public Property FieldProperty() As cls_FieldProperty
        Get
            FieldProperty = local_FieldProperty
        End Get
        Set(value As cls_FieldProperty)
            local_FieldProperty = value
            ' Empty or non-numeric defaults are ignored, leaving the editor blank.
            If IsNumeric(value.DefaultValue) Then
                Me.Text = value.DefaultValue
            End If
        End Set
    End Property
    ''' <summary>
    ''' Reformats the current value with a caller-chosen format, e.g. 1234.5 with "N2" gives
    ''' "1,234.50" under a culture that uses comma grouping.
    ''' </summary>
    Public ReadOnly Property TextFormatted(ByVal StandardNumericFormat As String) As String
        Get
            TextFormatted = Me.Value.ToString
            If IsNumeric(TextFormatted) Then
                TextFormatted = Format(CDec(TextFormatted), StandardNumericFormat)
            End If
        End Get
    End Property
    Public Sub New(ByVal InitialFieldProperty As cls_FieldProperty)
        FieldProperty = InitialFieldProperty
        Me.ButtonCalculator.Visible = True
        Me.ButtonClear.Visible = True
        Me.WatermarkText = InitialFieldProperty.FieldLabel
        ' "C" follows the current culture, e.g. 1234.5 shows as $1,234.50 under en-US.
        Me.DisplayFormat = "C"    'Forces display format
        Me.ButtonCalculator.Image = My.Resources.calculator_button
        Me.ButtonClear.Image = My.Resources.cancel__10_x_10_
    End Sub
End Class

End Namespace
