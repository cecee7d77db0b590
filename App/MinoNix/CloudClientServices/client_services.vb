Namespace MinoNix.CloudClientServices

    ''' <summary>
    ''' The client of the @Cloud service for the cloud screens. It is the same service as
    ''' Wheelhouse_Web_Services.wheelhouse_services, so it is that proxy, with its address from
    ''' My.Settings.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="wheelhouse_servicesSoap", [Namespace]:="http://minonix.net/wheelhouse/")>  _
    Public Class client_services
        Inherits Wheelhouse_Web_Services.wheelhouse_services
    End Class

End Namespace
