Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace rs

    '報表伺服器 ReportService2010.asmx 的 SOAP 用戶端，只含本程式所呼叫的方法
    <System.Web.Services.WebServiceBindingAttribute(Name:="ReportingService2010Soap", [Namespace]:=ReportingService2010.ns)> _
    Public Class ReportingService2010
        Inherits SoapHttpClientProtocol

        ''' <summary>
        ''' Every SOAP action below is this namespace plus "/" and the method name, and requests,
        ''' responses and the XML types are written in it, so it must match the server's.
        ''' </summary>
        Friend Const ns As String = "http://schemas.microsoft.com/sqlserver/reporting/2010/03/01/ReportServer"

        <SoapDocumentMethodAttribute(ns & "/ListChildren", RequestNamespace:=ns, ResponseNamespace:=ns)> _
        Public Function ListChildren(ByVal ItemPath As String, ByVal Recursive As Boolean) As <XmlArrayAttribute("CatalogItems")> CatalogItem()
            ' Invoke writes the arguments in order as elements named after the parameters and
            ' returns the response's values, return value first; element 0 is the array read from
            ' the CatalogItems wrapper.
            Return CType(Me.Invoke("ListChildren", New Object() {ItemPath, Recursive})(0), CatalogItem())
        End Function

        <SoapDocumentMethodAttribute(ns & "/CreateFolder", RequestNamespace:=ns, ResponseNamespace:=ns)> _
        Public Function CreateFolder(ByVal Folder As String, ByVal Parent As String, ByVal Properties() As [Property]) As <XmlElementAttribute("ItemInfo")> CatalogItem
            Return CType(Me.Invoke("CreateFolder", New Object() {Folder, Parent, Properties})(0), CatalogItem)
        End Function

        <SoapDocumentMethodAttribute(ns & "/CreateDataSource", RequestNamespace:=ns, ResponseNamespace:=ns)> _
        Public Function CreateDataSource(ByVal DataSource As String, ByVal Parent As String, ByVal Overwrite As Boolean, ByVal Definition As DataSourceDefinition, ByVal Properties() As [Property]) As <XmlElementAttribute("ItemInfo")> CatalogItem
            Return CType(Me.Invoke("CreateDataSource", New Object() {DataSource, Parent, Overwrite, Definition, Properties})(0), CatalogItem)
        End Function

        <SoapDocumentMethodAttribute(ns & "/CreateCatalogItem", RequestNamespace:=ns, ResponseNamespace:=ns)> _
        Public Function CreateCatalogItem(ByVal ItemType As String, ByVal Name As String, ByVal Parent As String, ByVal Overwrite As Boolean, ByVal Definition() As Byte, ByVal Properties() As [Property], <System.Runtime.InteropServices.OutAttribute()> ByRef Warnings() As Warning) As <XmlElementAttribute("ItemInfo")> CatalogItem
            Dim results() As Object = Me.Invoke("CreateCatalogItem", New Object() {ItemType, Name, Parent, Overwrite, Definition, Properties})
            ' Out values follow the return value in parameter order, so results(1) holds Warnings.
            Warnings = CType(results(1), Warning())
            Return CType(results(0), CatalogItem)
        End Function

        <SoapDocumentMethodAttribute(ns & "/DeleteItem", RequestNamespace:=ns, ResponseNamespace:=ns)> _
        Public Sub DeleteItem(ByVal ItemPath As String)
            ' No result comes back; a SOAP fault surfaces as a SoapException thrown by Invoke, and
            ' an HTTP failure such as 401 as a WebException.
            Me.Invoke("DeleteItem", New Object() {ItemPath})
        End Sub

        <SoapDocumentMethodAttribute(ns & "/MoveItem", RequestNamespace:=ns, ResponseNamespace:=ns)> _
        Public Sub MoveItem(ByVal ItemPath As String, ByVal Target As String)
            ' Target is the item's full new path, not the destination folder: moving /DS into
            ' /Sales sends "/Sales/DS".
            Me.Invoke("MoveItem", New Object() {ItemPath, Target})
        End Sub

        <SoapDocumentMethodAttribute(ns & "/SetProperties", RequestNamespace:=ns, ResponseNamespace:=ns)> _
        Public Sub SetProperties(ByVal ItemPath As String, ByVal Properties() As [Property])
            ' Only the listed properties are sent; properties not named keep their values.
            Me.Invoke("SetProperties", New Object() {ItemPath, Properties})
        End Sub

        <SoapDocumentMethodAttribute(ns & "/GetProperties", RequestNamespace:=ns, ResponseNamespace:=ns)> _
        Public Function GetProperties(ByVal ItemPath As String, ByVal Properties() As [Property]) As <XmlArrayAttribute("Values")> [Property]()
            ' frmProperty passes Nothing for Properties, so no property names are sent.
            Return CType(Me.Invoke("GetProperties", New Object() {ItemPath, Properties})(0), [Property]())
        End Function
    End Class

    ''' <summary>
    ''' Only these four fields are read from each item; XmlSerializer skips any other elements the
    ''' server sends.
    ''' </summary>
    <XmlTypeAttribute([Namespace]:=ReportingService2010.ns)> _
    Public Class CatalogItem
        Public Name As String
        Public Path As String
        Public TypeName As String
        Public Description As String
    End Class

    <XmlTypeAttribute([Namespace]:=ReportingService2010.ns)> _
    Public Class [Property]
        Public Name As String
        Public Value As String
    End Class

    <XmlTypeAttribute([Namespace]:=ReportingService2010.ns)> _
    Public Class DataSourceDefinition
        Public Extension As String
        Public ConnectString As String
        ''' <summary>
        ''' Serialized by member name, so Prompt goes out as the text "Prompt".
        ''' </summary>
        Public CredentialRetrieval As CredentialRetrievalEnum
        ''' <summary>
        ''' With no Specified partner, this Boolean is always sent, false included.
        ''' </summary>
        Public WindowsCredentials As Boolean
        Public ImpersonateUser As Boolean
        ''' <summary>
        ''' XmlSerializer writes ImpersonateUser only when this is True; XmlIgnore keeps the switch
        ''' itself out of the XML, so setting ImpersonateUser alone sends nothing.
        ''' </summary>
        <XmlIgnoreAttribute()> Public ImpersonateUserSpecified As Boolean
        Public Prompt As String
        Public UserName As String
        Public Password As String
        Public Enabled As Boolean
        ''' <summary>
        ''' Same rule for Enabled: unless EnabledSpecified is True, no Enabled element is sent.
        ''' </summary>
        <XmlIgnoreAttribute()> Public EnabledSpecified As Boolean
    End Class

    <XmlTypeAttribute([Namespace]:=ReportingService2010.ns)> _
    Public Enum CredentialRetrievalEnum
        Prompt
        Store
        Integrated
        None
    End Enum

    ''' <summary>
    ''' Having no members, a returned warning keeps none of its content; only the number of warnings
    ''' survives.
    ''' </summary>
    <XmlTypeAttribute([Namespace]:=ReportingService2010.ns)> _
    Public Class Warning
    End Class
End Namespace
