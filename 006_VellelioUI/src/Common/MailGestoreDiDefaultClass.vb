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
    ''' Opens a new message in the user's mail program (Outlook) with the recipients (To, CC, BCC:
    ''' each element may hold several addresses separated by ";" or ","), subject, text and attached
    ''' files. The placeholder IndirizzoMailGenerico in the text becomes the list of the recipients.
    ''' With invioDiretto the message is sent at once, else it is shown to the user, and modale waits
    ''' until the user has sent or closed it. False when the send was cancelled.
    ''' </summary>
    Public Shared Function Apri(ByVal destinatari() As String, ByVal cc() As String, ByVal bcc() As String,
                                ByVal oggetto As String, ByVal testo As String, ByVal allegati() As String,
                                ByVal invioDiretto As Boolean, ByVal formatoTesto As BodyFormat, ByVal modale As Boolean) As Boolean

        Dim appOutlook As Outlook.Application = CType(CreateObject("Outlook.Application"), Outlook.Application)
        Dim mail As Outlook.MailItem = CType(appOutlook.CreateItem(Outlook.OlItemType.olMailItem), Outlook.MailItem)

        Dim elenchi()() As String = {destinatari, cc, bcc}
        Dim tipi() As Outlook.OlMailRecipientType = {Outlook.OlMailRecipientType.olTo, Outlook.OlMailRecipientType.olCC, Outlook.OlMailRecipientType.olBCC}
        Dim elencoDestinatari() As String = New String() {}
        For i As Integer = 0 To elenchi.Length - 1
            If elenchi(i) Is Nothing Then Continue For
            Dim indirizzi() As String = PreparaElencoIndirizziDaVettore(elenchi(i))
            If i = 0 Then elencoDestinatari = indirizzi
            For Each indirizzo As String In indirizzi
                mail.Recipients.Add(indirizzo).Type = tipi(i)
            Next
        Next

        mail.Subject = oggetto
        testo = ModificaTesto(testo, String.Join(DestinatarioInTestoSeparatore, elencoDestinatari))
        If formatoTesto = BodyFormat.HTML Then
            mail.HTMLBody = testo
        Else
            mail.Body = testo
        End If
        If allegati IsNot Nothing Then
            For Each allegato As String In allegati
                mail.Attachments.Add(allegato)
            Next
        End If

        _errorOnSend = False
        AddHandler CType(mail, Outlook.ItemEvents_10_Event).Send, AddressOf MailSend
        If invioDiretto Then
            CType(mail, Outlook._MailItem).Send()
        Else
            mail.Display(modale)
        End If

        Return Not _errorOnSend

    End Function

End Class

End Namespace
