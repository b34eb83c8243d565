' Opens the address book through NKTWABLib and takes its default folder. For each contact in that
' folder, it reads every public property by reflection as a name, a string value and a type name.
Imports NktContact = NKTWABLib.ContactClass
Imports NktFolder = NKTWABLib.FolderClass
Imports DB.SelveLia

Public Class OutlookExpressClass

    Private Shared dsLocale As InterfacciaMailFaxDataset

    Public Shared Sub Riempi(ByVal ds As InterfacciaMailFaxDataset)

        ' Carica dall'Outlook Express
        ' new 02/12/2009

        Dim nktWab As New NKTWABLib.NKTWABClass

        Dim nktDefaultFolder, nktCurrFolder As NktFolder

        nktDefaultFolder = CType(nktWab.DefaultFolder, NktFolder)

        nktCurrFolder = CType(nktWab.DefaultFolder, NktFolder)

        Dim c As Integer = nktCurrFolder.Contacts.Count

        ' Contacts are indexed from 1 through Count, so an empty folder skips the loop.
        For intContact As Integer = 1 To c
            ' Carica il singolo contact

            Dim nktCurrContact As NktContact
            nktCurrContact = CType(nktCurrFolder.Contacts(intContact), NktContact)

            Dim ii As Integer
            ' Properties come from each contact's runtime type, so the set read is whatever
            ' ContactClass exposes.
            For ii = 0 To nktCurrContact.GetType.GetProperties.Length - 1
                Dim info As System.Reflection.PropertyInfo
                info = nktCurrContact.GetType.GetProperties()(ii)
                Dim s As String = info.Name
                Dim sValore As String = CStr(info.GetValue(nktCurrContact, Nothing))
                Dim sTipo As String = info.PropertyType.Name

            Next

        Next

    End Sub

End Class
