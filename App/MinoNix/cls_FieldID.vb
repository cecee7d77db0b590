Namespace MinoNix
    ''' <summary>
    ''' The contact template's field indexes by name. cls_Template.FieldProperties is keyed by the index as text,
    ''' so CustomerFieldID.NextStep.ToString finds the field.
    ''' </summary>
    Public NotInheritable Class CustomerFieldID
        Public Const NextStep As Integer = cls_ItemList.cls_Field.Properties_Contact.NextStep
        Public Const NextDate As Integer = cls_ItemList.cls_Field.Properties_Contact.NextDate
    End Class

    ''' <summary>
    ''' The deal template's field indexes by name, as CustomerFieldID is for contacts.
    ''' </summary>
    Public NotInheritable Class DealFieldID
        Public Const NextStep As Integer = cls_ItemList.cls_Field.Properties_Deal.NextStep
    End Class
End Namespace
