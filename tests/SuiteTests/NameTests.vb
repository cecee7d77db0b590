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

    <Fact>
    Public Sub DegreeAfterTheSurnameLeavesNoFragmentBehind()
        Dim n As New cls_Name
        For Each fullName As String In {"John Smith M.B.A.", "John Smith M B A", "John Smith MBA"}
            Assert.Equal("Smith", n.LastName(fullName))
        Next
        For Each fullName As String In {"Jane Doe L.P.C.M.H", "Jane Doe L.P.C./I", "Jane Doe L.P.C.-I", "Jane Doe L P C M H", "Jane Doe LPCMH", "Jane Doe LPC/I", "Jane Doe LPC-I"}
            Assert.Equal("Doe", n.LastName(fullName))
        Next
        Dim a As New cls_Address
        Assert.Equal("Smith", a.SortableName("Smith M.B.A.", True))
        Assert.Equal("Doe", a.SortableName("Doe L.P.C.M.H", True))
    End Sub

    <Fact>
    Public Sub DegreeLettersInsideANameAreKept()
        Dim n As New cls_Name
        Assert.Equal("MARTIN", n.LastName("MARTIN, SAM", True))
        Assert.Equal("IVAN", n.FirstName("ADAMS IVAN", True))
        Assert.Equal("ADAMS", n.LastName("SAM ADAMS"))
        Assert.Equal("Smith", n.LastName("John Smith MD"))
        Assert.Equal("", n.Suffix("Sam Adams"))
        Dim a As New cls_Address
        Assert.Equal("WALLACE, IVAN", a.SortableName("WALLACE IVAN", True))
        Assert.Equal("", a.Suffix("Jim Darby"))
    End Sub
End Class
