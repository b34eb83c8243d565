' Stand-in for Outlook (the COM server "Outlook.Application", not on Linux): what CreateObject("Outlook.Application")
' and New Outlook.Application (stubs/Outlook/ApplicationClass.cs) reach. The contacts folder is a folder of vCard
' files (.vcf, one contact each; its subfolders are the contact subfolders): the folder named by the environment
' variable VELLELIO_OUTLOOK_CONTACTS, else <ApplicationData>/Outlook/Contacts. A new mail is OutlookMail.vb's.
' Members are those 006 and 008 call.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace OutlookStandIn

    <ProgId("Outlook.Application")>
    Public Class OutlookApplication
        Implements Outlook.Application

        Public ReadOnly Property Version As String Implements Outlook.Application.Version
            Get
                ' This assembly's version, not that of an installed Outlook, so a check for a
                ' given Outlook release sees this number instead.
                Return GetType(OutlookApplication).Assembly.GetName().Version.ToString()
            End Get
        End Property

        Public Function GetNamespace(ByVal type As String) As Outlook.NameSpace Implements Outlook.Application.GetNamespace
            If Not String.Equals(type, "MAPI", StringComparison.OrdinalIgnoreCase) Then Throw New ArgumentException("Only the MAPI namespace exists.", NameOf(type))
            Return New MapiNamespace
        End Function

        ''' <summary>A new mail message (OutlookMail.vb), the only item kind asked for.</summary>
        Public Function CreateItem(ByVal itemType As Outlook.OlItemType) As Object Implements Outlook.Application.CreateItem
            ' itemType is ignored: every kind gives a mail message here, unlike Outlook, which
            ' creates an item of the kind asked for.
            Return New MailMessageItem
        End Function

    End Class

    Public Class MapiNamespace
        Implements Outlook.NameSpace

        Public Function GetDefaultFolder(ByVal folderType As Outlook.OlDefaultFolders) As Outlook.MAPIFolder Implements Outlook.NameSpace.GetDefaultFolder
            ' folderType is ignored: every default folder is the contacts folder here, unlike
            ' Outlook, where each folder type gives its own folder.
            Dim folder = Environment.GetEnvironmentVariable("VELLELIO_OUTLOOK_CONTACTS")
            If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Outlook", "Contacts")
            Directory.CreateDirectory(folder)
            Return New ContactsFolder(folder)
        End Function

    End Class

    ''' <summary>A contacts folder: its .vcf files are the items, its subdirectories the subfolders (by name).</summary>
    Public Class ContactsFolder
        Implements Outlook.MAPIFolder, Outlook.Folders, Outlook.Items

        Private ReadOnly _path As String
        Private _items As String()
        Private _folders As String()
        Private _itemIndex As Integer
        Private _folderIndex As Integer

        Public Sub New(ByVal path As String)
            _path = path
        End Sub

        Public ReadOnly Property Items As Outlook.Items Implements Outlook.MAPIFolder.Items
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Folders As Outlook.Folders Implements Outlook.MAPIFolder.Folders
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements Outlook.Folders.Count
            Get
                Return Directory.GetDirectories(_path).Length
            End Get
        End Property

        Public Function GetFirstFolder() As Outlook.MAPIFolder Implements Outlook.Folders.GetFirst
            _folders = Directory.GetDirectories(_path).OrderBy(Function(d) d, StringComparer.Ordinal).ToArray()
            _folderIndex = 0
            Return GetNextFolder()
        End Function

        Public Function GetNextFolder() As Outlook.MAPIFolder Implements Outlook.Folders.GetNext
            If _folders Is Nothing OrElse _folderIndex >= _folders.Length Then Return Nothing
            _folderIndex += 1
            Return New ContactsFolder(_folders(_folderIndex - 1))
        End Function

        Public Function GetFirstItem() As Object Implements Outlook.Items.GetFirst
            _items = Directory.GetFiles(_path, "*.vcf").OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
            _itemIndex = 0
            Return GetNextItem()
        End Function

        Public Function GetNextItem() As Object Implements Outlook.Items.GetNext
            If _items Is Nothing OrElse _itemIndex >= _items.Length Then Return Nothing
            _itemIndex += 1
            Return New VCardContact(_items(_itemIndex - 1))
        End Function

    End Class

    ''' <summary>A contact read from a vCard: FN, ORG, the first EMAIL and the TEL of type WORK and FAX.</summary>
    Public Class VCardContact
        Implements Outlook.ContactItem

        Private ReadOnly _fullName As String = ""
        Private ReadOnly _company As String = ""
        Private ReadOnly _email As String = ""
        Private ReadOnly _fax As String = ""

        Public Sub New(ByVal file As String)
            Dim lines As New List(Of String)
            For Each line In IO.File.ReadAllLines(file)
                If (line.StartsWith(" ") OrElse line.StartsWith(vbTab)) AndAlso lines.Count > 0 Then
                    lines(lines.Count - 1) &= line.Substring(1)
                Else
                    lines.Add(line)
                End If
            Next
            For Each line In lines
                Dim colon = line.IndexOf(":"c)
                If colon < 0 Then Continue For
                Dim name = line.Substring(0, colon).ToUpperInvariant()
                Dim value = line.Substring(colon + 1).Replace("\,", ",").Replace("\;", ";").Trim()
                Dim key = name.Split(";"c)(0)
                If key.Contains("."c) Then key = key.Substring(key.LastIndexOf("."c) + 1)
                Select Case key
                    Case "FN" : _fullName = value
                    Case "ORG" : _company = value.Split(";"c)(0)
                    Case "EMAIL" : If _email = "" Then _email = value
                    Case "TEL" : If name.Contains("FAX") AndAlso name.Contains("WORK") AndAlso _fax = "" Then _fax = value
                End Select
            Next
        End Sub

        Public ReadOnly Property FullName As String Implements Outlook.ContactItem.FullName
            Get
                Return _fullName
            End Get
        End Property

        Public ReadOnly Property CompanyName As String Implements Outlook.ContactItem.CompanyName
            Get
                Return _company
            End Get
        End Property

        Public ReadOnly Property Email1Address As String Implements Outlook.ContactItem.Email1Address
            Get
                Return _email
            End Get
        End Property

        Public ReadOnly Property BusinessFaxNumber As String Implements Outlook.ContactItem.BusinessFaxNumber
            Get
                Return _fax
            End Get
        End Property

    End Class

End Namespace
