' Stand-in for the cloud ("wheelhouse", @Cloud) web service that the Desktop Sales Office (001, 002) and the
' Sales Office Administrator (003) call. A small SOAP 1.1 server on 127.0.0.1, written from the clients'
' proxies: it reads the operation and its parameters from the SOAP body and answers
' <OpResponse><OpResult>...</OpResult></OpResponse> in the request's own XML namespace, so the ASMX client of
' 002 and the WCF clients of 001 and 003 all bind. It keeps the lists (a list is a named, password-protected
' store with an e-mail), their items and the uploaded definitions in a folder: one XML file per list
' (lists/), list backups (backups/), definitions.xml and counters.xml. Licence questions answer "not licensed".
' Start: mono CloudServer.exe [port, default 8731] [data folder] [SMTP port on 127.0.0.1 for the mails, default 2525]
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Xml

Module Program

    Private DataFolder As String
    Private SmtpPort As Integer = 2525
    ' Definition_Get hands a definition out in pages of this many characters (page 1, 2, ... then "").
    Private Const PageSize As Integer = 8000
    ' Field index of the owner of a deal or a contact in an item list (cls_WheelhouseItemList Properties_*.Owner).
    Private Const OwnerField As Long = 4
    Private ReadOnly Writer As New XmlWriterSettings With {.NewLineHandling = NewLineHandling.Entitize, .OmitXmlDeclaration = True}

    Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, Integer.Parse(args(0)), 8731)
        DataFolder = If(args.Length > 1, args(1), Path.Combine(Path.GetTempPath(), "clouddata"))
        If args.Length > 2 Then SmtpPort = Integer.Parse(args(2))
        Directory.CreateDirectory(Path.Combine(DataFolder, "lists"))
        Directory.CreateDirectory(Path.Combine(DataFolder, "backups"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("CloudServer on http://127.0.0.1:" & port & "/ (any path), data in " & DataFolder)
        Do
            Serve(listener.GetContext())
        Loop
    End Sub

    ' One request: SOAP envelope in, SOAP envelope out (a soap:Fault with status 500 when the operation fails).
    Private Sub Serve(ByVal ctx As HttpListenerContext)
        Dim soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
        Dim answer As XElement
        Dim status As Integer = 200
        Try
            Dim request As XElement
            Using reader As New StreamReader(ctx.Request.InputStream, Text.Encoding.UTF8)
                request = XElement.Parse(reader.ReadToEnd())
            End Using
            soap = request.Name.Namespace
            Dim operation As XElement = request.Elements().First(Function(e) e.Name.LocalName = "Body").Elements().First()
            Dim a As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each p As XElement In operation.Elements()
                a(p.Name.LocalName) = p.Value
            Next
            Dim op As String = operation.Name.LocalName
            Dim ns As XNamespace = operation.Name.Namespace
            Dim result As Object = Dispatch(op, a)
            Console.WriteLine(Now.ToString("HH:mm:ss") & " " & op)
            answer = New XElement(ns + (op & "Response"))
            If result IsNot Nothing Then answer.Add(New XElement(ns + (op & "Result"), Wire(result)))
        Catch ex As Exception
            Console.WriteLine(Now.ToString("HH:mm:ss") & " fault: " & ex.Message)
            status = 500
            answer = New XElement(soap + "Fault", New XElement("faultcode", "s:Server"), New XElement("faultstring", ex.Message), New XElement("detail"))
        End Try
        Dim envelope As New XElement(soap + "Envelope", New XAttribute(XNamespace.Xmlns + "s", soap.NamespaceName), New XElement(soap + "Body", answer))
        Dim bytes() As Byte = New Text.UTF8Encoding(False).GetBytes(ToXml(envelope))
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.KeepAlive = False ' each answer closes its connection, so a client left open holds none
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub

    Private Function Dispatch(ByVal op As String, ByVal a As Dictionary(Of String, String)) As Object
        Dim P = Function(name As String) If(a.ContainsKey(name), a(name), "")
        Dim list As XElement
        Select Case op
            Case "Ping"
                Return "OK"

            ' ---- lists ----
            Case "List_Exists"
                Return LoadList(P("ListName")) IsNot Nothing
            Case "List_Create"
                Dim name As String = P("ListName").Trim()
                Dim id As Long = 0
                If name.Length > 0 AndAlso P("Password").Length > 0 AndAlso LoadList(name) Is Nothing Then
                    id = NextNumber("list")
                    SaveList(New XElement("List", New XAttribute("Name", name), New XAttribute("Password", P("Password")),
                        New XAttribute("Email", P("Email")), New XAttribute("LicenseKey", P("LicenseKey")), New XAttribute("SiteID", P("SiteID")),
                        New XAttribute("Id", id), New XAttribute("Created", Stamp()), New XElement("Items", New XAttribute("Root", "dataset_ItemList"))))
                End If
                ' 001's contract (with SiteID) answers with the new list's number, 002/003's with True/False.
                If a.ContainsKey("SiteID") Then Return CInt(id)
                Return id > 0
            Case "List_Login"
                ' 0 = no such list, 1 = wrong password, 2 = logged in (form_Options, form_WheelhouseTransferDialog).
                list = LoadList(P("ListName"))
                If list Is Nothing Then Return 0
                Return If(list.@Password = P("Password"), 2, 1)
            Case "List_Get_Password"
                list = LoadList(P("ListName"))
                Return If(list Is Nothing, "", list.@Password)
            Case "List_Get_Email"
                list = LoadList(P("ListName"))
                Return If(list Is Nothing, "", list.@Email)
            Case "List_GetDateCreated"
                list = LoadList(P("ListName"))
                Return If(list Is Nothing, "", list.@Created)
            Case "List_IsLicensed"
                Return False
            Case "List_FromKey"
                If P("LicenseKey").Length = 0 Then Return ""
                list = AllLists().FirstOrDefault(Function(l) l.@LicenseKey = P("LicenseKey"))
                Return If(list Is Nothing, "", list.@Name)
            Case "List_Change"
                list = LoadList(P("OldListName"))
                If list Is Nothing Then Return False
                If a.ContainsKey("OldPassword") AndAlso list.@Password <> P("OldPassword") Then Return False
                Dim newName As String = P("NewListName").Trim()
                If newName.Length > 0 AndAlso ListPath("lists", newName) <> ListPath("lists", list.@Name) Then
                    If LoadList(newName) IsNot Nothing Then Return False
                    Dim defs As XElement = LoadDefinitions()
                    For Each d As XElement In defs.Elements().Where(Function(x) Same(x.@ListName, list.@Name))
                        d.@ListName = newName
                    Next
                    SaveDefinitions(defs)
                    File.Delete(ListPath("lists", list.@Name))
                    list.@Name = newName
                End If
                Dim password As String = P("NewPassword") & P("OptionalNewPassword")
                If password.Length > 0 Then list.@Password = password
                If P("Email").Length > 0 Then list.@Email = P("Email")
                If P("LicenseKey").Length > 0 Then list.@LicenseKey = P("LicenseKey")
                SaveList(list)
                Return True
            Case "List_Delete"
                Return DeleteList(P("ListName"))
            Case "List_DeleteByLicenseKey"
                If P("LicenseKey").Length > 0 Then
                    For Each list In AllLists().Where(Function(l) l.@LicenseKey = P("LicenseKey"))
                        DeleteList(list.@Name)
                    Next
                End If
                Return Nothing
            Case "List_Backup"
                If LoadList(P("ListName")) Is Nothing Then Return False
                File.Copy(ListPath("lists", P("ListName")), ListPath("backups", P("ListName")), True)
                Return True
            Case "List_Backup_Exists"
                Return File.Exists(ListPath("backups", P("BackupListName") & P("ListName")))
            Case "List_Backup_Restore"
                If Not File.Exists(ListPath("backups", P("ListName"))) Then Return False
                File.Copy(ListPath("backups", P("ListName")), ListPath("lists", P("ListName")), True)
                Return True
            Case "List_Backup_Delete"
                File.Delete(ListPath("backups", P("ListName")))
                Return Nothing

            ' ---- items of a list (the item-list XML of cls_WheelhouseItemList / cls_ItemList: Item and Field rows) ----
            Case "Items_Put"
                list = NeedList(P("ListName"))
                Dim count As Integer = PutItems(list, P("ItemListString"))
                SaveList(list)
                Return count
            Case "List_Put"
                list = NeedList(P("ListName"))
                list.Element("Items").RemoveNodes()
                Dim count As Integer = PutItems(list, P("ListString"))
                SaveList(list)
                Return count
            Case "List_Clear"
                list = NeedList(P("ListName"))
                list.Element("Items").RemoveNodes()
                SaveList(list)
                Return Nothing
            Case "List_Get", "List_Get_ByOwner"
                list = NeedList(P("ListName"))
                Return ItemXml(list, ItemsOf(list, Nothing, P("SalesOwners")))
            Case "List_GetBatch", "List_GetBatchByOwner"
                list = NeedList(P("ListName"))
                Return ItemXml(list, Page(ItemsOf(list, Num(P("ItemType")), P("SalesOwners")), P("StartIndex"), P("EndIndex")))
            Case "Items_View", "Items_View_ByOwner"
                list = NeedList(P("ListName"))
                Dim sorted As List(Of XElement) = SortedByField(list, ItemsOf(list, Num(P("ItemType")), P("Owner")), Num(P("SortFieldIndex")))
                Return ItemXml(list, Page(sorted, P("StartItem"), P("EndItem")))
            Case "Item_RowNumber", "xItem_RowNumber"
                list = NeedList(P("ListName"))
                Dim sorted As List(Of XElement) = SortedByField(list, ItemsOf(list, Num(P("ItemType")), ""), Num(P("SortFieldIndex")))
                Return CLng(sorted.FindIndex(Function(i) Key(Child(i, "IID")) = Key(P("ItemID"))))
            Case "Items_Count", "Items_CountByOwners"
                list = NeedList(P("ListName"))
                Return ItemsOf(list, Num(P("ItemType")), P("SalesOwners")).Count
            Case "Sum"
                list = NeedList(P("ListName"))
                Dim total As Decimal = 0
                For Each item As XElement In ItemsOf(list, Num(P("ItemType")), "")
                    Dim value As Decimal
                    If Decimal.TryParse(FieldOf(list, item, Num(P("FieldIndex"))), NumberStyles.Float, CultureInfo.InvariantCulture, value) Then total += value
                Next
                Return total
            Case "Items_Get"
                ' Across all lists: the items whose IIDs are given ('id','id',... or id,id,...).
                Dim ids As New HashSet(Of String)(P("CommaDelimitedItemIDList").Split(","c).Select(Function(s) Key(s)))
                Dim all As XElement = Nothing
                For Each list In AllLists()
                    Dim found As List(Of XElement) = list.Element("Items").Elements().Where(Function(e) ids.Contains(Key(Child(e, "IID")))).ToList()
                    If found.Count = 0 Then Continue For
                    If all Is Nothing Then all = New XElement(XName.Get(list.Element("Items").@Root))
                    all.Add(found)
                Next
                Return If(all Is Nothing, "", ToXml(all))
            Case "Item_Delete"
                For Each list In AllLists()
                    If RemoveItems(list, New String() {P("ItemID")}) > 0 Then SaveList(list)
                Next
                Return Nothing
            Case "ItemsDelete_ByOwner"
                list = NeedList(P("ListName"))
                Dim owners As String = P("SalesOwners") & P("Owner")
                If owners.Trim().Length = 0 Then Return 0
                Dim count As Integer = RemoveItems(list, ItemsOf(list, Nothing, owners).Select(Function(i) Child(i, "IID")))
                SaveList(list)
                Return count

            ' ---- definitions (templates and campaigns uploaded by the administrator) ----
            Case "Definition_Create"
                Dim isPublic As Boolean = Bool(P("IsPublic"))
                Dim listName As String = If(isPublic, "", P("ListName_PrivateOnly").Trim())
                If P("Name").Trim().Length = 0 Then Return "Error: the definition has no name."
                If P("Definition").Length = 0 Then Return "Error: the definition is empty."
                If Not isPublic AndAlso LoadList(listName) Is Nothing Then Return "Error: the @Cloud database '" & listName & "' does not exist."
                Dim defs As XElement = LoadDefinitions()
                Dim d As XElement = defs.Elements().FirstOrDefault(Function(x) Bool(x.@IsPublic) = isPublic AndAlso Same(x.@ListName, listName) AndAlso
                    Same(x.@Type, P("Type")) AndAlso Same(x.@Name, P("Name")) AndAlso x.@Version = P("Version"))
                If d Is Nothing Then
                    d = New XElement("Definition", New XAttribute("Id", NextNumber("definition")))
                    defs.Add(d)
                End If
                d.@IsPublic = XmlConvert.ToString(isPublic)
                d.@ListName = listName
                d.@Type = P("Type")
                d.@Name = P("Name")
                d.@Version = P("Version")
                d.@Description = P("Description")
                d.@KeyWords = If(isPublic, P("KeyWords_PublicOnly"), "")
                d.@Created = Stamp()
                d.Value = P("Definition")
                SaveDefinitions(defs)
                Return "OK"
            Case "Definitions_View"
                ' ID^Name^Description^Version| for each definition found (control_DefinitionCloudManager._DisplayDefinitions).
                Dim isPublic As Boolean = Bool(P("SearchPublic"))
                Dim found = LoadDefinitions().Elements().Where(Function(x) Bool(x.@IsPublic) = isPublic AndAlso
                    (isPublic OrElse Same(x.@ListName, P("ListName_PrivateOnly").Trim())) AndAlso
                    (P("Type").Length = 0 OrElse Same(x.@Type, P("Type"))) AndAlso Has(x.@Name, P("SearchName")) AndAlso
                    (Not isPublic OrElse Has(x.@KeyWords & " " & x.@Description, P("SearchKeyWord_PublicOnly"))))
                Return String.Concat(found.OrderBy(Function(x) x.@Name, StringComparer.OrdinalIgnoreCase).Select(Function(x) x.@Id & "^" & Plain(x.@Name) & "^" & Plain(x.@Description) & "^" & Plain(x.@Version) & "|"))
            Case "Definition_Get"
                Dim d As XElement = FindDefinition(Bool(P("IsPublic")), Num(P("DefinitionID")))
                If d Is Nothing Then Return "Error: the definition was not found."
                Dim start As Long = (Num(P("Page")) - 1) * PageSize
                If start < 0 OrElse start >= d.Value.Length Then Return ""
                Return d.Value.Substring(CInt(start), CInt(Math.Min(PageSize, d.Value.Length - start)))
            Case "Definition_Delete"
                Dim d As XElement = FindDefinition(Bool(P("IsPublic")), Num(P("DefinitionID")))
                If d Is Nothing Then Return 0
                Dim defs As XElement = d.Parent
                d.Remove()
                SaveDefinitions(defs)
                Return 1

            ' ---- mail and the rest ----
            Case "SendPassword"
                list = NeedList(P("Listname"))
                If list.@Email.Length = 0 Then Throw New Exception("The database " & list.@Name & " has no e-mail address.")
                Mail(list.@Email, "@Cloud password", "Hello " & P("UserName") & "," & vbCrLf & vbCrLf & "the password of the @Cloud database " & list.@Name & " is: " & list.@Password)
                Return Nothing
            Case "SendEmail"
                Mail(P("SendToAddress"), P("Subject"), P("MessageText"))
                Return Nothing
        End Select
        Throw New Exception("Unknown operation " & op & ".")
    End Function

    ' ---- list files ----
    Private Function ListPath(ByVal folder As String, ByVal name As String) As String
        Dim safe As New Text.StringBuilder()
        For Each c As Char In name.Trim().ToLowerInvariant()
            If Char.IsLetterOrDigit(c) OrElse c = "-"c Then safe.Append(c) Else safe.Append("_" & AscW(c).ToString("x4"))
        Next
        Return Path.Combine(DataFolder, folder, safe.ToString() & ".xml")
    End Function

    Private Function LoadList(ByVal name As String) As XElement
        If name.Trim().Length = 0 OrElse Not File.Exists(ListPath("lists", name)) Then Return Nothing
        Return XElement.Load(ListPath("lists", name))
    End Function

    Private Function NeedList(ByVal name As String) As XElement
        Dim list As XElement = LoadList(name)
        If list Is Nothing Then Throw New Exception("The @Cloud database '" & name & "' does not exist.")
        Return list
    End Function

    Private Function AllLists() As List(Of XElement)
        Return Directory.GetFiles(Path.Combine(DataFolder, "lists"), "*.xml").Select(Function(f) XElement.Load(f)).ToList()
    End Function

    Private Sub SaveList(ByVal list As XElement)
        list.@Updated = Stamp()
        Save(list, ListPath("lists", list.@Name))
    End Sub

    Private Function DeleteList(ByVal name As String) As Boolean
        If LoadList(name) Is Nothing Then Return False
        File.Delete(ListPath("lists", name))
        Dim defs As XElement = LoadDefinitions()
        defs.Elements().Where(Function(x) Not Bool(x.@IsPublic) AndAlso Same(x.@ListName, name)).Remove()
        SaveDefinitions(defs)
        Return True
    End Function

    ' ---- items: <Item><IID/><Name/><Type/>...</Item> and <Field><IID/><I/><D/></Field> rows, kept as sent ----
    Private Function PutItems(ByVal list As XElement, ByVal text As String) As Integer
        If text.Trim().Length = 0 Then Return 0
        Dim incoming As XElement = XElement.Parse(text)
        Dim store As XElement = list.Element("Items")
        store.@Root = incoming.Name.ToString()
        Dim rows = incoming.Elements().Where(Function(e) e.Name.LocalName = "Item" OrElse e.Name.LocalName = "Field").ToList()
        Dim ids = rows.Where(Function(e) e.Name.LocalName = "Item").Select(Function(e) Child(e, "IID")).ToList()
        RemoveItems(list, ids)
        store.Add(rows)
        Return ids.Count
    End Function

    Private Function RemoveItems(ByVal list As XElement, ByVal ids As IEnumerable(Of String)) As Integer
        Dim keys As New HashSet(Of String)(ids.Select(Function(s) Key(s)))
        keys.Remove("")
        Dim rows = list.Element("Items").Elements().Where(Function(e) keys.Contains(Key(Child(e, "IID")))).ToList()
        Dim count As Integer = rows.Where(Function(e) e.Name.LocalName = "Item").Count()
        Extensions.Remove(rows)
        Return count
    End Function

    ' Items of a type (Nothing = all) whose owner is one of the given names (comma or semicolon list; empty = all).
    Private Function ItemsOf(ByVal list As XElement, ByVal type As Long?, ByVal owners As String) As List(Of XElement)
        Dim wanted As List(Of String) = owners.Split(","c, ";"c).Select(Function(o) o.Trim().ToLowerInvariant()).Where(Function(o) o.Length > 0).ToList()
        Return list.Element("Items").Elements().Where(Function(e) e.Name.LocalName = "Item" AndAlso
            (Not type.HasValue OrElse Num(Child(e, "Type")) = type.Value) AndAlso
            (wanted.Count = 0 OrElse wanted.Contains(FieldOf(list, e, OwnerField).Trim().ToLowerInvariant()))).ToList()
    End Function

    Private Function FieldOf(ByVal list As XElement, ByVal item As XElement, ByVal index As Long) As String
        Dim id As String = Key(Child(item, "IID"))
        Dim f As XElement = list.Element("Items").Elements().FirstOrDefault(Function(e) e.Name.LocalName = "Field" AndAlso Num(Child(e, "I")) = index AndAlso Key(Child(e, "IID")) = id)
        Return If(f Is Nothing, "", Child(f, "D"))
    End Function

    Private Function SortedByField(ByVal list As XElement, ByVal items As List(Of XElement), ByVal fieldIndex As Long) As List(Of XElement)
        Dim values As New Dictionary(Of String, String)
        For Each f As XElement In list.Element("Items").Elements().Where(Function(e) e.Name.LocalName = "Field" AndAlso Num(Child(e, "I")) = fieldIndex)
            If Not values.ContainsKey(Key(Child(f, "IID"))) Then values(Key(Child(f, "IID"))) = Child(f, "D")
        Next
        Return items.OrderBy(Function(i) If(values.ContainsKey(Key(Child(i, "IID"))), values(Key(Child(i, "IID"))), ""), StringComparer.OrdinalIgnoreCase).ToList()
    End Function

    ' Items first..last-1 (counted from 0), as the transfer dialog asks for 0-100, 100-200, ...
    Private Function Page(ByVal items As List(Of XElement), ByVal first As String, ByVal last As String) As List(Of XElement)
        Dim start As Long = Math.Max(0, Num(first))
        Return items.Skip(CInt(Math.Min(start, Integer.MaxValue))).Take(CInt(Math.Max(0, Math.Min(Num(last) - start, Integer.MaxValue)))).ToList()
    End Function

    ' The items with their fields as the item-list XML that the clients read back with DataSet.ReadXml; "" when none.
    Private Function ItemXml(ByVal list As XElement, ByVal items As List(Of XElement)) As String
        If items.Count = 0 Then Return ""
        Dim keys As New HashSet(Of String)(items.Select(Function(i) Key(Child(i, "IID"))))
        Dim root As New XElement(XName.Get(list.Element("Items").@Root), items)
        root.Add(list.Element("Items").Elements().Where(Function(e) e.Name.LocalName = "Field" AndAlso keys.Contains(Key(Child(e, "IID")))))
        Return ToXml(root)
    End Function

    Private Function Child(ByVal e As XElement, ByVal name As String) As String
        Dim c As XElement = e.Elements().FirstOrDefault(Function(x) x.Name.LocalName = name)
        Return If(c Is Nothing, "", c.Value)
    End Function

    Private Function Key(ByVal id As String) As String
        Return id.Trim().Trim("'"c, """"c, "{"c, "}"c).ToLowerInvariant()
    End Function

    ' ---- definitions ----
    Private Function LoadDefinitions() As XElement
        Dim file As String = Path.Combine(DataFolder, "definitions.xml")
        Return If(IO.File.Exists(file), XElement.Load(file), New XElement("Definitions"))
    End Function

    Private Sub SaveDefinitions(ByVal defs As XElement)
        Save(defs, Path.Combine(DataFolder, "definitions.xml"))
    End Sub

    Private Function FindDefinition(ByVal isPublic As Boolean, ByVal id As Long) As XElement
        Return LoadDefinitions().Elements().FirstOrDefault(Function(x) Num(x.@Id) = id AndAlso Bool(x.@IsPublic) = isPublic)
    End Function

    ' ---- small helpers ----
    Private Function NextNumber(ByVal counter As String) As Long
        Dim file As String = Path.Combine(DataFolder, "counters.xml")
        Dim counters As XElement = If(IO.File.Exists(file), XElement.Load(file), New XElement("Counters"))
        Dim c As XElement = counters.Elements("Counter").FirstOrDefault(Function(x) x.@Name = counter)
        If c Is Nothing Then
            c = New XElement("Counter", New XAttribute("Name", counter), 0)
            counters.Add(c)
        End If
        c.Value = (Num(c.Value) + 1).ToString(CultureInfo.InvariantCulture)
        Save(counters, file)
        Return Num(c.Value)
    End Function

    Private Sub Mail(ByVal toAddress As String, ByVal subject As String, ByVal text As String)
        Using smtp As New Mail.SmtpClient("127.0.0.1", SmtpPort)
            smtp.Send("cloud@localhost", toAddress, subject, text)
        End Using
    End Sub

    Private Sub Save(ByVal x As XElement, ByVal file As String)
        Using w As XmlWriter = XmlWriter.Create(file, Writer)
            x.Save(w)
        End Using
    End Sub

    Private Function ToXml(ByVal x As XElement) As String
        Dim s As New StringWriter(CultureInfo.InvariantCulture)
        Using w As XmlWriter = XmlWriter.Create(s, Writer)
            x.Save(w)
        End Using
        Return s.ToString()
    End Function

    Private Function Wire(ByVal value As Object) As String
        If TypeOf value Is Boolean Then Return XmlConvert.ToString(CBool(value))
        If TypeOf value Is Decimal Then Return XmlConvert.ToString(CDec(value))
        Return Convert.ToString(value, CultureInfo.InvariantCulture)
    End Function

    Private Function Num(ByVal s As String) As Long
        Dim v As Long
        Return If(Long.TryParse(If(s, "").Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, v), v, 0)
    End Function

    Private Function Bool(ByVal s As String) As Boolean
        Return If(s, "").Trim().ToLowerInvariant() = "true" OrElse If(s, "").Trim() = "1"
    End Function

    Private Function Same(ByVal a As String, ByVal b As String) As Boolean
        Return String.Equals(If(a, ""), If(b, ""), StringComparison.OrdinalIgnoreCase)
    End Function

    Private Function Has(ByVal text As String, ByVal part As String) As Boolean
        Return part.Trim().Length = 0 OrElse If(text, "").IndexOf(part.Trim(), StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    Private Function Plain(ByVal s As String) As String
        Return If(s, "").Replace("^", " ").Replace("|", " ")
    End Function

    Private Function Stamp() As String
        Return Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

End Module
