Imports PC = MinoNix.cls_ItemList.cls_Field.Properties_Contact
Imports PD = MinoNix.cls_ItemList.cls_Field.Properties_Deal

Namespace MinoNix
''' <summary>
''' A made-up contact and deal, each field picked at random from a few sample values, so that a
''' template or a campaign can be previewed without real data.
''' </summary>
Public Class cls_Random_Data
    Private m_Random As New Random

    Private Function _Pick(ByVal ParamArray Choices() As String) As String
        Return Choices(m_Random.Next(Choices.Length))
    End Function

    Public ReadOnly Property RandomContact As cls_Contact
        Get
            Dim C As New cls_Contact
            Dim First As String = _Pick("Anna", "Ben", "Carla", "David", "Emma", "Frank")
            Dim Last As String = _Pick("Miller", "Jones", "Garcia", "Brown", "Wilson", "Moore")
            Dim Company As String = _Pick("Acme Supplies", "Northwind Traders", "Blue Harbor Ltd", "Summit Tools")
            C.Data(PC.Salutation) = _Pick("Mr.", "Ms.", "Dr.")
            C.Data(PC.First) = First
            C.Data(PC.Surname) = Last
            C.Data(PC.Company) = Company
            C.Data(PC.JobTitle) = _Pick("Buyer", "Office Manager", "Sales Director", "Owner")
            C.Data(PC.PrimaryPhone) = "+1 555 01" & m_Random.Next(10, 99).ToString
            C.Data(PC.MobilePhone) = "+1 555 02" & m_Random.Next(10, 99).ToString
            C.Data(PC.PrimaryEmail) = LCase(First & "." & Last & "@example.com")
            C.Data(PC.PrimaryAddress1) = m_Random.Next(1, 999).ToString & " " & _Pick("Main Street", "Oak Avenue", "Harbor Road")
            C.Data(PC.PrimaryCity) = _Pick("Springfield", "Riverton", "Lakeside")
            C.Data(PC.PrimaryPostalCode) = m_Random.Next(10000, 99999).ToString
            C.Data(PC.PrimaryCountry) = "USA"
            C.Data(PC.NextStep) = _Pick("Call back", "Send brochure", "Meeting")
            C.Data(PC.Name) = First & " " & Last
            C.Rating = m_Random.Next(0, 6)
            C.Progress = m_Random.Next(0, 11) * 10
            Return C
        End Get
    End Property

    Public ReadOnly Property RandomDeal As cls_Opportunity
        Get
            Dim D As New cls_Opportunity
            D.Data(PD.Name) = _Pick("Office chairs", "Server upgrade", "Annual service", "Printer fleet")
            D.Data(PD.Product) = _Pick("Hardware", "Software", "Service")
            D.Data(PD.Price) = (m_Random.Next(1, 100) * 100).ToString
            D.Data(PD.Quantity) = m_Random.Next(1, 20).ToString
            D.Data(PD.Probability) = (m_Random.Next(1, 10) * 10).ToString
            D.Data(PD.ExpectedDate) = Today.AddDays(m_Random.Next(7, 120)).ToString(g.DateFormat)
            D.Data(PD.NextStep) = _Pick("Send quote", "Demo", "Negotiate")
            D.Rating = m_Random.Next(0, 6)
            D.Progress = m_Random.Next(0, 11) * 10
            Return D
        End Get
    End Property
End Class
End Namespace
