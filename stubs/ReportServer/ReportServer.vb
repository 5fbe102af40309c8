' Stand-in for the report server (SQL Server Reporting Services, Windows only), which can't be had
' here. It answers the SOAP calls to ReportService2010.asmx that myRSViewer makes, on a catalog kept
' in memory under "/", and prints one line per call.
' Run: mono ReportServer.exe [prefix [user password]]
' The prefix defaults to http://localhost:80/reportserver/. Started with a user and password, it asks
' for HTTP Basic authentication and refuses other credentials; started without, it lets anyone in.
Imports System.Net

Public Module Program
    Public Sub Main(ByVal args As String())
        Dim prefix As String = If(args.Length > 0, args(0), "http://localhost:80/reportserver/")
        Dim server As New CatalogServer(prefix, If(args.Length > 2, args(1), Nothing), If(args.Length > 2, args(2), Nothing))
        Console.WriteLine("Report server stand-in listening on " & prefix)
        server.Run()
    End Sub
End Module

'目錄中的一個項目
Public Class CatalogEntry
    Public Path As String
    Public TypeName As String
    Public Definition As Byte()
    Public DataSource As XElement
    Public ReadOnly Properties As New Dictionary(Of String, String)
End Class

Public Class CatalogServer
    Private Shared ReadOnly soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Shared ReadOnly ns As XNamespace = "http://schemas.microsoft.com/sqlserver/reporting/2010/03/01/ReportServer"
    'Keyed by path; ordinal order lists each folder before what it holds.
    Public ReadOnly Catalog As New SortedDictionary(Of String, CatalogEntry)(StringComparer.Ordinal)
    Private ReadOnly listener As New HttpListener
    Private ReadOnly user, password As String

    Public Sub New(ByVal prefix As String, ByVal user As String, ByVal password As String)
        Me.user = user
        Me.password = password
        listener.Prefixes.Add(prefix)
        listener.Start()
    End Sub

    Public Sub Run()
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            Finally
                context.Response.Close()
            End Try
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim request As XElement = XDocument.Load(context.Request.InputStream).Root.Element(soap + "Body").Elements().First()
        'HTTP Basic authentication: "name:password" in base64; a Windows domain before the name
        '("DOMAIN\name") is not checked.
        Dim header As String = If(context.Request.Headers("Authorization"), "")
        Dim given As String = If(header.StartsWith("Basic "), Text.Encoding.UTF8.GetString(Convert.FromBase64String(header.Substring(6))), ":")
        Dim name As String = given.Substring(0, given.IndexOf(":"))
        If user IsNot Nothing AndAlso (name.Substring(name.LastIndexOf("\") + 1) <> user OrElse given.Substring(given.IndexOf(":") + 1) <> password) Then
            context.Response.StatusCode = 401
            context.Response.AddHeader("WWW-Authenticate", "Basic realm=""ReportServer""")
            Return
        End If
        Dim result As XElement
        Try
            result = New XElement(ns + (request.Name.LocalName & "Response"), Execute(request))
        Catch ex As Exception
            context.Response.StatusCode = 500
            ' Faults here carry only a code and the exception message; the real report server also
            ' fills the fault's detail element with an error code and further information.
            result = New XElement(soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message))
        End Try
        context.Response.ContentType = "text/xml; charset=utf-8"
        Dim envelope As New XElement(soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", soap.NamespaceName), _
            New XElement(soap + "Body", result))
        envelope.Save(context.Response.OutputStream)
    End Sub

    Private Function Execute(ByVal request As XElement) As Object
        Dim arg = Function(name As String) CStr(request.Element(ns + name))
        Console.WriteLine(request.Name.LocalName & " " & If(arg("ItemPath"), arg("Parent")))
        Select Case request.Name.LocalName
            Case "ListChildren"
                Dim path As String = arg("ItemPath")
                If Not IsFolder(path) Then Throw New InvalidOperationException("The folder '" & path & "' cannot be found.")
                Return New XElement(ns + "CatalogItems", From entry In Below(path) _
                    Where arg("Recursive") = "true" OrElse ParentOf(entry.Path) = path Select ItemXml("CatalogItem", entry))
            Case "CreateFolder"
                Return ItemXml("ItemInfo", Add(arg("Parent"), arg("Folder"), "Folder", False, request))
            Case "CreateDataSource"
                Dim entry As CatalogEntry = Add(arg("Parent"), arg("DataSource"), "DataSource", arg("Overwrite") = "true", request)
                entry.DataSource = request.Element(ns + "Definition")
                Return ItemXml("ItemInfo", entry)
            Case "CreateCatalogItem"
                Dim definition As Byte() = Convert.FromBase64String(arg("Definition"))
                Try
                    ' Here the definition only has to be well-formed XML, and no Warnings are ever
                    ' returned; the real server also checks it against the report definition
                    ' schema and refuses an invalid report.
                    XDocument.Load(New IO.MemoryStream(definition))
                Catch ex As Xml.XmlException
                    Throw New InvalidOperationException("The report definition is not valid XML: " & ex.Message)
                End Try
                Dim entry As CatalogEntry = Add(arg("Parent"), arg("Name"), arg("ItemType"), arg("Overwrite") = "true", request)
                entry.Definition = definition
                Return ItemXml("ItemInfo", entry)
            Case "DeleteItem"
                Dim entry As CatalogEntry = Find(arg("ItemPath"))
                For Each moved In Below(entry.Path).Concat({entry}).ToList()
                    Catalog.Remove(moved.Path)
                Next
            Case "MoveItem"
                Dim entry As CatalogEntry = Find(arg("ItemPath"))
                Dim source As String = entry.Path
                Dim target As String = NewPath(ParentOf(arg("Target")), ItemName(arg("Target")), Nothing, False)
                If target.StartsWith(source & "/") Then Throw New InvalidOperationException("'" & source & "' cannot be moved into itself.")
                For Each moved In Below(source).Concat({entry}).ToList()
                    Catalog.Remove(moved.Path)
                    moved.Path = target & moved.Path.Substring(source.Length)
                    Catalog(moved.Path) = moved
                Next
            Case "SetProperties"
                SetProperties(Find(arg("ItemPath")), request)
            Case "GetProperties"
                Dim entry As CatalogEntry = If(arg("ItemPath") = "/", New CatalogEntry With {.Path = "/", .TypeName = "Folder"}, Find(arg("ItemPath")))
                Dim values As New Dictionary(Of String, String) From { _
                    {"Name", ItemName(entry.Path)}, {"Path", entry.Path}, {"TypeName", entry.TypeName}}
                If entry.Definition IsNot Nothing Then values("Size") = entry.Definition.Length.ToString()
                For Each prop In entry.Properties
                    values(prop.Key) = prop.Value
                Next
                Return New XElement(ns + "Values", From prop In values _
                    Select New XElement(ns + "Property", New XElement(ns + "Name", prop.Key), New XElement(ns + "Value", prop.Value)))
            Case Else
                Throw New InvalidOperationException("Unknown method " & request.Name.LocalName)
        End Select
        Return Nothing
    End Function

    Private Function Add(ByVal parent As String, ByVal name As String, ByVal typeName As String, ByVal overwrite As Boolean, ByVal request As XElement) As CatalogEntry
        Dim entry As New CatalogEntry With {.Path = NewPath(parent, name, typeName, overwrite), .TypeName = typeName}
        SetProperties(entry, request)
        Catalog(entry.Path) = entry
        Return entry
    End Function

    '檢查名稱與上層目錄，傳回新項目的路徑；overwrite 時可取代同類型的項目
    Private Function NewPath(ByVal parent As String, ByVal name As String, ByVal typeName As String, ByVal overwrite As Boolean) As String
        If String.IsNullOrEmpty(name) OrElse name.Contains("/") Then Throw New InvalidOperationException("The name '" & name & "' is not valid.")
        If Not IsFolder(parent) Then Throw New InvalidOperationException("The folder '" & parent & "' cannot be found.")
        Dim path As String = If(parent = "/", "", parent) & "/" & name
        If Catalog.ContainsKey(path) AndAlso Not (overwrite AndAlso Catalog(path).TypeName = typeName) Then
            Throw New InvalidOperationException("An item named '" & path & "' already exists.")
        End If
        Return path
    End Function

    Private Sub SetProperties(ByVal entry As CatalogEntry, ByVal request As XElement)
        For Each prop In request.Elements(ns + "Properties").Elements(ns + "Property")
            entry.Properties(CStr(prop.Element(ns + "Name"))) = CStr(prop.Element(ns + "Value"))
        Next
    End Sub

    Private Function Find(ByVal path As String) As CatalogEntry
        Dim entry As CatalogEntry = Nothing
        If Not Catalog.TryGetValue(path, entry) Then Throw New InvalidOperationException("The item '" & path & "' cannot be found.")
        Return entry
    End Function

    Private Function IsFolder(ByVal path As String) As Boolean
        Return path = "/" OrElse (Catalog.ContainsKey(path) AndAlso Catalog(path).TypeName = "Folder")
    End Function

    Private Function Below(ByVal path As String) As IEnumerable(Of CatalogEntry)
        Return Catalog.Values.Where(Function(entry) entry.Path.StartsWith(If(path = "/", "/", path & "/"), StringComparison.Ordinal))
    End Function

    Private Shared Function ParentOf(ByVal path As String) As String
        Return If(path.LastIndexOf("/") = 0, "/", path.Substring(0, path.LastIndexOf("/")))
    End Function

    Private Shared Function ItemName(ByVal path As String) As String
        Return path.Substring(path.LastIndexOf("/") + 1)
    End Function

    ''' <summary>
    ''' Items carry only name, path, type and description in this stub, while the real server also
    ''' sends fields such as ID, size and creation and modification dates.
    ''' </summary>
    Private Shared Function ItemXml(ByVal element As String, ByVal entry As CatalogEntry) As XElement
        Dim description As String = Nothing
        entry.Properties.TryGetValue("Description", description)
        Return New XElement(ns + element, New XElement(ns + "Name", ItemName(entry.Path)), _
            New XElement(ns + "Path", entry.Path), New XElement(ns + "TypeName", entry.TypeName), New XElement(ns + "Description", description))
    End Function
End Class
