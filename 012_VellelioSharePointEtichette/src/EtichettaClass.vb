' Records SharePoint archiving labels in the SharePointEtichette table and turns them back into
' printable labels. FdGeneraRecordSuDB loads all rows for one document by environment, table,
' folder, series and number. It then reuses the main row, adds a new one, or adds or overwrites an
' attachment row, and returns a clock-based tick that identifies the record, or -1 on failure. The
' invoice and generic wrappers first encode a structure into the parameter string, which
' FdGetStringaParametriDecodificata splits so that element 1 is the SharePoint file name and
' element 2 the parent file name. FdFillDataset reads a row back by tick into a one-row label
' dataset with a barcode, which the print routine sends to a report. FdSuggerimentoNomeFile
' expands a #-placeholder template into a file name.
Imports SelveLia.DB
Imports Vellelio.SharePoint.Utils

Public Class EtichettaClass

    Public Shared Function FdGeneraRecordSuDB(ByVal db As AdDBSelveLia, _
        ByVal ambienteDiEsecuzione As String, _
                      ByVal tabella As String, _
                      ByVal cartella As String, _
                      ByVal serie As String, _
                      ByVal numero As String, _
                      ByVal parametri As String, _
                      ByRef oldParentNomeFileSuSharePointToDelete As String, _
                      Optional ByVal silentMode As Boolean = False, Optional ByRef message As String = "", _
                      Optional ByVal allegato As Boolean = False, _
                      Optional ByVal overwrite As Boolean = False, Optional ByVal showOverwriteDialog As Boolean = True) As Decimal

        ' firstArchiviazione stays True only when a matching row already exists and is cleared
        ' when the filter finds nothing; it later chooses between the retried insert and the
        ' single commit that keeps the stored tick. newRow is cleared only when an attachment with
        ' the same SharePoint file name is found.
        Dim firstArchiviazione As Boolean = True
        Dim newRow As Boolean = True
        Dim condizione As String

        ' Each value is wrapped by TraApici and the five conditions are joined with AND, so the
        ' load returns every row of one document: the main record plus any attachments.
        condizione = "AmbienteDiEsecuzione = " & TraApici(ambienteDiEsecuzione) & CrLf
        condizione = condizione & " AND Tabella = " & TraApici(tabella) & CrLf
        condizione = condizione & " AND cartella = " & TraApici(cartella) & CrLf
        condizione = condizione & " AND serie = " & TraApici(serie) & CrLf
        condizione = condizione & " AND numero = " & TraApici(numero) & CrLf
        db.SharePointEtichette.Load(condizione)

        ' With no row, a main document gets a fresh row, but an attachment is refused with -1
        ' because there is no archived document to attach it to.
        If db.SharePointEtichette.Table.Count = 0 Then
            firstArchiviazione = False
            If Not allegato Then
                db.SharePointEtichette.NewRow()
            Else
                message = "Errore in archiviazione" & CrLfDoppio & "Si sta tentando di allegare un file ad un documento non archiviato."
                If Not silentMode Then
                    Vellelio.MsgBox.Error(Nothing, message)
                End If
                Return -1
            End If
        ElseIf db.SharePointEtichette.Table.Count = 1 Then
            If Not allegato Then
                db.SharePointEtichette.MoveAt(0)
                oldParentNomeFileSuSharePointToDelete = FdGetNomeFileSuSharePoint(db.SharePointEtichette.Row.Parametri)
            Else
                db.SharePointEtichette.NewRow()
            End If
        Else
            ' With several rows, the main document is the row whose parent file name (element 2 of
            ' Parametri) is empty; the loop leaves the cursor on it and reports its file name.
            If Not allegato Then
                For r As Integer = 0 To db.SharePointEtichette.Table.Count - 1
                    db.SharePointEtichette.MoveAt(r)
                    If FdGetNomeFilePadre(db.SharePointEtichette.Row.Parametri) = "" Then
                        oldParentNomeFileSuSharePointToDelete = FdGetNomeFileSuSharePoint(db.SharePointEtichette.Row.Parametri)
                        Exit For
                    End If
                Next
            Else
                ' For an attachment the rows are searched for the same SharePoint file name as the
                ' new parameters; a match means the attachment already exists, so newRow becomes
                ' False.
                Dim nomeFile As String = FdGetNomeFileSuSharePoint(parametri)
                For r As Integer = 0 To db.SharePointEtichette.Table.Count - 1
                    db.SharePointEtichette.MoveAt(r)
                    If FdGetNomeFileSuSharePoint(db.SharePointEtichette.Row.Parametri) = nomeFile Then
                        newRow = False
                        ' When the dialog is shown, the answer replaces the overwrite argument,
                        ' and a refusal returns -1 without writing anything; with the dialog off,
                        ' the caller's overwrite value is used as passed.
                        If showOverwriteDialog Then
                            message = "Questo file è gia stato allegato precedentemente" & CrLfDoppio & "Vuoi sovrascriverlo?"
                            If Vellelio.MsgBox.Question(Nothing, message) = Windows.Forms.DialogResult.Yes Then
                                overwrite = True
                            Else
                                overwrite = False
                                Return -1
                            End If
                        End If
                        Exit For
                    End If
                Next
                ' A new row is created unless a matching attachment was found and overwrite is
                ' True, in which case the cursor stays on the matched row and it is updated in
                ' place. The same test later picks creation or modification stamps and whether Add
                ' is called.
                If Not overwrite Or newRow Then
                    db.SharePointEtichette.NewRow()
                End If
            End If
        End If

        ' These fields are written in every branch, so reused main rows and overwritten
        ' attachments also receive the new Parametri.
        db.SharePointEtichette.Row.AmbienteDiEsecuzione = ambienteDiEsecuzione
        db.SharePointEtichette.Row.Tabella = tabella
        db.SharePointEtichette.Row.Cartella = cartella
        db.SharePointEtichette.Row.Serie = serie
        db.SharePointEtichette.Row.Numero = numero
        db.SharePointEtichette.Row.Parametri = parametri

        If Not overwrite Or newRow Then
            db.SharePointEtichette.Row.UtenteCreazione = Configuration.Env.User.Name
            db.SharePointEtichette.Row.DataCreazione = Now
        Else
            db.SharePointEtichette.Row.UtenteModifica = Configuration.Env.User.Name
            db.SharePointEtichette.Row.DataModifica = Now
        End If

        Dim ErrDettaglio As String = ""
        ' New main records and all attachments take this path. It makes up to 100 attempts, and
        ' each one stamps the row with a fresh Tick from Now.Ticks, adds the row when it is new,
        ' and commits. Only FdDatabaseCommitException is retried, after a 10 ms pause and with a
        ' later clock reading; any other exception leaves the function.
        If Not firstArchiviazione Or allegato Then
            Dim i As Integer
            For i = 0 To 99
                Try
                    Dim nowTimer As Date = Now
                    Dim nowTick As Decimal = nowTimer.Ticks
                    db.SharePointEtichette.Row.Tick = nowTick
                    If Not overwrite Or newRow Then
                        db.SharePointEtichette.Add()
                    End If
                    db.SharePointEtichette.Commit()
                    Return nowTick
                Catch ex As Data.FdDatabaseCommitException
                    ErrDettaglio = ex.Message
                    Threading.Thread.Sleep(10)
                End Try
            Next
        Else
            ' Re-archiving an existing main row keeps its original Tick, so the identifier
            ' returned and printed on the label does not change; any exception is kept as detail
            ' for the failure message.
            Try
                db.SharePointEtichette.Commit()
                message = "Inserimento sul database dei dati di archiviazione del documento" & CrLf & TraApici(serie & "-" & numero) & CrLf & "eseguito correttamente"
                Return db.SharePointEtichette.Row.Tick
            Catch ex As Exception
                ErrDettaglio = ex.Message
            End Try
        End If

        ' Reached after 100 failed commits or a failed commit of an existing row. The message is
        ' set even in silent mode so the caller can read it, and -1 signals failure.
        message = "Funzione di archiviazione su database dei dati del documento" & CrLfDoppio & _
                  "L'archiviazione è fallita per il seguente errore:" & CrLf & _
                  ErrDettaglio
        If Not silentMode Then
            Vellelio.MsgBox.Warning(Nothing, message)
        End If
        Return -1

    End Function

    ''' <summary>
    ''' Wraps FdGeneraRecordSuDB for a main invoice record, using the year as the folder. The
    ''' structure is encoded into parametri only for the purchase or sales invoice tables, otherwise
    ''' parametri stays empty. Attachment mode and overwrite are off.
    ''' </summary>
    Public Shared Function FdGeneraRecordFattureSuDB(ByVal db As AdDBSelveLia, _
                      ByVal ambienteDiEsecuzione As String, _
                      ByVal tabella As String, _
                      ByVal struttura As StruttureClass.FattureStruttura, _
                      ByRef oldParentNomeFileSuSharePointToDelete As String, _
                      Optional ByVal silentMode As Boolean = False, _
                      Optional ByRef message As String = "") As Decimal
        Dim parametri As String = ""
        If tabella = StruttureClass.DocumentoStrutturaEnum.FattureAcquisto.ToString Then
            parametri = StruttureClass.FattureStrutturaInStringa(struttura)
        ElseIf tabella = StruttureClass.DocumentoStrutturaEnum.FattureVendita.ToString Then
            parametri = StruttureClass.FattureStrutturaInStringa(struttura)
        End If
        Return FdGeneraRecordSuDB(db, ambienteDiEsecuzione, tabella, struttura.Anno, struttura.Serie, struttura.Numero, parametri, oldParentNomeFileSuSharePointToDelete, silentMode, message, False, False, True)
    End Function

    ''' <summary>
    ''' Builds an attachment record from a raw parameter vector, choosing the structure type by
    ''' table name and taking folder, series and number from it. The old-file argument is passed as
    ''' a literal because attachment mode never assigns it.
    ''' </summary>
    Public Shared Function FdGeneraRecordAllegatiSuDBGenerico(ByVal db As AdDBSelveLia, _
                                                              ByVal ambienteDiEsecuzione As String, _
                                                              ByVal tabella As String, _
                                                              ByVal vettoreParametri() As String, _
                                                              Optional ByVal silentMode As Boolean = False, _
                                                              Optional ByRef message As String = "", _
                                                              Optional ByVal overwrite As Boolean = False, _
                                                              Optional ByVal showOverwriteDialog As Boolean = True) As Decimal
        Dim cartella As String = ""
        Dim serie As String = ""
        Dim numero As String = ""
        Dim parametri As String = ""

        If tabella = StruttureClass.DocumentoStrutturaEnum.FattureAcquisto.ToString Then
            Dim struttura As StruttureClass.FattureStruttura = StruttureClass.FattureVettoreInStruttura(vettoreParametri)
            parametri = StruttureClass.FattureStrutturaInStringa(struttura)
            cartella = struttura.Anno
            serie = struttura.Serie
            numero = struttura.Numero
        ElseIf tabella = StruttureClass.DocumentoStrutturaEnum.FattureVendita.ToString Then
            Dim struttura As StruttureClass.FattureStruttura = StruttureClass.FattureVettoreInStruttura(vettoreParametri)
            parametri = StruttureClass.FattureStrutturaInStringa(struttura)
            cartella = struttura.Anno
            serie = struttura.Serie
            numero = struttura.Numero
        ElseIf tabella = StruttureClass.DocumentoStrutturaEnum.GenericoConPadreFittizio.ToString Then
            Dim struttura As StruttureClass.GenericoConPadreFittizioStruttura = StruttureClass.GenericoConPadreFittizioVettoreInStruttura(vettoreParametri)
            parametri = StruttureClass.GenericoConPadreFittizioStrutturaInStringa(struttura)
            cartella = struttura.Anno
            serie = struttura.Serie
            numero = struttura.Numero
        Else
            ' For an unsupported table a stop message is shown; folder, series, number and
            ' parametri are still empty if execution reaches the call below.
            MsgBox.Stop(Nothing, "Funzionalità non ancora implementata per" & TraApici(tabella), True)
        End If

        Return FdGeneraRecordSuDB(db, ambienteDiEsecuzione, tabella, cartella, serie, numero, parametri, "", silentMode, message, True, overwrite, showOverwriteDialog)
    End Function

    ''' <summary>
    ''' Decodes a string made of leading digits, one separator character, then fields divided by
    ''' that same character. Example: "3|a|doc.pdf|" gives separator "|", splits into
    ''' {"3","a","doc.pdf",""} and returns {"a","doc.pdf",""}. The string must start with a digit,
    ''' since a non-digit first character makes CInt parse an empty prefix and throw.
    ''' </summary>
    Public Shared Function FdGetStringaParametriDecodificata(ByVal stringaParametri As String) As String()
        Dim sep As String = ""

        For i As Integer = 0 To stringaParametri.Length - 1
            If IsNumeric(stringaParametri.Substring(i, 1)) = False Then
                Dim separatore As Integer = CInt(stringaParametri.Substring(0, i))
                sep = stringaParametri.Substring(i, 1)
                Exit For
            End If
        Next

        Dim c As String()
        ' If no non-digit character is found, sep stays empty, and Split with an empty separator
        ' array splits on white space instead.
        c = stringaParametri.Split(sep.ToCharArray)

        ' Shifting each element down one place and shrinking the array by one removes the leading
        ' numeric element; an empty input string yields an empty array.
        For i As Integer = 0 To c.Length - 2
            c(i) = c(i + 1)
        Next
        ReDim Preserve c(c.Length - 2)
        Return c

    End Function

    ''' <summary>
    ''' Reads the label record by tick and returns a one-row dataset. It returns Nothing after a
    ''' warning when the tick is not found, the table is not recognised, or Serie and Numero are
    ''' left empty.
    ''' </summary>
    Public Shared Function FdFillDataset(ByVal dbSys As AdDBSelveLia, ByVal tick As Decimal, Optional ByVal stampaIlCodiceABarre As Boolean = True) As SharePointEtichettaDataset

        If Not dbSys.SharePointEtichette.Read(tick) Then
            MsgBox.Warning(Nothing, "Nell'archivio 'SharePointEtichette' non è stato trovato il documento identificato dal tick " & tick.ToString)
            Return Nothing
        End If

        Dim a() As String = FdGetStringaParametriDecodificata(dbSys.SharePointEtichette.Row.Parametri)

        Dim ds As New SharePointEtichettaDataset
        Dim row As SharePointEtichettaDataset.EtichettaRow = ds.Etichetta.NewEtichettaRow

        ' Only purchase invoices fill the row. The other listed document tables match empty cases
        ' and go on with the row unfilled, while unknown table names stop here.
        Select Case dbSys.SharePointEtichette.Row.Tabella
            Case StruttureClass.DocumentoStrutturaEnum.OrdiniVendita.ToString
            Case StruttureClass.DocumentoStrutturaEnum.BolleVendita.ToString
            Case StruttureClass.DocumentoStrutturaEnum.FattureVendita.ToString
            Case StruttureClass.DocumentoStrutturaEnum.OrdiniAcquisto.ToString
            Case StruttureClass.DocumentoStrutturaEnum.BolleAcquisto.ToString
            Case StruttureClass.DocumentoStrutturaEnum.FattureAcquisto.ToString
                Dim struttura As StruttureClass.FattureStruttura = StruttureClass.FattureVettoreInStruttura(a)

                row.Serie = struttura.Serie
                row.Numero = struttura.Numero
                row.Data = struttura.DataRegistrazione
                row.OriginaleNumero = struttura.NumeroOriginale
                row.OriginaleData = struttura.DataOriginale
                row.Fornitore = struttura.Conto
                ' Example: series "A", number "12" and registration date D give Riga1 "A-12-D";
                ' Riga2 joins the original number and date with a dash and adds the supplier
                ' account after three spaces.
                row.Riga1 = row.Serie & "-" & row.Numero & "-" & row.Data
                row.Riga2 = row.OriginaleNumero & "-" & row.OriginaleData & "   " & row.Fornitore

            Case Else
                MsgBox.Warning(Nothing, "Nell'archivio 'SharePointEtichette' non è stato riconosciuto valido il valore" & _
                               TraApici(dbSys.SharePointEtichette.Row.Tabella) & _
                               "che è presente nel campo" & _
                               TraApici(dbSys.SharePointEtichette.TabellaColumn.ColumnName) & _
                               "del record identificato dal numero " & tick.ToString)
                Return Nothing
        End Select

        If row.Serie Is Nothing AndAlso row.Numero Is Nothing Then
            MsgBox.Warning(Nothing, "Nell'archivio 'SharePointEtichette' il contenuto del campo" & _
                       TraApici(dbSys.SharePointEtichette.ParametriColumn.ColumnName) & _
                       "non è compatibile con il valore" & _
                       TraApici(dbSys.SharePointEtichette.Row.Tabella) & _
                       "che è presente nel campo" & _
                       TraApici(dbSys.SharePointEtichette.TabellaColumn.ColumnName) & _
                       "del record identificato dal numero " & tick.ToString)

            Return Nothing
        End If

        ' The barcode image encodes the tick as text, the same value used to read the record back.
        row.Barcode = EAN_UCC_128Class.GeneraImmagineBarcode(tick.ToString, 1, 80)

        ' The "0,000" format groups digits by thousands in the current culture, for example
        ' 1234567 becomes "1,234,567" with a comma separator. When no barcode is wanted, the
        ' caption is replaced by Globale.ArchiviataDaMail.
        row.BarcodeInString = tick.ToString("0,000")
        If stampaIlCodiceABarre = False Then
            row.BarcodeInString = Globale.ArchiviataDaMail
        End If

        ' Example: series "A" and number "12" give the key "A - 12".
        row.ChiaveDocumento = row.Serie & " - " & row.Numero

        ds.Etichetta.AddEtichettaRow(row)

        Return ds

    End Function

    ''' <summary>
    ''' Prints the label for a tick on the named printer. The record is checked first so the warning
    ''' is owned by the form, then FdFillDataset reads it again and may show its own warnings. A
    ''' Nothing dataset ends without printing, and any exception from building or printing is shown
    ''' as a warning instead of propagating.
    ''' </summary>
    Public Shared Sub FdStampaEtichettaFatturaAcquisto(ByVal frm As Form, ByVal dbSys As AdDBSelveLia, ByVal tick As Decimal, ByVal nomeStampante As String, Optional ByVal stampaIlCodiceABarre As Boolean = True)


        If Not dbSys.SharePointEtichette.Read(tick) Then
            MsgBox.Warning(frm, "Nell'archivio 'SharePointEtichette' non è stato trovato il documento identificato col numero " & tick.ToString)
            Exit Sub
        End If


        Try
            Dim ds As SharePointEtichettaDataset = FdFillDataset(dbSys, tick, stampaIlCodiceABarre)

            If ds Is Nothing Then
                Exit Sub
            End If

            'instanzio il report
            Dim rpt As New SharePointEtichette_MoltiDatiReport

            'eseguo la stampa
            Spool.GestioneSpoolImmediato.ImmediataStampa(rpt, nomeStampante, ds, CrystalDecisions.Shared.PaperOrientation.DefaultPaperOrientation, 1, 0, 999999, Nothing)

        Catch ex As Exception
            MsgBox.Warning(frm, "Si è verificato il seguente errore durante le operazioni di creazione o stampa dell'etichetta:" & CrLfDoppio & _
                     ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Expands a naming template where # plus a letter of either case is replaced: C by the account
    ''' as eight zero-padded digits, R company name, S series, N number, D description, A
    ''' annotation. Other letters drop both characters, and a # in last position is kept literally.
    ''' Example: "#S_#N-#c" with series "A", number "12", account 345 gives "A_12-00000345".
    ''' </summary>
    Public Shared Function FdSuggerimentoNomeFile(ByVal parArchiviazioneCostruzioneNomeFile As String, ByVal parConto As Integer, ByVal parRagioneSocialeIntestatario As String, ByVal parSerie As String, ByVal parNumero As String, ByVal parDescrizione As String, ByVal parAnnotazione As String) As String

        Dim lettera As String
        Dim ret As String = ""
        Dim contentiPossibili() As String = New String() {parConto.ToString("00000000"), parRagioneSocialeIntestatario, parSerie, parNumero, parDescrizione, parAnnotazione}
        Dim p As Integer
        Dim partenza As Integer = 0
        p = 0

        Do
            p = parArchiviazioneCostruzioneNomeFile.IndexOf("#", partenza)
            If p = -1 Then
                Exit Do
            End If
            If p = parArchiviazioneCostruzioneNomeFile.Length - 1 Then
                Exit Do
            End If

            lettera = parArchiviazioneCostruzioneNomeFile.Substring(p + 1, 1)

            ' Copies the text between the previous placeholder and this #, then moves partenza
            ' past the two placeholder characters.
            ret = ret & parArchiviazioneCostruzioneNomeFile.Substring(partenza, p - partenza)
            partenza = p + 2

            Select Case lettera.ToUpper
                Case "C"
                    ret = ret & contentiPossibili(0)
                Case "R"
                    ret = ret & contentiPossibili(1)
                Case "S"
                    ret = ret & contentiPossibili(2)
                Case "N"
                    ret = ret & contentiPossibili(3)
                Case "D"
                    ret = ret & contentiPossibili(4)
                Case "A"
                    ret = ret & contentiPossibili(5)
            End Select

        Loop

        ' Copies the rest after the last placeholder; when partenza equals the template length
        ' this adds nothing.
        ret = ret & parArchiviazioneCostruzioneNomeFile.Substring(partenza)

        Return ret

    End Function


    ''' <summary>
    ''' Element 1 of the decoded parameters is the SharePoint file name; the string needs at least
    ''' two fields after the numeric prefix or the index throws.
    ''' </summary>
    Public Shared Function FdGetNomeFileSuSharePoint(ByVal parametri As String) As String
        Dim a() As String = FdGetStringaParametriDecodificata(parametri)
        Return a(1)
    End Function

    ''' <summary>
    ''' Element 2 is the parent file name; FdGeneraRecordSuDB takes an empty value to mean the main
    ''' document.
    ''' </summary>
    Public Shared Function FdGetNomeFilePadre(ByVal parametri As String) As String
        Dim a() As String = FdGetStringaParametriDecodificata(parametri)
        Return a(2)
    End Function

End Class
