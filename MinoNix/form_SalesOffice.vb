''' <summary>
''' The desktop program's main window (My.Forms.form_SalesOffice): the main window of the program's
''' classes, form_Sales.
''' </summary>
Public Class form_SalesOffice
    Inherits form_Sales

    ''' <summary>Opens the Word Manager; its Desktop Sales Manager button brings this window back.</summary>
    Private Sub form_SalesOffice_WordManager() Handles Me.WordManager
        Dim WordManager As New form_WordManager
        AddHandler WordManager.DesktopSalesManager, AddressOf Me.Activate
        WordManager.Show()
    End Sub
End Class
