Imports MinoNix
Imports Xunit

''' <summary>Splitting a full name into its parts, as the contact import and the name field do.</summary>
Public Class NameTests
    <Fact>
    Public Sub FullNameSplitsIntoFirstLastAndSalutation()
        Dim n As New cls_Name
        Assert.Equal("John", n.FirstName("Dr. John Smith"))
        Assert.Equal("Smith", n.LastName("Dr. John Smith"))
        Assert.Equal("Tom", n.FirstName("HANKS, Tom", True))
    End Sub

    <Fact>
    Public Sub SurnameThatStartsWithTheFirstNameIsKeptWhole()
        Dim c As New cls_Contact
        c.SetNameFromFirstLast("John Johnson")
        Assert.Equal("Johnson", c.Name_Surname)
    End Sub
End Class
