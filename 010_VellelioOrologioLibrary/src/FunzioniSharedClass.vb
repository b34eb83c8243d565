' Finds, reads and decrypts the program's encrypted data files, and imports a licence file into
' the folders the applications use. The two Get functions follow one path: check that the file
' exists, read its text with FdLeggiFile, then decrypt it with Encryption64. They use
' Globale.MessaggioApplicazioneIButton as the key. ImportazioneDellaLicenza instead asks the user
' for a file and decrypts its four lines with the caller's key to check them. It then copies the
' lines into named files. MessaggiosenzaLicenza is the shared prompt text shown when no licence is
' found.
Imports System.IO

Public Class FunzioniSharedClass
    Public Shared MessaggiosenzaLicenza As String = "Su questa postazione non è stata trovata una licenza valida per eseguire questo programma" & Shortcut.CrLf & "Se disponi del file della licenza puoi attivarla adesso" & Shortcut.CrLfDoppio & "Vuoi attivare la licenza?"
    ''' <summary>
    ''' Takes a bare file name and resolves it against the process's current directory, not the
    ''' executable's folder, so the result depends on where the program was started.
    ''' </summary>
    Public Shared Function GetContenutoDelFileDecriptatoDallaDirectoryCorrente(ByVal nomeFile As String) As String
        Dim pathFileCriptato As String = Directory.GetCurrentDirectory & "\" & nomeFile
        Dim contenuto As String

        If Not File.Exists(pathFileCriptato) Then
            MsgBox_Fatto.Stop(Nothing, _
                              "Manca il file criptato:" & Shortcut.TraApici(nomeFile, "'", "'", True) & Shortcut.CrLfDoppio & _
                              "L'applicazione non può essere eseguita", _
                              True)
        End If

        contenuto = Vellelio.UI.Common.Base.FdLeggiFile(pathFileCriptato)
        ' The key is the shared Globale.MessaggioApplicazioneIButton text, so editing that message
        ' changes the key used for every file read this way.
        Return Utilities.Encryption64.Decrypt(contenuto, Globale.MessaggioApplicazioneIButton)
    End Function
    ''' <summary>
    ''' Same steps as the function above, but the caller passes the full path, so no
    ''' current-directory lookup takes place.
    ''' </summary>
    Public Shared Function GetContenutoDelFileDecriptato(ByVal pathENomeFile As String) As String
        Dim contenuto As String

        If Not File.Exists(pathENomeFile) Then
            MsgBox_Fatto.Stop(Nothing, _
                              "Manca il file criptato:" & Shortcut.TraApici(pathENomeFile, "'", "'", True) & Shortcut.CrLfDoppio & _
                              "L'applicazione non può essere eseguita", _
                              True)
        End If

        contenuto = Vellelio.UI.Common.Base.FdLeggiFile(pathENomeFile)
        Return Utilities.Encryption64.Decrypt(contenuto, Globale.MessaggioApplicazioneIButton)
    End Function

    ''' <summary>
    ''' Returns True only when the user picks a file that passes every check and the copies are
    ''' written. Cancelling the dialog or failing a check returns False. chiave must be the key the
    ''' licence lines were encrypted with.
    ''' </summary>
    Public Shared Function ImportazioneDellaLicenza(ByVal chiave As String) As Boolean
        Dim isLibraryDiSviluppo As Boolean = False ' l'indicatore va conservato, ad esempio in setup di Licenza nella macchina di sviluppo
        Dim messaggio As String = "Quello selezionato non è un file di licenza valido, è stato manomesso oppure è corrotto"
        Dim ofdLicenze As New OpenFileDialog
        ofdLicenze.InitialDirectory = "C:"
        ' The presence of this folder marks a development machine. It changes both the dialog's
        ' start folder and the folders the files are written to below.
        If IO.Directory.Exists("Y:\Vellelio__2015.Orologio\Licenze") Then
            isLibraryDiSviluppo = True
            ofdLicenze.InitialDirectory = "Y:\Vellelio__2015.Orologio\Licenze"
        End If
        ofdLicenze.Filter = "VellelioLicenzaTimbrature_|*.txt"
        If ofdLicenze.ShowDialog() = DialogResult.OK Then
            Dim provider, nomeOrologio, codiceLicenza, contenutoCriptatoXML As String
            Dim contenuto As String = Vellelio.UI.Common.Base.FdLeggiFile(ofdLicenze.FileName)
            ' The file must hold exactly four lines separated by CrLf. For example, a trailing
            ' newline after the fourth line gives five elements and the file is rejected. Lines
            ' are split through "§", so that character inside a line would also split it.
            Dim contenuti As String = contenuto.Replace(Shortcut.CrLf, "§")
            Dim arrayContenuti() As String = contenuti.Split("§"c)
            If arrayContenuti.Length <> 4 Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Error(Nothing, messaggio, False)
                Return False
            End If
            ' The lines are, in order: connection string, system XML, licence code, and XML for
            ' the attendance service.
            provider = Utilities.Encryption64.Decrypt(arrayContenuti(0), chiave)
            contenutoCriptatoXML = Utilities.Encryption64.Decrypt(arrayContenuti(1), chiave)
            codiceLicenza = Utilities.Encryption64.Decrypt(arrayContenuti(2), chiave)
            nomeOrologio = Utilities.Encryption64.Decrypt(arrayContenuti(3), chiave)

            ' Each decrypted line is checked against its expected opening text. Any single
            ' mismatch rejects the whole file, which catches a wrong key or altered content.
            Dim errore As Boolean = False
            If Not provider.StartsWith("Provider=SQLOLEDB.1;") Then
                errore = True
            End If
            If Not contenutoCriptatoXML.StartsWith("<?xml version=") Then
                errore = True
            End If
            If Not codiceLicenza.StartsWith("Intestatario=") Then
                errore = True
            End If
            If Not nomeOrologio.StartsWith("<?xml version=") Then
                errore = True
            End If
            If errore Then
                MsgBox_Fatto.AutoSize = True
                MsgBox_Fatto.Error(Nothing, messaggio, False)
                Return False
            End If

            Dim pathLicenza As String = "Connessione.txt"
            Dim pathEsercizio As String = "Vellelio310System.xml"
            Dim pathOrologio As String = "VellelioLicenzaTimbrature.txt"
            Dim nomeFileServizio_Presenze As String = "TimbratureServizio_Presenze.XML"

            Dim dirProgettoSVilupp As String
            If isLibraryDiSviluppo Then
                dirProgettoSVilupp = "Y:\Vellelio__2015.Orologio\Bin.Applications"
            Else
                dirProgettoSVilupp = Directory.GetCurrentDirectory()
                ' Outside development the base is the current directory. If that directory ends
                ' with "_32BIT" or "_64BIT" in any case, its parent is used instead, e.g.
                ' "C:\Prog\Bin_64bit" becomes "C:\Prog".
                If dirProgettoSVilupp.ToUpper().EndsWith("_32BIT") Or dirProgettoSVilupp.ToUpper().EndsWith("_64BIT") Then ' Ad esempio in cassa possono trovarsi le due directory "_32bit"  e "_64bit"
                    dirProgettoSVilupp = Path.GetDirectoryName(dirProgettoSVilupp)
                End If
            End If

            ' The first three lines are stored exactly as they appear in the file, still
            ' encrypted, in files named "<name>_Criptato".
            Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirProgettoSVilupp, pathLicenza & "_Criptato"), arrayContenuti(0), False)
            Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirProgettoSVilupp, pathEsercizio & "_Criptato"), arrayContenuti(1), False)
            Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirProgettoSVilupp, pathOrologio & "_Criptato"), arrayContenuti(2), False)

            ' The connection line is also copied into the Bin.Applications_32Bit and _64Bit
            ' subfolders of the same base.
            Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirProgettoSVilupp & "\Bin.Applications_32Bit", pathLicenza & "_Criptato"), arrayContenuti(0), False)
            Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirProgettoSVilupp & "\Bin.Applications_64Bit", pathLicenza & "_Criptato"), arrayContenuti(0), False)


            ' Unlike the other lines, the fourth line is written in its decrypted form, as plain
            ' XML, into both bitness folders.
            Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirProgettoSVilupp & "\Bin.Applications_32Bit", nomeFileServizio_Presenze), nomeOrologio, True)
            Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirProgettoSVilupp & "\Bin.Applications_64Bit", nomeFileServizio_Presenze), nomeOrologio, True)

            If isLibraryDiSviluppo Then
                Dim dirSorgente As String
                ' On the development machine the same files are also written into the bin folders
                ' of the source projects.
                dirSorgente = "Y:\Vellelio__2015.Orologio\Applications"
                Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirSorgente & "\Vellelio.Orologio.GestionePresenze\bin", pathLicenza & "_Criptato"), arrayContenuti(0), False)
                Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirSorgente & "\Vellelio.Orologio.GestionePresenze\bin", pathEsercizio & "_Criptato"), arrayContenuti(1), False)
                Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirSorgente & "\Vellelio.Orologio.GestionePresenze\bin", pathOrologio & "_Criptato"), arrayContenuti(2), False)

                Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirSorgente & "\Vellelio.Orologio.TimbratureServizioSuPC_32Bit\bin", pathLicenza & "_Criptato"), arrayContenuti(0), True)
                Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirSorgente & "\Vellelio.Orologio.TimbratureServizioSuPC_64Bit\bin", pathLicenza & "_Criptato"), arrayContenuti(0), True)

                Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirSorgente & "\Vellelio.Orologio.TimbratureServizioSuPC_32Bit\bin", nomeFileServizio_Presenze), nomeOrologio, True)
                Vellelio.UI.Common.Base.FdScriviFile(Path.Combine(dirSorgente & "\Vellelio.Orologio.TimbratureServizioSuPC_64Bit\bin", nomeFileServizio_Presenze), nomeOrologio, True)
            End If
            Return True
        End If

        Return False
    End Function
End Class
