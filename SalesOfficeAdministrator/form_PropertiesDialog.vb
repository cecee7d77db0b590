''' <summary>
''' Wraps a template field editor control: Edit and Reset pass straight through to it, and its
''' Changed event is re-raised unchanged, so owners subscribe to this dialog instead.
''' </summary>
Public Class form_PropertiesDialog

    Public Event Changed(ByVal TheNewProperties As MinoNix.cls_FieldProperty)

    Public Sub Edit(ByVal TheFieldProperty As MinoNix.cls_FieldProperty)
        Control_TemplateFieldEditor1.Edit(TheFieldProperty)
    End Sub

    Public Sub Reset()
        Control_TemplateFieldEditor1.Reset()
    End Sub

    Private Sub Control_TemplateFieldEditor1_Changed(ByVal TheNewProperties As MinoNix.cls_FieldProperty) Handles Control_TemplateFieldEditor1.Changed
        RaiseEvent Changed(TheNewProperties)
    End Sub
End Class
