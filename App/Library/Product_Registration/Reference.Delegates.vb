Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Library.Product_Registration

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub LicenseDesktopCompletedEventHandler(ByVal sender As Object, ByVal e As LicenseDesktopCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub RegisterDesktopCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterDesktopCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub RegisterPocketCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterPocketCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub Register_VersionCompletedEventHandler(ByVal sender As Object, ByVal e As Register_VersionCompletedEventArgs)

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub VerifyLicenseKeyCompletedEventHandler(ByVal sender As Object, ByVal e As VerifyLicenseKeyCompletedEventArgs)

End Namespace
