Imports System
Imports System.IO
Imports Microsoft.Win32
Imports Outlook

Namespace Common
''' <summary>
''' Helpers for the current user's Outlook signature, for Outlook's presence and version, and for
''' recipient lists. All members are Shared, and the only state kept between calls is the send error
''' flag.
''' </summary>
Public Class MailGestoreDiDefaultClass

    ''''' Metto la proprietà pubblica, così posso richiamarla anche il Dialog esterno e automatizzare la cosa
    Public Const IndirizzoMailGenerico As String = "@indirizzoMail"
    Private Const DestinatarioInTestoSeparatore As String = "; "

    Private Shared _errorOnSend As Boolean = False

    Public Enum BodyFormat
        PlainText 'testo
        HTML
    End Enum

    ''' <summary>
    ''' Copies the cancel value into _errorOnSend. The ByRef argument is read but never changed
    ''' here.
    ''' </summary>
    Private Shared Sub MailSend(ByRef cancel As Boolean)

        _errorOnSend = cancel

    End Sub

    ''' <summary>
    ''' Returns the signature text with its picture folder references made absolute. After a warning
    ''' it returns "" when the signature folder or file does not exist. The name is given without
    ''' extension, and formatoTesto picks ".txt" or ".htm".
    ''' </summary>
    Public Shared Function GetFirma(ByVal nomeFirmaDaAggiungere As String, ByVal formatoTesto As BodyFormat) As String

        'ATTENZIONE!!! Il path x il sistema da salvare la firma è diverso tra versioni di windows:
        'Microsoft Windows XP: C:\Documents and Settings\<user>\Application Data\Microsoft\Signature [Application Data è nascosta]
        'Microsoft Windows 7 : C:\Users\<user>\AppData\Roaming\Microsoft\Signature

        Dim firmaNuova As String = "" 'nuovo stream da ritornare, che leggendo quello dell'host tramite replace, conterrà il path dell'utente corrente
        Dim estensioneFile As String = ""
        Dim srFirmaDaLeggere As IO.StreamReader 'legge il testo solo dentro html
        Dim percorsoCartella As String = "Microsoft\Signatures" 'serve salvare in questo path
        Dim pathFirmeCurrentUser As String

        ' A value outside the two enum members leaves the extension empty, so the file is looked
        ' up by the name exactly as passed.
        Select Case formatoTesto
            Case BodyFormat.PlainText
                estensioneFile = ".txt"
            Case BodyFormat.HTML
                estensioneFile = ".htm"
        End Select

        'ATTENZIONE!!!! sorgente PER AGGIRARE PROBLEMA BUG sotto Vista, che impedisce di salvare a runtim la Firma: Moifica dello SDK Outlook
        'creando cartelle a mano e copiando a mano i files!
        'Supponiamo che il path di tutte le cartelle delle firme Utenti sia questo:
        'Microsoft\Signatures
        pathFirmeCurrentUser = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), percorsoCartella)


        ' When the folder is missing, this warns and returns "" before GetFiles below can throw.
        If Not IO.Directory.Exists(pathFirmeCurrentUser) Then
            Vellelio.MsgBox_Fatto.AutoSize = True
            Vellelio.MsgBox_Fatto.Warning(Nothing, _
                                Vellelio.Shortcut.Traduci("La cartella di salvataggio della firme di Outlook") & Shortcut.CrLf() & _
                                pathFirmeCurrentUser & Shortcut.CrLf() & _
                                Vellelio.Shortcut.Traduci("non esiste"), False)
            Return ""
        End If

        'Nome del file firma comprensivo di estensione
        Dim nomeFirma As String = nomeFirmaDaAggiungere + estensioneFile
        'Percorso completo del file firma da aprire
        Dim pathIfNameOfFileToAdd As String = Path.Combine(pathFirmeCurrentUser, nomeFirma)

        'Verifica che nell'Host la firma esista (che non necessariamente esisterà per ML)
        Dim fileInCartella() As String = Directory.GetFiles(pathFirmeCurrentUser)
        Dim i As Integer
        ' Compares full paths ignoring case. On a match the name takes the casing used on disk,
        ' because the Replace below is case-sensitive. Asking for "firma" when the file is
        ' "Firma.htm" makes it search for "Firma_file/".
        For i = 0 To fileInCartella.Length - 1

            If fileInCartella(i).ToUpper = pathIfNameOfFileToAdd.ToUpper Then
                nomeFirmaDaAggiungere = IO.Path.GetFileNameWithoutExtension(fileInCartella(i))
            End If

        Next

        If IO.File.Exists(pathIfNameOfFileToAdd) Then 'visto che da Host il file esiste sincronizzo in ML

            'Lettura della firma dal path dell'host, visto che su ML il path non esiste ancora!
            srFirmaDaLeggere = New IO.StreamReader(pathIfNameOfFileToAdd)

            'Qua leggo lo stream del file firma copiando e incollando ma che contiene il path di Host (occorre modificarlo x azzeccarlo con l'utente lanciato 

            firmaNuova = srFirmaDaLeggere.ReadToEnd()
            ' Turns every relative picture reference into a full one. With name "Firma",
            ' "Firma_file/image001.jpg" becomes
            ' "C:\Users\<user>\AppData\Roaming\Microsoft\Signatures/Firma_file/image001.jpg". This
            ' mixes the backslashes of the folder path with the forward slash added here.
            firmaNuova = firmaNuova.Replace(nomeFirmaDaAggiungere + "_file/", pathFirmeCurrentUser + "/" + nomeFirmaDaAggiungere + "_file/") 'path completo
            srFirmaDaLeggere.Close()
        Else
            Vellelio.MsgBox_Fatto.AutoSize = True
            Vellelio.MsgBox_Fatto.Warning(Nothing, _
                                        Vellelio.Shortcut.Traduci("Attenzione! La firma") & _
                                        Shortcut.TraApici(nomeFirmaDaAggiungere, "'", "'", True) & _
                                        Shortcut.Traduci("non è stata trovata.") & Shortcut.CrLfDoppio() & _
                                        Vellelio.Shortcut.Traduci("Il file") & _
                                        Shortcut.TraApici(nomeFirma, "'", "'", True) & _
                                        Shortcut.Traduci("non esiste nella cartella") & Shortcut.CrLf() & _
                                        pathFirmeCurrentUser, False)


            Return ""

        End If
        Return firmaNuova

    End Function


    ''' <summary>
    ''' True only if HKEY_CLASSES_ROOT holds the subkey "Outlook.Application". The key is opened
    ''' read-only and closed before returning. It does not check that Outlook can actually start.
    ''' </summary>
    Public Shared Function CheckEsistenzaOutlook() As Boolean

        Dim appKeyOutlook As RegistryKey = Nothing
        Dim regClass As RegistryKey

        ' Get registry class key
        'Crea Oggetto shell sul Registro e punta alla sottochiave se esiste altrimenti è nothing
        regClass = Registry.ClassesRoot
        appKeyOutlook = regClass.OpenSubKey("Outlook.Application")

        If appKeyOutlook Is Nothing Then
            Return False
        Else
            appKeyOutlook.Close()
            Return True
        End If

    End Function
    ''' <summary>
    ''' Returns "" when the registry key is missing. Otherwise it creates Outlook.Application
    ''' through COM to read Version, and any failure of CreateObject reaches the caller.
    ''' </summary>
    Public Shared Function GetOutlookVersion() As String

        Dim appOutlook As Object
        Dim version As String = ""

        'L'unico modo affidabile su rete di sapere se Outlook è installato é quello di vedere se fisicamente esiste la sottochiave requisita «Outlook.Application»
        If CheckEsistenzaOutlook() = True Then

            appOutlook = CreateObject("Outlook.Application")
            version = CType(appOutlook, Outlook.Application).Version

        End If

        Return version

    End Function
    Private Shared Function ModificaTesto(ByVal testo As String, ByVal destinatari As String) As String

        testo = testo.Replace(IndirizzoMailGenerico, destinatari)
        testo = testo.Replace(IndirizzoMailGenerico.ToUpper, destinatari)
        testo = testo.Replace(IndirizzoMailGenerico.ToLower, destinatari)

        Return testo

    End Function

    Private Shared Function PreparaElencoIndirizziDaVettore(ByVal vettore() As String) As String()

        Dim destinatari() As String = New String() {}
        Dim destinatariSub() As String = New String() {}

        Dim maxi As Integer = vettore.Length - 1
        For i As Integer = 0 To maxi

            vettore(i) = vettore(i).Replace(" ", "")
            vettore(i) = vettore(i).Replace(",", ";")

            destinatariSub = vettore(i).Split(";"c)
            Dim maxj As Integer = destinatariSub.Length - 1
            For j As Integer = 0 To maxj
                If destinatariSub(j) <> "" Then

                    ' Grows the result by one slot per address, copying the array each time.
                    ReDim Preserve destinatari(destinatari.Length)
                    destinatari(destinatari.Length - 1) = destinatariSub(j)

                End If
            Next

        Next

        Return destinatari

    End Function

    ''' <summary>
    ''' Opens a message in the user's default mail program through Simple MAPI (007 FdSimpleMAPI):
    ''' recipients, subject, text (plain: Simple MAPI carries no HTML) and attached files. Unless
    ''' invioImmediato the program's own send window is shown, where the user may still cancel. False
    ''' when the message is not sent (cancelled, refused, or no mail program); mostraErrori tells the user
    ''' why.
    ''' </summary>
    Public Shared Function Apri(ByVal destinatari() As String, ByVal cc() As String, ByVal bcc() As String, ByVal oggetto As String, ByVal testo As String, ByVal allegati() As String, ByVal invioImmediato As Boolean, ByVal formato As BodyFormat, ByVal mostraErrori As Boolean) As Boolean
        Dim messaggio As New Vellelio.SimpleMAPI.FdMessage
        Dim destinatariMapi As New List(Of Vellelio.SimpleMAPI.FdRecipientDescriptor)
        Dim classi() As Vellelio.SimpleMAPI.FdRecipientClasses = {Vellelio.SimpleMAPI.FdRecipientClasses.MAPI_TO, Vellelio.SimpleMAPI.FdRecipientClasses.MAPI_CC, Vellelio.SimpleMAPI.FdRecipientClasses.MAPI_BCC}
        Dim elenchi()() As String = {destinatari, cc, bcc}
        For i As Integer = 0 To 2
            If elenchi(i) Is Nothing Then Continue For
            For Each indirizzo As String In elenchi(i)
                If indirizzo.Trim = "" Then Continue For
                Dim destinatario As New Vellelio.SimpleMAPI.FdRecipientDescriptor
                destinatario.RecipientClass = classi(i)
                destinatario.Name = indirizzo.Trim
                destinatario.Address = "SMTP:" & indirizzo.Trim
                destinatariMapi.Add(destinatario)
            Next
        Next
        Dim files As New List(Of Vellelio.SimpleMAPI.FdFileDescriptor)
        If allegati IsNot Nothing Then
            For Each allegato As String In allegati
                Dim file As New Vellelio.SimpleMAPI.FdFileDescriptor
                file.Position = -1
                file.PathName = allegato
                file.FileName = Path.GetFileName(allegato)
                files.Add(file)
            Next
        End If
        messaggio.Subject = oggetto
        messaggio.NoteText = testo
        messaggio.RecipientCount = destinatariMapi.Count
        messaggio.Recipients = destinatariMapi.ToArray
        messaggio.FileCount = files.Count
        messaggio.Files = files.ToArray

        Dim flags As Vellelio.SimpleMAPI.FdSimpleMAPI.SendFlags = Vellelio.SimpleMAPI.FdSimpleMAPI.SendFlags.MAPI_LOGON_UI
        If Not invioImmediato Then flags = flags Or Vellelio.SimpleMAPI.FdSimpleMAPI.SendFlags.MAPI_DIALOG
        Dim esito As String
        Try
            Dim ritorno = Vellelio.SimpleMAPI.FdSimpleMAPI.WrapperMAPISendMail(0, messaggio, flags)
            If ritorno = Vellelio.SimpleMAPI.FdSimpleMAPI.SendReturnValues.SUCCESS_SUCCESS Then Return True
            If ritorno = Vellelio.SimpleMAPI.FdSimpleMAPI.SendReturnValues.MAPI_E_USER_ABORT Then Return False
            esito = ritorno.ToString
        Catch ex As Exception
            esito = ex.Message
        End Try
        If mostraErrori Then Vellelio.MsgBox_Fatto.Warning(Nothing, Vellelio.Shortcut.Traduci("Il programma di posta predefinito non ha inviato il messaggio") & ":" & Shortcut.CrLfDoppio() & esito)
        Return False
    End Function

End Class

End Namespace
