' Hosts a field editor in a dialog for a control_Field's properties. The constructor loads them
' into the editor; Changed writes the result back and closes with OK, while Cancel closes without
' writing.
Namespace MinoNix
Public Class form_FieldPropertyEditor

    Private m_FieldControl As New control_Field

    Public Property FieldProperty As Object
        Get
            Return Control_TemplateFieldEditor1.FieldProperty
        End Get
        Set(ByVal value As Object)
            ' DirectCast throws InvalidCastException for any non-null value that is not a
            ' cls_FieldProperty.
            Control_TemplateFieldEditor1.FieldProperty = DirectCast(value, cls_FieldProperty)
        End Set
    End Property

    Private Sub Control_TemplateFieldEditor1_Cancel() Handles Control_TemplateFieldEditor1.Cancel
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub Control_TemplateFieldEditor1_Changed(ByVal TheNewProperties As cls_FieldProperty) Handles Control_TemplateFieldEditor1.Changed
        ' Text is kept across the Properties assignment so the field's text survives it.
        Dim theName As String = m_FieldControl.Text
        m_FieldControl.Properties = TheNewProperties
        m_FieldControl.Text = theName

        DialogResult = DialogResult.OK
        Close()
    End Sub

    Public Sub New(ByVal MasterControl As control_Field)

        InitializeComponent()

        m_FieldControl = MasterControl
        Control_TemplateFieldEditor1.FieldProperty = MasterControl.Properties
        Control_TemplateFieldEditor1.ShowInstallButton()

    End Sub

End Class
End Namespace
