' The client of the cloud service contract wheelhouse_servicesSoap, with the members that the administrator
' calls (control_DefinitionCloudManager, control_CampaignManager, control_TemplateManager). Written after 001's
' Dorsavio_Services.client_servicesSoapClient; the endpoint comes from app.config (contract
' "Cloud_WebServices.wheelhouse_servicesSoap").
Option Strict Off
Option Explicit On

Namespace Cloud_WebServices

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")>  _
    Public Class wheelhouse_servicesSoapClient
        Inherits System.ServiceModel.ClientBase(Of wheelhouse_servicesSoap)

        Public Sub New()
            MyBase.New
        End Sub

        Public Function Definition_Get(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer, ByVal Page As Integer) As String
            Dim inValue As New Definition_GetRequest(New Definition_GetRequestBody(IsPublic, DefinitionID, Page))
            Dim retVal As Definition_GetResponse = MyBase.Channel.Definition_Get(inValue)
            Return retVal.Body.Definition_GetResult
        End Function

        Public Function Definition_Delete(ByVal IsPublic As Boolean, ByVal DefinitionID As Integer) As Integer
            Return MyBase.Channel.Definition_Delete(IsPublic, DefinitionID)
        End Function

        Public Function Definitions_View(ByVal SearchPublic As Boolean, ByVal ListName_PrivateOnly As String, ByVal Type As String, ByVal SearchName As String, ByVal SearchKeyWord_PublicOnly As String) As String
            Dim inValue As New Definitions_ViewRequest(New Definitions_ViewRequestBody(SearchPublic, ListName_PrivateOnly, Type, SearchName, SearchKeyWord_PublicOnly))
            Dim retVal As Definitions_ViewResponse = MyBase.Channel.Definitions_View(inValue)
            Return retVal.Body.Definitions_ViewResult
        End Function

        Public Function Definition_Create(ByVal IsPublic As Boolean, ByVal Type As String, ByVal Name As String, ByVal Version As String, ByVal Description As String, ByVal Definition As String, ByVal ListName_PrivateOnly As String, ByVal KeyWords_PublicOnly As String) As String
            Dim inValue As New Definition_CreateRequest(New Definition_CreateRequestBody(IsPublic, Type, Name, Version, Description, Definition, ListName_PrivateOnly, KeyWords_PublicOnly))
            Dim retVal As Definition_CreateResponse = MyBase.Channel.Definition_Create(inValue)
            Return retVal.Body.Definition_CreateResult
        End Function
    End Class

End Namespace
