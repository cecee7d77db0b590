Namespace MinoNix
Partial Public Class RegistrySettings
    ''' <summary>
    ''' Whether the word-processor screens (Word Manager, label sheets) show sizes in inches
    ''' rather than centimetres. Kept with the other settings under Word / Inches; inches unless set.
    ''' </summary>
    Public Property Word_DisplayIsInches() As Boolean
End Class
End Namespace
