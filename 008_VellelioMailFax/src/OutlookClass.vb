' Loads Outlook contacts that have an e-mail address into a shared cache and copies its Outlook
' table into the caller's dataset. Outlook is read only until one Riempi call succeeds; after
' that, Riempi and GetTempTable merge the cached rows. Contacts come from the default Contacts
' folder and its direct subfolders, not deeper levels.
Imports DB.SelveLia

Public Class OutlookClass

    ''' <summary>
    ''' Nothing means Outlook has not been read successfully yet, so GetTempTable returns no rows
    ''' until Riempi has run.
    ''' </summary>
    Private Shared dsLocale As InterfacciaMailFaxDataset

    Public Shared Sub Riempi(ByVal ds As InterfacciaMailFaxDataset)

        ' Clearing first leaves the caller's table holding only the cached rows, without rows from
        ' an earlier fill.
        ds.Outlook.Clear()

        ' Carica dall'Outlook
        ' new 26/11/2009

        If Not dsLocale Is Nothing Then
            ds.Merge(dsLocale.Outlook)
            Exit Sub
        End If

        dsLocale = New InterfacciaMailFaxDataset
        Try

        Dim application As New Outlook.Application
        Dim [nameSpace] As Outlook.NameSpace = application.GetNamespace("mapi")

        ' Get the Contacts folder.
        Dim rootFolder As Outlook.MAPIFolder = _
            [nameSpace].GetDefaultFolder(Outlook.OlDefaultFolders.olFolderContacts)

        Dim outlookContactsItems As Outlook.Items = rootFolder.Items
        Aggiungi(outlookContactsItems)

        If rootFolder.Folders.Count > 0 Then

            Dim outlookContactsFolder As Outlook.MAPIFolder

            outlookContactsFolder = rootFolder.Folders.GetFirst

            outlookContactsItems = outlookContactsFolder.Items
            Aggiungi(outlookContactsItems)

            ' GetFirst already took one subfolder, so Count-1 GetNext calls follow; with 3
            ' subfolders the loop runs 0 to 1, giving three folders in all.
            For intRootFolders As Integer = 0 To rootFolder.Folders.Count - 2
                outlookContactsFolder = rootFolder.Folders.GetNext

                outlookContactsItems = outlookContactsFolder.Items
                Aggiungi(outlookContactsItems)

            Next

        End If

        Catch
            ' Dropping the partial cache makes the next Riempi read Outlook again; the error still
            ' reaches the caller.
            dsLocale = Nothing
            Throw
        End Try

        ds.Merge(dsLocale.Outlook)

    End Sub

    Public Shared Sub GetTempTable(ByVal ds As InterfacciaMailFaxDataset)

        ds.Outlook.Clear()

        If Not dsLocale Is Nothing Then
            ds.Merge(dsLocale.Outlook)
        End If

    End Sub

    Private Shared Sub Aggiungi(ByVal outlookContactsItems As Outlook.Items)

        ' Loop through the Contacts folder and
        ' add the contacts with an e-mail address.

        Dim outlookContactItem As Outlook.ContactItem = outlookContactsItems.GetFirst
        Do Until outlookContactItem Is Nothing
            Dim NuovaRiga As InterfacciaMailFaxDataset.OutlookRow = CType(dsLocale.Outlook.NewRow, InterfacciaMailFaxDataset.OutlookRow)
            ' A contact with an empty first e-mail address is skipped and its new row is never
            ' added.
            If outlookContactItem.Email1Address <> "" Then
                NuovaRiga.Nome = outlookContactItem.FullName
                NuovaRiga.Società = outlookContactItem.CompanyName
                NuovaRiga.EMail = outlookContactItem.Email1Address
                NuovaRiga.NumeroFaxUfficio = outlookContactItem.BusinessFaxNumber
                dsLocale.Outlook.Rows.Add(NuovaRiga)
            End If
            outlookContactItem = outlookContactsItems.GetNext
        Loop

    End Sub

End Class
