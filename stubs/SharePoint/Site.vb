' Stand-in for a SharePoint site (see Program.vb): the document libraries of one site, their items and
' metadata, groups and users, and the web service operations on them.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Xml

''' <summary>An error the service answers with a SOAP fault.</summary>
Friend Class SoapFault
    Inherits Exception
    Public Sub New(message As String)
        MyBase.New(message)
    End Sub
End Class

Friend Class Site

    Private Const SoapNs As String = "http://schemas.microsoft.com/sharepoint/soap/"
    Private Const DirectoryNs As String = "http://schemas.microsoft.com/sharepoint/soap/directory/"
    Private Const Ok As String = "0x00000000"

    Private ReadOnly _dir As String
    Private ReadOnly _sitePath As String
    Private ReadOnly _authority As String

    ''' <param name="sitePath">The URL path of the site ("" for the server's root).</param>
    ''' <param name="authority">scheme://host:port of the request, to make absolute URLs.</param>
    Public Sub New(root As String, sitePath As String, authority As String)
        _sitePath = sitePath.Trim("/"c)
        _dir = If(_sitePath = "", root, Path.Combine(root, _sitePath))
        _authority = authority
        Directory.CreateDirectory(Path.Combine(_dir, "_lists"))
    End Sub

    ''' <summary>Runs one operation; the answer is the XML inside its Result element (Nothing: no Result).</summary>
    Public Function Invoke(page As String, op As String, args As Dictionary(Of String, XmlElement)) As String
        Dim text = Function(name As String) If(args.ContainsKey(name), args(name).InnerText, "")
        Dim node = Function(name As String) As XmlElement
                       If Not args.ContainsKey(name) Then Return Nothing
                       For Each n As XmlNode In args(name).ChildNodes
                           If n.NodeType = XmlNodeType.Element Then Return CType(n, XmlElement)
                       Next
                       Return Nothing
                   End Function
        Select Case page & "/" & op
            Case "lists.asmx/GetListCollection" : Return GetListCollection()
            Case "lists.asmx/GetList" : Return FindList(text("listName")).Describe(True)
            Case "lists.asmx/AddList" : Return AddList(text("listName"), text("description"), text("templateID"))
            Case "lists.asmx/DeleteList" : DeleteList(text("listName")) : Return Nothing
            Case "lists.asmx/UpdateList"
                Return UpdateList(text("listName"), node("listProperties"), node("newFields"), node("updateFields"), node("deleteFields"), text("listVersion"))
            ' Neither viewName nor viewFields is read, so each row carries every field that has a
            ' value. SharePoint instead limits the returned columns to the fields of the view, or
            ' to the viewFields given.
            Case "lists.asmx/GetListItems" : Return GetListItems(text("listName"), node("query"), text("rowLimit"), node("queryOptions"))
            Case "lists.asmx/UpdateListItems" : Return UpdateListItems(text("listName"), node("updates"))
            Case "lists.asmx/CheckOutFile" : Return CheckOut(text("pageUrl"))
            Case "lists.asmx/CheckInFile" : Return CheckIn(text("pageUrl"), text("comment"), text("CheckinType"))
            Case "lists.asmx/AddAttachment"
                Return AddAttachment(text("listName"), text("listItemID"), text("fileName"), Convert.FromBase64String(text("attachment")))
            Case "views.asmx/GetViewCollection" : Return GetViewCollection(text("listName"))
            Case "usergroup.asmx/AddUserToGroup"
                AddUserToGroup(text("groupName"), text("userName"), text("userLoginName"), text("userEmail"), text("userNotes")) : Return Nothing
            Case "usergroup.asmx/GetGroupCollectionFromWeb" : Return GetGroups()
            Case "usergroup.asmx/GetUserCollectionFromSite" : Return GetUsers()
            Case "dws.asmx/CreateFolder" : Return Server.Esc(CreateFolder(text("url")))
            Case "dws.asmx/DeleteFolder" : Return Server.Esc(DeleteFolder(text("url")))
        End Select
        Throw New SoapFault("Operation " & op & " of " & page & " is not served.")
    End Function

#Region "Libraries"

    Private Function ListFiles() As String()
        Return Directory.GetFiles(Path.Combine(_dir, "_lists"), "*.xml")
    End Function

    ''' <summary>The library named (its title, without regard to case) or its ID, with or without braces.</summary>
    Private Function FindList(name As String, Optional mustExist As Boolean = True) As Library
        Dim id = name.Trim("{"c, "}"c)
        For Each file In ListFiles()
            Dim lst = Library.Load(file)
            If String.Equals(lst.Title, name, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(lst.Id, id, StringComparison.OrdinalIgnoreCase) Then Return lst
        Next
        If mustExist Then Throw New SoapFault("List does not exist." & vbLf & "The page you selected contains a list that does not exist (" & name & ").")
        Return Nothing
    End Function

    Private Function GetListCollection() As String
        Dim sb As New StringBuilder("<Lists xmlns=""" & SoapNs & """>")
        For Each file In ListFiles()
            sb.Append(Library.Load(file).Describe(False))
        Next
        Return sb.Append("</Lists>").ToString()
    End Function

    Private Function AddList(name As String, description As String, templateID As String) As String
        If FindList(name, False) IsNot Nothing OrElse name.StartsWith("_") Then
            Throw New SoapFault("A list, survey, discussion board, or document library with the specified title already exists in this Web site.")
        End If
        Directory.CreateDirectory(Path.Combine(_dir, name))
        Dim lst = Library.Create(Path.Combine(_dir, "_lists", name & ".xml"), name, description, templateID)
        lst.Save()
        Return lst.Describe(True)
    End Function

    Private Sub DeleteList(name As String)
        Dim lst = FindList(name)
        Dim folder = Path.Combine(_dir, lst.Title)
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        File.Delete(lst.FileName)
    End Sub

    Private Function UpdateList(name As String, properties As XmlElement, newFields As XmlElement, updateFields As XmlElement, deleteFields As XmlElement, version As String) As String
        Dim lst = FindList(name)
        If version <> "" AndAlso version <> lst.Version.ToString(CultureInfo.InvariantCulture) Then
            Throw New SoapFault("Save Conflict." & vbLf & "Your changes conflict with those made concurrently by another user.")
        End If
        Dim sb As New StringBuilder("<Results xmlns=""" & SoapNs & """>")
        sb.Append("<NewFields>")
        For Each method In Elements(newFields, "Method")
            Dim field = Elements(method, "Field").FirstOrDefault()
            If field Is Nothing Then Continue For
            If lst.FindField(field.GetAttribute("Name")) IsNot Nothing Then
                sb.Append(MethodResult(method, "0x8107058a", "A duplicate field name """ & field.GetAttribute("Name") & """ was found.", Nothing))
            Else
                sb.Append(MethodResult(method, Ok, Nothing, lst.AddField(field).OuterXml))
            End If
        Next
        sb.Append("</NewFields><UpdateFields>")
        For Each method In Elements(updateFields, "Method")
            Dim field = Elements(method, "Field").FirstOrDefault()
            Dim existing = If(field Is Nothing, Nothing, lst.FindField(field.GetAttribute("Name")))
            If existing Is Nothing Then
                sb.Append(MethodResult(method, "0x81020014", "One or more field types are not installed properly.", Nothing))
            Else
                For Each a As XmlAttribute In field.Attributes
                    existing.SetAttribute(a.Name, a.Value)
                Next
                sb.Append(MethodResult(method, Ok, Nothing, existing.OuterXml))
            End If
        Next
        sb.Append("</UpdateFields><DeleteFields>")
        For Each method In Elements(deleteFields, "Method")
            Dim field = Elements(method, "Field").FirstOrDefault()
            Dim existing = If(field Is Nothing, Nothing, lst.FindField(field.GetAttribute("Name")))
            If existing Is Nothing Then
                sb.Append(MethodResult(method, "0x81020014", "One or more field types are not installed properly.", Nothing))
            Else
                existing.ParentNode.RemoveChild(existing)
                sb.Append(MethodResult(method, Ok, Nothing, Nothing))
            End If
        Next
        sb.Append("</DeleteFields>")
        If properties IsNot Nothing Then
            For Each a As XmlAttribute In properties.Attributes
                If a.Name <> "ID" AndAlso a.Name <> "Title" AndAlso a.Name <> "Version" Then lst.Element.SetAttribute(a.Name, a.Value)
            Next
        End If
        lst.Version += 1
        lst.Save()
        sb.Append(lst.Describe(False).Replace("<List ", "<ListProperties "))
        Return sb.Append("</Results>").ToString()
    End Function

    Private Shared Function MethodResult(method As XmlElement, code As String, errorText As String, inner As String) As String
        Return "<Method ID=""" & Server.Esc(method.GetAttribute("ID")) & """><ErrorCode>" & code & "</ErrorCode>" &
               If(errorText Is Nothing, "", "<ErrorText>" & Server.Esc(errorText) & "</ErrorText>") & inner & "</Method>"
    End Function

    Private Function GetViewCollection(name As String) As String
        Dim lst = FindList(name)
        Return "<Views xmlns=""" & SoapNs & """><View Name=""{" & lst.ViewId & "}"" DefaultView=""TRUE"" Type=""HTML"" DisplayName=""All Documents"" Url=""" &
               Server.Esc(SiteUrl(lst.Title & "/Forms/AllItems.aspx")) & """ BaseViewID=""1"" /></Views>"
    End Function

#End Region

#Region "Items"

    ''' <summary>
    ''' The items of one folder of the library (QueryOptions Folder, else the library's root folder; all
    ''' folders below with ViewAttributes Scope="Recursive"), filtered by the CAML Where of the query, in the
    ''' order of its OrderBy, at most rowLimit. The rows come as SharePoint sends them: one z:row per item, the
    ''' values as ows_ attributes, rows and data separated by line breaks.
    ''' </summary>
    Private Function GetListItems(name As String, query As XmlElement, rowLimit As String, options As XmlElement) As String
        Dim lst = FindList(name)
        Dim folder = lst.Title
        Dim recursive = False
        For Each o In Elements(options, "Folder")
            If o.InnerText.Trim() <> "" Then folder = SiteRelative(o.InnerText)
        Next
        For Each o In Elements(options, "ViewAttributes")
            recursive = o.GetAttribute("Scope").StartsWith("Recursive", StringComparison.OrdinalIgnoreCase)
        Next
        Dim items = lst.Items.Where(Function(i)
                                        Dim ref = Library.Value(i, "FileRef")
                                        If recursive Then Return ref.StartsWith(folder & "/", StringComparison.OrdinalIgnoreCase)
                                        Return String.Equals(ParentOf(ref), folder, StringComparison.OrdinalIgnoreCase)
                                    End Function).ToList()
        Dim where = Elements(query, "Where").FirstOrDefault()
        If where IsNot Nothing Then
            Dim condition = Elements(where, Nothing).FirstOrDefault()
            If condition IsNot Nothing Then items = items.Where(Function(i) Matches(condition, i)).ToList()
        End If
        For Each orderBy In Elements(query, "OrderBy")
            For Each fieldRef In Elements(orderBy, "FieldRef").Reverse()
                Dim field = fieldRef.GetAttribute("Name")
                Dim descending = fieldRef.GetAttribute("Ascending").Equals("FALSE", StringComparison.OrdinalIgnoreCase)
                Dim sorted = items.OrderBy(Function(i) Library.Value(i, field), StringComparer.OrdinalIgnoreCase)
                If descending Then sorted = items.OrderByDescending(Function(i) Library.Value(i, field), StringComparer.OrdinalIgnoreCase)
                items = sorted.ToList()
            Next
        Next
        Dim limit As Integer
        ' Without a usable rowLimit, every matching item is returned, and rows past the limit are
        ' simply dropped. SharePoint differs on both points: it falls back to the view's row
        ' limit, and when more rows remain it adds ListItemCollectionPositionNext to rs:data so
        ' that the next page can be requested.
        If Integer.TryParse(rowLimit, limit) AndAlso limit > 0 AndAlso items.Count > limit Then items = items.Take(limit).ToList()
        Dim sb As New StringBuilder("<listitems xmlns:s=""uuid:BDC6E3F0-6DA3-11d1-A2A3-00AA00C14882"" xmlns:dt=""uuid:C2F41010-65B3-11d1-A29F-00C04FC2F6C2"" " &
                                    "xmlns:rs=""urn:schemas-microsoft-com:rowset"" xmlns:z=""#RowsetSchema"" xmlns=""" & SoapNs & """>" & vbLf)
        sb.Append("<rs:data ItemCount=""" & items.Count & """>" & vbLf)
        For Each item In items
            sb.Append("   " & Row(item) & vbLf)
        Next
        Return sb.Append("</rs:data>" & vbLf & "</listitems>").ToString()
    End Function

    ''' <summary>An item as a z:row: an ows_ attribute a field that has a value (one with none is left out).</summary>
    Private Shared Function Row(item As XmlElement) As String
        Dim sb As New StringBuilder("<z:row")
        For Each f In Elements(item, "Field")
            If f.InnerText = "" Then Continue For
            sb.Append(" ows_" & f.GetAttribute("Name") & "=""" & Server.Esc(f.InnerText) & """")
        Next
        Return sb.Append(" />").ToString()
    End Function

    ''' <summary>A CAML condition: And, Or, Eq, Neq, Lt, Gt, Leq, Geq (FieldRef and Value), IsNull, IsNotNull.</summary>
    Private Shared Function Matches(condition As XmlElement, item As XmlElement) As Boolean
        Dim children = Elements(condition, Nothing).ToList()
        Select Case condition.LocalName
            Case "And" : Return children.All(Function(c) Matches(c, item))
            Case "Or" : Return children.Any(Function(c) Matches(c, item))
        End Select
        Dim fieldRef = children.FirstOrDefault(Function(c) c.LocalName = "FieldRef")
        Dim actual = Library.Value(item, fieldRef.GetAttribute("Name"))
        Select Case condition.LocalName
            Case "IsNull" : Return actual Is Nothing OrElse actual = ""
            Case "IsNotNull" : Return actual IsNot Nothing AndAlso actual <> ""
        End Select
        Dim valueNode = children.FirstOrDefault(Function(c) c.LocalName = "Value")
        If actual Is Nothing Then Return condition.LocalName = "Neq"
        Dim compared = Compare(actual, valueNode.InnerText, valueNode.GetAttribute("Type"))
        Select Case condition.LocalName
            Case "Eq" : Return compared = 0
            Case "Neq" : Return compared <> 0
            Case "Lt" : Return compared < 0
            Case "Gt" : Return compared > 0
            Case "Leq" : Return compared <= 0
            Case "Geq" : Return compared >= 0
        End Select
        Throw New SoapFault("Cannot complete this action." & vbLf & "Unknown CAML element " & condition.LocalName & ".")
    End Function

    Private Shared Function Compare(actual As String, value As String, type As String) As Integer
        Dim a, b As Decimal
        Dim da, db As Date
        Select Case type
            Case "Number", "Integer", "Counter", "Currency"
                If Decimal.TryParse(actual, NumberStyles.Any, CultureInfo.InvariantCulture, a) AndAlso Decimal.TryParse(value, NumberStyles.Any, CultureInfo.InvariantCulture, b) Then Return a.CompareTo(b)
            Case "DateTime"
                If Date.TryParse(actual, CultureInfo.InvariantCulture, DateTimeStyles.None, da) AndAlso Date.TryParse(value, CultureInfo.InvariantCulture, DateTimeStyles.None, db) Then Return da.CompareTo(db)
        End Select
        Return String.Compare(actual, value, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' A batch of methods (Cmd Update or Delete), each item named by ID or FileRef. Update stores the
    ''' fields given; Delete removes the item, its file or folder and what is below it.
    ''' </summary>
    Private Function UpdateListItems(name As String, batch As XmlElement) As String
        Dim lst = FindList(name)
        Dim sb As New StringBuilder("<Results xmlns=""" & SoapNs & """>")
        For Each method In Elements(batch, "Method")
            Dim cmd = method.GetAttribute("Cmd")
            Dim fields As New List(Of KeyValuePair(Of String, String))
            For Each f In Elements(method, "Field")
                fields.Add(New KeyValuePair(Of String, String)(f.GetAttribute("Name").Trim(), f.InnerText))
            Next
            Dim id = fields.Where(Function(f) f.Key = "ID").Select(Function(f) f.Value.Trim()).FirstOrDefault()
            Dim fileRef = fields.Where(Function(f) f.Key = "FileRef").Select(Function(f) f.Value.Trim()).FirstOrDefault()
            Dim item As XmlElement = Nothing
            If Not String.IsNullOrEmpty(id) Then
                item = lst.Items.FirstOrDefault(Function(i) Library.Value(i, "ID") = id)
            ElseIf Not String.IsNullOrEmpty(fileRef) Then
                item = lst.FindItem(SiteRelative(fileRef))
            End If
            sb.Append("<Result ID=""" & Server.Esc(method.GetAttribute("ID") & "," & cmd) & """>")
            ' A method whose Cmd is New gets the item-does-not-exist error in this stub.
            ' SharePoint's UpdateListItems accepts New and creates the item.
            If item Is Nothing OrElse (cmd <> "Update" AndAlso cmd <> "Delete") Then
                sb.Append("<ErrorCode>0x81020016</ErrorCode><ErrorText>Item does not exist. It may have been deleted by another user.</ErrorText>")
            ElseIf cmd = "Update" Then
                For Each f In fields
                    If f.Key <> "ID" AndAlso f.Key <> "FileRef" Then Library.SetValue(item, f.Key, f.Value)
                Next
                Library.SetValue(item, "Modified", Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture))
                sb.Append("<ErrorCode>" & Ok & "</ErrorCode>" & Row(item).Replace("<z:row", "<z:row xmlns:z=""#RowsetSchema"""))
            Else
                DeleteItem(lst, item)
                sb.Append("<ErrorCode>" & Ok & "</ErrorCode>")
            End If
            sb.Append("</Result>")
        Next
        lst.Save()
        Return sb.Append("</Results>").ToString()
    End Function

    Private Sub DeleteItem(lst As Library, item As XmlElement)
        Dim ref = Library.Value(item, "FileRef")
        Dim target = Path.Combine(_dir, ref)
        If Library.Value(item, "FSObjType") = "1" Then
            For Each below In lst.Items.Where(Function(i) Library.Value(i, "FileRef").StartsWith(ref & "/", StringComparison.OrdinalIgnoreCase)).ToList()
                below.ParentNode.RemoveChild(below)
            Next
            If Directory.Exists(target) Then Directory.Delete(target, True)
        ElseIf File.Exists(target) Then
            File.Delete(target)
        End If
        item.ParentNode.RemoveChild(item)
    End Sub

    Private Function CheckOut(pageUrl As String) As String
        Dim found = ItemOfUrl(pageUrl)
        If found.Item2 Is Nothing Then Return "false"
        ' CheckoutUser is set to the fixed text 1 whoever calls. SharePoint records the user who
        ' checked the file out.
        Library.SetValue(found.Item2, "CheckoutUser", "1")
        found.Item1.Save()
        Return "true"
    End Function

    ''' <summary>Checks the file in: a major (CheckinType 1) or minor (0) version, or the same one (2).</summary>
    Private Function CheckIn(pageUrl As String, comment As String, type As String) As String
        Dim found = ItemOfUrl(pageUrl)
        If found.Item2 Is Nothing Then Return "false"
        Dim item = found.Item2
        Dim version = If(Library.Value(item, "_UIVersionString"), "0.1").Split("."c)
        Dim major = Integer.Parse(version(0))
        Dim minor = Integer.Parse(version(1))
        Select Case type
            Case "0" : minor += 1
            Case "1" : major += 1 : minor = 0
        End Select
        Library.SetValue(item, "_UIVersionString", major & "." & minor)
        Library.SetValue(item, "_CheckinComment", comment)
        Library.SetValue(item, "CheckoutUser", "")
        found.Item1.Save()
        Return "true"
    End Function

    Private Function ItemOfUrl(url As String) As Tuple(Of Library, XmlElement)
        Dim ref = SiteRelative(url)
        Dim lst = FindList(ref.Split("/"c)(0), False)
        Return Tuple.Create(lst, If(lst Is Nothing, Nothing, lst.FindItem(ref)))
    End Function

    Private Function AddAttachment(name As String, itemId As String, fileName As String, data As Byte()) As String
        Dim lst = FindList(name)
        If Not lst.Items.Any(Function(i) Library.Value(i, "ID") = itemId) Then Throw New SoapFault("Item does not exist. It may have been deleted by another user.")
        Dim relative = "_attachments/" & lst.Title & "/" & itemId & "/" & Path.GetFileName(fileName)
        Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(_dir, relative)))
        File.WriteAllBytes(Path.Combine(_dir, relative), data)
        Return Server.Esc(SiteUrl(relative))
    End Function

#End Region

#Region "Folders (Dws)"

    ''' <summary>Creates library/folder...: Error 10 when the folder above is missing, 13 when it exists.</summary>
    Private Function CreateFolder(url As String) As String
        Dim ref = SiteRelative(url)
        Dim lst = FindList(ref.Split("/"c)(0), False)
        If lst Is Nothing Then Return "<Error ID=""7"">ListNotFound</Error>"
        If ref.IndexOf("/"c) < 0 OrElse Directory.Exists(Path.Combine(_dir, ref)) Then Return "<Error ID=""13"">AlreadyExists</Error>"
        If Not Directory.Exists(Path.Combine(_dir, ParentOf(ref))) Then Return "<Error ID=""10"">FolderNotFound</Error>"
        Directory.CreateDirectory(Path.Combine(_dir, ref))
        lst.AddItem(ref, True)
        lst.Save()
        Return "<Result/>"
    End Function

    Private Function DeleteFolder(url As String) As String
        Dim ref = SiteRelative(url)
        Dim lst = FindList(ref.Split("/"c)(0), False)
        If lst Is Nothing OrElse ref.IndexOf("/"c) < 0 OrElse Not Directory.Exists(Path.Combine(_dir, ref)) Then Return "<Error ID=""10"">FolderNotFound</Error>"
        Dim item = lst.FindItem(ref)
        If item IsNot Nothing Then
            DeleteItem(lst, item)
        Else
            Directory.Delete(Path.Combine(_dir, ref), True)
        End If
        lst.Save()
        Return "<Result/>"
    End Function

#End Region

#Region "Documents (HTTP)"

    ''' <summary>
    ''' Stores a document sent by HTTP PUT at its URL: 201 for a new one, 200 when it replaces one, 409 when
    ''' its folder does not exist in a library.
    ''' </summary>
    Public Shared Function PutDocument(root As String, urlPath As String, data As Byte()) As Integer
        Dim segments = urlPath.Trim("/"c).Split("/"c)
        For k = 0 To segments.Length - 2
            Dim siteDir = Path.Combine({root}.Concat(segments.Take(k)).ToArray())
            Dim listFile = Path.Combine(siteDir, "_lists", segments(k) & ".xml")
            Dim lst = If(Directory.Exists(Path.GetDirectoryName(listFile)), Directory.GetFiles(Path.GetDirectoryName(listFile), "*.xml").
                                                                             Where(Function(f) String.Equals(Path.GetFileName(f), segments(k) & ".xml", StringComparison.OrdinalIgnoreCase)).
                                                                             Select(Function(f) Library.Load(f)).FirstOrDefault(), Nothing)
            If lst Is Nothing Then Continue For
            Dim ref = String.Join("/", segments.Skip(k))
            Dim target = Path.Combine(siteDir, ref)
            If Not Directory.Exists(Path.GetDirectoryName(target)) Then Return 409
            Dim isNew = Not File.Exists(target)
            File.WriteAllBytes(target, data)
            Dim item = lst.FindItem(ref)
            If item Is Nothing Then item = lst.AddItem(ref, False)
            Library.SetValue(item, "Modified", Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture))
            lst.Save()
            Return If(isNew, 201, 200)
        Next
        Return 409
    End Function

    Public Shared Function DocumentPath(root As String, urlPath As String) As String
        Dim relative = urlPath.Trim("/"c)
        If relative.Split("/"c).Contains("..") Then Return Nothing
        Return Path.Combine(root, relative)
    End Function

#End Region

#Region "Users and groups"

    Private Function UsersFile() As XmlDocument
        Dim file = Path.Combine(_dir, "_users.xml")
        Dim doc As New XmlDocument
        If IO.File.Exists(file) Then
            doc.Load(file)
        Else
            ' A new site: its three groups and its system account.
            doc.LoadXml("<Site><Groups><Group ID=""3"" Name=""Owners"" Description="""" OwnerID=""3"" OwnerIsUser=""False"" />" &
                        "<Group ID=""4"" Name=""Members"" Description="""" OwnerID=""3"" OwnerIsUser=""False"" />" &
                        "<Group ID=""5"" Name=""Visitors"" Description="""" OwnerID=""3"" OwnerIsUser=""False"" /></Groups>" &
                        "<Users><User ID=""1"" Sid="""" Name=""System Account"" LoginName=""SHAREPOINT\system"" Email="""" Notes="""" IsSiteAdmin=""True"" IsDomainGroup=""False"" /></Users>" &
                        "<Members /></Site>")
        End If
        Return doc
    End Function

    Private Sub AddUserToGroup(groupName As String, userName As String, login As String, email As String, notes As String)
        Dim doc = UsersFile()
        Dim group = Elements(doc.DocumentElement.Item("Groups"), "Group").FirstOrDefault(Function(g) String.Equals(g.GetAttribute("Name"), groupName, StringComparison.OrdinalIgnoreCase))
        If group Is Nothing Then Throw New SoapFault("Group cannot be found.")
        Dim users = doc.DocumentElement.Item("Users")
        Dim user = Elements(users, "User").FirstOrDefault(Function(u) String.Equals(u.GetAttribute("LoginName"), login, StringComparison.OrdinalIgnoreCase))
        If user Is Nothing Then
            user = doc.CreateElement("User")
            user.SetAttribute("ID", (Elements(users, "User").Select(Function(u) Integer.Parse(u.GetAttribute("ID"))).DefaultIfEmpty(0).Max() + 1).ToString())
            user.SetAttribute("Sid", "")
            user.SetAttribute("Name", userName)
            user.SetAttribute("LoginName", login)
            user.SetAttribute("Email", email)
            user.SetAttribute("Notes", notes)
            user.SetAttribute("IsSiteAdmin", "False")
            user.SetAttribute("IsDomainGroup", "False")
            users.AppendChild(user)
        End If
        Dim member = doc.CreateElement("Member")
        member.SetAttribute("Group", group.GetAttribute("ID"))
        member.SetAttribute("User", user.GetAttribute("ID"))
        doc.DocumentElement.Item("Members").AppendChild(member)
        doc.Save(Path.Combine(_dir, "_users.xml"))
    End Sub

    Private Function GetGroups() As String
        Return "<GetGroupCollectionFromWeb xmlns=""" & DirectoryNs & """>" & UsersFile().DocumentElement.Item("Groups").OuterXml & "</GetGroupCollectionFromWeb>"
    End Function

    Private Function GetUsers() As String
        Return "<GetUserCollectionFromSite xmlns=""" & DirectoryNs & """>" & UsersFile().DocumentElement.Item("Users").OuterXml & "</GetUserCollectionFromSite>"
    End Function

#End Region

#Region "Paths"

    ''' <summary>A URL, server-relative or site-relative path as the path of the site ("Library/Folder/file").</summary>
    Private Function SiteRelative(url As String) As String
        Dim value = url.Trim().Replace("\"c, "/"c)
        If value.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse value.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
            value = New Uri(value).AbsolutePath
        End If
        value = Uri.UnescapeDataString(value).Trim("/"c)
        If _sitePath <> "" AndAlso value.StartsWith(_sitePath & "/", StringComparison.OrdinalIgnoreCase) Then value = value.Substring(_sitePath.Length + 1)
        Return value
    End Function

    Private Function SiteUrl(relative As String) As String
        Return _authority & "/" & If(_sitePath = "", "", _sitePath & "/") & relative
    End Function

    Private Shared Function ParentOf(ref As String) As String
        Dim slash = ref.LastIndexOf("/"c)
        Return If(slash < 0, "", ref.Substring(0, slash))
    End Function

    ''' <summary>The child elements of node with that local name (any name when Nothing).</summary>
    Friend Shared Function Elements(node As XmlNode, localName As String) As IEnumerable(Of XmlElement)
        If node Is Nothing Then Return Enumerable.Empty(Of XmlElement)()
        Return node.ChildNodes.OfType(Of XmlElement)().Where(Function(e) localName Is Nothing OrElse e.LocalName = localName).ToList()
    End Function

#End Region

End Class

''' <summary>
''' A document library as kept in _lists/&lt;Title&gt;.xml: the List element (ID, Title, Description, Version,
''' ServerTemplate, ViewID and the properties UpdateList sets), its Fields and its Items (files and folders,
''' each with its fields: ID, FileLeafRef, FileRef, FSObjType, Created, Modified and the library's own).
''' </summary>
Friend Class Library

    Public ReadOnly FileName As String
    Private ReadOnly _doc As XmlDocument

    Private Sub New(fileName As String, doc As XmlDocument)
        Me.FileName = fileName
        _doc = doc
    End Sub

    Public Shared Function Load(fileName As String) As Library
        Dim doc As New XmlDocument
        doc.Load(fileName)
        Return New Library(fileName, doc)
    End Function

    Public Shared Function Create(fileName As String, title As String, description As String, template As String) As Library
        Dim doc As New XmlDocument
        Dim list = doc.CreateElement("List")
        list.SetAttribute("ID", Guid.NewGuid().ToString().ToUpperInvariant())
        list.SetAttribute("Title", title)
        list.SetAttribute("Description", description)
        list.SetAttribute("ServerTemplate", If(template = "", "101", template))
        list.SetAttribute("Version", "0")
        list.SetAttribute("ViewID", Guid.NewGuid().ToString().ToUpperInvariant())
        list.SetAttribute("NextID", "1")
        list.AppendChild(doc.CreateElement("Fields"))
        list.AppendChild(doc.CreateElement("Items"))
        doc.AppendChild(list)
        Return New Library(fileName, doc)
    End Function

    Public Sub Save()
        _doc.Save(FileName)
    End Sub

    Public ReadOnly Property Element As XmlElement
        Get
            Return _doc.DocumentElement
        End Get
    End Property

    Public ReadOnly Property Title As String
        Get
            Return Element.GetAttribute("Title")
        End Get
    End Property

    Public ReadOnly Property Id As String
        Get
            Return Element.GetAttribute("ID")
        End Get
    End Property

    Public ReadOnly Property ViewId As String
        Get
            Return Element.GetAttribute("ViewID")
        End Get
    End Property

    Public Property Version As Integer
        Get
            Return Integer.Parse(Element.GetAttribute("Version"))
        End Get
        Set(value As Integer)
            Element.SetAttribute("Version", value.ToString())
        End Set
    End Property

    ''' <summary>The List element as GetList/GetListCollection answer it (with its fields when asked).</summary>
    Public Function Describe(withFields As Boolean) As String
        Dim sb As New StringBuilder("<List")
        For Each a As XmlAttribute In Element.Attributes
            If a.Name = "NextID" OrElse a.Name = "ViewID" Then Continue For
            sb.Append(" " & a.Name & "=""" & Server.Esc(If(a.Name = "ID", "{" & a.Value & "}", a.Value)) & """")
        Next
        sb.Append(" ItemCount=""" & Items.Count & """")
        If Not withFields Then Return sb.Append(" />").ToString()
        Return sb.Append(">" & Element.Item("Fields").OuterXml & "</List>").ToString()
    End Function

    Public Function FindField(name As String) As XmlElement
        Return Site.Elements(Element.Item("Fields"), "Field").FirstOrDefault(Function(f) f.GetAttribute("Name") = name)
    End Function

    Public Function AddField(field As XmlElement) As XmlElement
        Return CType(Element.Item("Fields").AppendChild(_doc.ImportNode(field, True)), XmlElement)
    End Function

    Public ReadOnly Property Items As List(Of XmlElement)
        Get
            Return Site.Elements(Element.Item("Items"), "Item").ToList()
        End Get
    End Property

    Public Function FindItem(ref As String) As XmlElement
        Return Items.FirstOrDefault(Function(i) String.Equals(Value(i, "FileRef"), ref, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function AddItem(ref As String, isFolder As Boolean) As XmlElement
        Dim id = Integer.Parse(Element.GetAttribute("NextID"))
        Element.SetAttribute("NextID", (id + 1).ToString())
        Dim item = _doc.CreateElement("Item")
        Element.Item("Items").AppendChild(item)
        Dim stamp = Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        SetValue(item, "ID", id.ToString())
        SetValue(item, "FileLeafRef", ref.Substring(ref.LastIndexOf("/"c) + 1))
        SetValue(item, "FileRef", ref)
        SetValue(item, "FSObjType", If(isFolder, "1", "0"))
        SetValue(item, "Created", stamp)
        SetValue(item, "Modified", stamp)
        If Not isFolder Then SetValue(item, "_UIVersionString", "0.1")
        Return item
    End Function

    ''' <summary>The value of an item's field; Nothing when the item has none.</summary>
    Public Shared Function Value(item As XmlElement, name As String) As String
        Dim f = Site.Elements(item, "Field").FirstOrDefault(Function(e) e.GetAttribute("Name") = name)
        Return If(f Is Nothing, Nothing, f.InnerText)
    End Function

    Public Shared Sub SetValue(item As XmlElement, name As String, value As String)
        Dim f = Site.Elements(item, "Field").FirstOrDefault(Function(e) e.GetAttribute("Name") = name)
        If f Is Nothing Then
            f = item.OwnerDocument.CreateElement("Field")
            f.SetAttribute("Name", name)
            item.AppendChild(f)
        End If
        f.InnerText = If(value, "")
    End Sub

End Class
