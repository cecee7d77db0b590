Namespace MinoNix
''' <summary>
''' The parts of a person's name, in the order of the name fields (control_NameField.Label).
''' </summary>
Public Enum eNameFields
    Salutation = 0
    FirstName = 1
    MiddleName = 2
    LastName = 3
    Suffix = 4
End Enum
End Namespace
