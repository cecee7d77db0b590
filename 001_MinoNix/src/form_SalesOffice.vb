''' <summary>
''' The desktop program's main window (My.Forms.form_SalesOffice): the main window of the program's
''' classes, form_Sales.
''' </summary>
Public Class form_SalesOffice
    Inherits form_Sales

End Class
