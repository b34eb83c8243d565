' Opens the documents archived for an execution environment, series and number by reading their
' link rows from the SharePointEtichette table through a database object shared across calls. When
' SharePoint is used, it first reads the shared SharePoint user for the first row's table and
' folder and initializes the web service with that site and user. It then either opens the single
' document directly or builds a table of attachments and shows it in a modal form. Each row's
' Parametri string is split into parts, where index 0 is a local path and index 1 a file name
' resolved on SharePoint. A wait window covers the path lookups and is closed before anything is
' shown.
Imports SelveLia.DB
Imports Vellelio.Utilities
Imports Vellelio.SharePoint
Imports Vellelio.Framework
Imports Vellelio.UI

Public Class VisualizzazioneClass
    ''' <summary>
    ''' Created on the first call with a non-empty connection string and reused afterwards, so later
    ''' calls with a different string still use the first database.
    ''' </summary>
    Private Shared _dbSystem As AdDBSelveLia
    ''' <summary>
    ''' Column headers of the attachment table built below; the file name column also serves as its
    ''' primary key.
    ''' </summary>
    Public Const ColumnNameArchiviationPath As String = "Percorso di archiviazione"
    Public Const ColumnNameDescription As String = "Descrizione"
    Public Const ColumnNameFileName As String = "Nome documento"
    Public Const ColumnNameCreationUser As String = "Utente Creazione"
    Public Const ColumnNameCreationDate As String = "Data Creazione"

    ''' <summary>
    ''' With no matching row it only shows a warning. With one row and showAlwaysAttachmentsForm
    ''' False it opens that document. Otherwise it shows the attachment form.
    ''' </summary>
    Public Shared Sub VisualizzaDocumenti(ByVal dbSystemConnectionString As String, ByVal ambienteDiEsecuzione As String, ByVal serie As String, ByVal numero As String, ByVal useSharepoint As Boolean, Optional silentMode As Boolean = True, Optional showAlwaysAttachmentsForm As Boolean = False)
        Dim tabella As String = ""
        Dim cartella As String = ""
        Dim parti() As String
        Dim waiter As UI.WaitStandaloneClass
        'imposto il dbSystem
        Dim DbSystemInizializzato As Boolean = dbSystemConnectionString <> ""
        If DbSystemInizializzato Then
            If _dbSystem Is Nothing Then
                Dim nuovoDbSystem As New AdDBSelveLia
                nuovoDbSystem.InitializeWithConnectionString(dbSystemConnectionString)
                _dbSystem = nuovoDbSystem
            End If
        Else
            MsgBox.Error(Nothing, "Errore nell'inizializzazione del database:" & Shortcut.CrLf & "non è stata indicata la stringa di connessione al database di tipo 'SelveLia'.", False)
            ' Clearing the shared object makes the next call with a valid string build a new one.
            _dbSystem = Nothing
            Return
        End If
        'cerco nella tabella di collegamento
        Dim rowsCount As Integer = _dbSystem.SharePointEtichette.Load(
            ArchiviazioneClass.GetSharepointEtichetteFilter(ambienteDiEsecuzione, serie, numero))
        If rowsCount > 0 Then
            'attivo il waiter
            waiter = New UI.WaitStandaloneClass
            waiter.Show(Nothing, "Apertura documento",
                "Apertura documento in corso...", 500, False, False, False, False)
            ' The Finally closes the wait window when an exception or the early Return for a
            ' missing SharePoint user leaves it open.
            Try
            'ammesso che ci sia selo metto sulla prima riga
            _dbSystem.SharePointEtichette.MoveAt(0)
            'leggo la tabella e la cartella
            tabella = _dbSystem.SharePointEtichette.Row.Tabella
            cartella = _dbSystem.SharePointEtichette.Row.Cartella
            'cerco l'utente condiviso per accedere a sharepoint
            If useSharepoint Then
                ' The flag now holds the result of this read; when it fails, SharePoint is not
                ' initialized and the document is not opened.
                DbSystemInizializzato = _dbSystem.SpoolSharePoint.Read(ambienteDiEsecuzione, tabella, cartella)
                ' Only the first link row's table and folder select the SharePoint site and user,
                ' even when later rows differ.
                If DbSystemInizializzato Then
                    MailFax.SharepointWebServiceClass.SharePointInitialize(dbSystemConnectionString,
                        _dbSystem.SpoolSharePoint.Row.Sito, True, _dbSystem.SpoolSharePoint.Row.NomeUtente)
                Else
                    MsgBox.Error(Nothing, "Utente condiviso per SharePoint non trovato per la tabella" & Shortcut.TraApici(tabella, "'", "'", True) & "e la cartella" & Shortcut.TraApici(cartella, "'", "'", True), False)
                    Return
                End If
            End If
            'controllo sul numero di documenti in sharepoint
            If rowsCount = 1 And showAlwaysAttachmentsForm = False Then
                'valorizzo le parti con i valori dell'unica riga
                parti = Common.ParametriInUnicaStringaConSeparatori.StringaInVettore(_dbSystem.SharePointEtichette.Row.Parametri)
                Dim fileName As String = ""
                Dim pathName As String = ""
                ' With SharePoint the file name in part 1 is turned into a full path within the
                ' table's list and folder; otherwise part 0 already holds the path.
                If useSharepoint Then
                    fileName = parti(1)
                    pathName = MailFax.SharepointWebServiceClass.GetSharePointFilePath(MailFax.SharepointWebServiceClass.listService, tabella, cartella, fileName)
                Else
                    pathName = parti(0)
                End If
                ' Clearing the reference keeps the outer Finally from closing the wait window a
                ' second time.
                waiter.Close(True)
                waiter = Nothing
                MailFax.SharepointWebServiceClass.OpenDocument(pathName, False)
            Else
                'creo la tabella
                Dim dt As New DataTable
                Dim form As New VisualizzaDocumentiForm
                Try
                ' Creo tutte le colonne
                dt.Columns.Add(ColumnNameArchiviationPath, Type.GetType("System.String"))
                dt.Columns.Add(ColumnNameFileName, Type.GetType("System.String"))
                dt.Columns.Add(ColumnNameDescription, Type.GetType("System.String"))
                dt.Columns.Add(ColumnNameCreationUser, Type.GetType("System.String"))
                dt.Columns.Add(ColumnNameCreationDate, Type.GetType("System.DateTime"))
                ' With the file name as key, two attachment rows with the same name make Rows.Add
                ' throw a ConstraintException.
                Dim chiave(0) As DataColumn
                chiave(0) = dt.Columns.Item(ColumnNameFileName)
                dt.PrimaryKey = chiave
                dt.TableName = "Allegati"
                'leggo tutti gli allegati con il loro path
                Dim mainFileWasSet As Boolean = False
                Dim i As Integer
                Dim riga As DataRow
                For i = 0 To rowsCount - 1
                    _dbSystem.SharePointEtichette.MoveAt(i)
                    'leggo la tabella e la cartella
                    tabella = _dbSystem.SharePointEtichette.Row.Tabella
                    cartella = _dbSystem.SharePointEtichette.Row.Cartella
                    'valorizzo le parti con i valori della riga corrente
                    parti = Common.ParametriInUnicaStringaConSeparatori.StringaInVettore(_dbSystem.SharePointEtichette.Row.Parametri)
                    Dim fileName As String = ""
                    Dim pathName As String = ""
                    If useSharepoint Then
                        fileName = parti(1)
                        pathName = MailFax.SharepointWebServiceClass.GetSharePointFilePath(MailFax.SharepointWebServiceClass.listService, tabella, cartella, fileName)
                    Else
                        pathName = parti(0)
                    End If
                    ' The loop reads parts 1, 2 and 9, so each row's Parametri must split into at
                    ' least ten entries.
                    If ((parti(2) = "" Or parti(2) = "..." Or parti(2) = parti(1) _
                       Or i = rowsCount - 1) And mainFileWasSet = False) Then
                        form.NomeFileDocumento = pathName
                        mainFileWasSet = True
                    Else
                        riga = dt.NewRow
                        riga.Item(dt.Columns.Item(ColumnNameArchiviationPath).ColumnName) = pathName
                        riga.Item(dt.Columns.Item(ColumnNameFileName).ColumnName) = parti(1)
                        riga.Item(dt.Columns.Item(ColumnNameDescription).ColumnName) = parti(9)
                        riga.Item(dt.Columns.Item(ColumnNameCreationUser).ColumnName) = _dbSystem.SharePointEtichette.Row.UtenteCreazione
                        riga.Item(dt.Columns.Item(ColumnNameCreationDate).ColumnName) = _dbSystem.SharePointEtichette.Row.DataCreazione
                        dt.Rows.Add(riga)
                    End If
                Next
                ' After the loop, the table and folder hold the last row's values, and these are
                ' what the form receives.
                form.Tabella = tabella
                form.Cartella = cartella
                form.Serie = serie
                form.Numero = numero
                form.TabellaAllegati = dt
                form.UtilizzaSharepoint = useSharepoint
                form.DbSystemConnectionString = dbSystemConnectionString
                ' The wait window closes before ShowDialog because the modal form blocks until the
                ' user closes it.
                waiter.Close(True)
                waiter = Nothing
                form.ShowDialog()
                Finally
                form.Dispose()
                form = Nothing
                End Try
            End If
            Finally
                If waiter IsNot Nothing Then waiter.Close(True)
            End Try
        Else
            ' The warning echoes the three lookup keys so the missing record can be identified.
            MsgBox.Warning(Nothing,
                "Il documento richiesto non è stato trovato." & Shortcut.CrLfDoppio _
                 & "Il record con" & Shortcut.CrLf _
                 & "AmbienteDiEsecuzione =" & Shortcut.TraApici(ambienteDiEsecuzione, "'", "'", True) & Shortcut.CrLf _
                 & "Serie =" & Shortcut.TraApici(serie, "'", "'", True) & Shortcut.CrLf _
                 & "Numero =" & Shortcut.TraApici(numero, "'", "'", True) & Shortcut.CrLf _
                 & "non è presente sulla tabella 'SharepointEtichette'.", False)
        End If

    End Sub           'VisualizzaDocumenti
End Class
