' Stand-in for NKTWABLib, a COM library reading the Windows Address Book (Outlook Express contacts), not on
' Linux. The address book is a folder of vCard files (.vcf, one contact each): the folder named by the
' environment variable VELLELIO_WAB_CONTACTS (none: an empty book). Members are those 008 OutlookExpressClass
' calls: the default folder, its contacts (numbered from 1, as in COM) and their properties.
Imports System.IO

Namespace NKTWABLib

    Public Class NKTWABClass
        Public ReadOnly Property DefaultFolder As Object
            Get
                Return New FolderClass(Environment.GetEnvironmentVariable("VELLELIO_WAB_CONTACTS"))
            End Get
        End Property
    End Class

    Public Class FolderClass
        Private ReadOnly _contacts As New ContactsClass

        Public Sub New(ByVal folder As String)
            If String.IsNullOrEmpty(folder) OrElse Not Directory.Exists(folder) Then Return
            For Each file In Directory.GetFiles(folder, "*.vcf").OrderBy(Function(f) f, StringComparer.Ordinal)
                _contacts.Add(New ContactClass(file))
            Next
        End Sub

        Public ReadOnly Property Contacts As ContactsClass
            Get
                Return _contacts
            End Get
        End Property
    End Class

    Public Class ContactsClass
        Private ReadOnly _list As New List(Of ContactClass)

        Friend Sub Add(ByVal contact As ContactClass)
            _list.Add(contact)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return _list(index - 1)
            End Get
        End Property
    End Class

    ''' <summary>A contact of the book: FN and the first EMAIL of its vCard.</summary>
    Public Class ContactClass
        Private ReadOnly _name As String = ""
        Private ReadOnly _email As String = ""

        Public Sub New(ByVal file As String)
            For Each line In IO.File.ReadAllLines(file)
                Dim colon = line.IndexOf(":"c)
                If colon < 0 Then Continue For
                Dim key = line.Substring(0, colon).Split(";"c)(0).ToUpperInvariant()
                If key = "FN" Then _name = line.Substring(colon + 1).Trim()
                If key = "EMAIL" AndAlso _email = "" Then _email = line.Substring(colon + 1).Trim()
            Next
        End Sub

        Public ReadOnly Property DisplayName As String
            Get
                Return _name
            End Get
        End Property

        Public ReadOnly Property EmailAddress As String
            Get
                Return _email
            End Get
        End Property
    End Class

End Namespace
