Option Strict Off
Option Explicit On

Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices

Namespace mshtml

    <
        ComImport(),
        TypeIdentifier(),
        Guid("3050F25E-98B5-11CF-BB82-00AA00BDCE0B")
    >
    Public Interface IHTMLStyle
        <DispId(-501)>
        Property backgroundColor() As <MarshalAs(UnmanagedType.Struct)> Object
        <DispId(-2147413041)>
        Property display() As <MarshalAs(UnmanagedType.BStr)> String
    End Interface

    <
        ComImport(),
        TypeIdentifier(),
        InterfaceType(ComInterfaceType.InterfaceIsIDispatch),
        Guid("3050F532-98B5-11CF-BB82-00AA00BDCE0B")
    >
    Public Interface DispHTMLTable
        <DispId(1016)>
        ReadOnly Property rows() As <MarshalAs(UnmanagedType.Interface)> IHTMLElementCollection
        <MethodImpl(MethodImplOptions.PreserveSig), DispId(1033)>
        Sub deleteRow(<[In]> Optional ByVal index As Integer = -1)
    End Interface

    <
        ComImport(),
        TypeIdentifier(),
        InterfaceType(ComInterfaceType.InterfaceIsIDispatch),
        Guid("3050F535-98B5-11CF-BB82-00AA00BDCE0B")
    >
    Public Interface DispHTMLTableRow
        <DispId(1002)>
        ReadOnly Property cells As <MarshalAs(UnmanagedType.Interface)> IHTMLElementCollection
        <MethodImpl(MethodImplOptions.PreserveSig), DispId(-2147417610)>
        Function getAttribute(<[In], MarshalAs(UnmanagedType.BStr)> ByVal strAttributeName As String, <[In]> Optional ByVal lFlags As Integer = 0) As <MarshalAs(UnmanagedType.Struct)> Object
    End Interface

    <ComImport, Guid("3050F21F-98B5-11CF-BB82-00AA00BDCE0B"), DefaultMember("item"), TypeIdentifier>
    Public Interface IHTMLElementCollection
        Inherits IEnumerable
        <DispId(1500)>
        Property length() As Integer
        <DispId(-4)>
        Function GetEnumerator() As <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")> IEnumerator
        <DispId(0)>
        Function item(<[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal name As Object, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal index As Object) As <MarshalAs(UnmanagedType.IDispatch)> Object
    End Interface

    ' The three coclass interfaces below are cast from HtmlElement.DomElement; each shares the GUID of its
    ' default dispinterface.
    <
        ComImport(),
        InterfaceType(ComInterfaceType.InterfaceIsIDispatch),
        Guid("3050F532-98B5-11CF-BB82-00AA00BDCE0B")
    >
    Public Interface HTMLTable
        Inherits DispHTMLTable
    End Interface

    <
        ComImport(),
        InterfaceType(ComInterfaceType.InterfaceIsIDispatch),
        Guid("3050F535-98B5-11CF-BB82-00AA00BDCE0B")
    >
    Public Interface HTMLTableRow
        Inherits DispHTMLTableRow
    End Interface

    <
        ComImport(),
        InterfaceType(ComInterfaceType.InterfaceIsIDispatch),
        Guid("3050F536-98B5-11CF-BB82-00AA00BDCE0B")
    >
    Public Interface HTMLTableCell
        <DispId(-2147418038)>
        ReadOnly Property style() As <MarshalAs(UnmanagedType.Interface)> IHTMLStyle
    End Interface
End Namespace
