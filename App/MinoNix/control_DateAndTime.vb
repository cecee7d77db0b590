' A date-time input control with a month-day-year, 12-hour display, up/down spinning, and clear
' and drop-down buttons, whose value is seeded from a field property's default when that default
' reads as a date.
Imports DevComponents
Imports DevComponents.DotNetBar
Imports DevComponents.Editors

Namespace MinoNix
Public Class control_DateAndTime
    Inherits Editors.DateTimeAdv.DateTimeInput

    Private local_FieldProperty As New cls_FieldProperty

    Public Property FieldProperty As cls_FieldProperty
        Set(value As cls_FieldProperty)
            local_FieldProperty = value

            ' A default that is not a recognisable date leaves Value as it was.
            If IsDate(value.DefaultValue) = True Then
                Me.Value = Date.Parse(value.DefaultValue)
            End If

        End Set
        Get
            Return local_FieldProperty
        End Get

    End Property

    Public Sub New()

        CustomFormat = "MMM dd yyyy hh:mm tt"
        ' CustomFormat only takes effect once Format is Custom.
        Format = Editors.eDateTimePickerFormat.Custom
        ShowUpDown = True

        ButtonClear.Visible = True
        ButtonDropDown.Visible = True

        With MonthCalendar
            .TodayButtonVisible = True
            .ShowTodayMarker = True
            .ClearButtonVisible = True
        End With

    End Sub

End Class
End Namespace
