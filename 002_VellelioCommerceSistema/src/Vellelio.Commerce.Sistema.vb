Imports Vellelio.Utilities
Imports VellelioCommerce.DB
Imports SelveLia.DB

Public Class Utilities

    Public Shared dbSys As AdDBSelveLia

#Region " Serie "


    ''' <summary>
    ''' Restituisce il codice della serie da utilizzare su una determinata postazione
    ''' </summary>
    ''' <param name="includiSerieConNumeroManuale">Le serie con numerazione manuale vengono utilizzate?</param>
    ''' <param name="serieSuggerita">Serie precedentemente utilizzata con la stessa postazione e lo stesso utilizzo</param>
    ''' <param name="postazioneSuggerita">Postazione sulla quale si desidera determinare la serie da utilizzare</param>
    ''' <param name="terminaProgrammaSeNonTrovaSerieValida">Indica se visualizzare una domanda (false) per decidere se continuare con il programma oppure visualizzare un messaggio di errore e terminare l'applicazione.</param>
    ''' <remarks>Se la postazione suggerita è specificata, questa verrà interrogata per trovare la serie. In caso contrario verrà utilizzata la postazione corrente.</remarks>
    Public Shared Function GetSeriePerPostazione(ByVal database As Vellelio.Data.FdDatabase, _
                                                       ByVal utilizzo As String, _
                                                       ByVal includiSerieConNumeroManuale As Boolean, _
                                                       ByVal serieSuggerita As String, _
                                                       ByVal postazioneSuggerita As String, _
                                                       ByVal terminaProgrammaSeNonTrovaSerieValida As Boolean) As String

        ' The method returns a series code, or "-1" when no usable active series exists. When
        ' several series match it returns whatever the selection form returns. If the query fails
        ' and MsgBox.Stop returns, the result is an empty string.
        Dim rs As Vellelio.Data.FdQuery = New Vellelio.Data.FdQuery(database)
        Dim serieTrovata As String = String.Empty
        Dim sql As String

        sql = "Select * from vwPostazioni_SerieJoinSerie where "
        sql += "Postazione"

        ' An empty or Nothing postazioneSuggerita falls back to the current workstation. Single
        ' quotes are doubled so the values stay inside the SQL string literals.
        If postazioneSuggerita = "" Then
            sql += " = '" + Replace(Env.Postazione, "'", "''") + "'"
        Else
            sql += " = '" + Replace(postazioneSuggerita, "'", "''") + "'"
        End If

        sql += " AND Utilizzo "
        sql += "= '" + Replace(utilizzo, "'", "''") + "'"

        ' Both the workstation-series link and the series itself must be active.
        sql += " AND Attivo = 1 "
        sql += " AND AttivoSerie = 1 "

        Try
            rs.CommandText = sql
            rs.Execute()

            If rs.Count = 0 Then
                MsgBox_Fatto.Warning(Nothing, _
                                    Shortcut.Traduci("Nessuna serie attiva con utilizzo") + Shortcut.TraApici(utilizzo) + Shortcut.Traduci("è stata trovata per l'utente") + Shortcut.TraApici(Vellelio.Configuration.Env.User.Name) + Shortcut.Traduci("sulla postazione corrente") + Shortcut.TraApici(Env.Postazione), _
                                    terminaProgrammaSeNonTrovaSerieValida)
                serieTrovata = "-1"

            ElseIf rs.Count = 1 Then

                rs.MoveAt(0)
                ' With a single row the user gets no choice, so a manual-numbering series is
                ' refused here when it is not allowed. With several rows the form receives
                ' AdAllowNumeroManuale instead.
                If CBool(rs.Row("ConsentiNumeroManuale")) AndAlso Not includiSerieConNumeroManuale Then
                    MsgBox.Warning(Nothing, _
                                   Shortcut.Traduci("L'unica serie attiva trovata ({0}) non è utilizzabile nell'applicazione corrente perchè ammette numero manuale.", rs.Row("Serie").ToString), _
                                   terminaProgrammaSeNonTrovaSerieValida)
                    serieTrovata = "-1"
                Else
                    serieTrovata = rs.Row("Serie").ToString
                End If

            ElseIf rs.Count > 1 Then

                Dim myForm As New SelectSeriePerPostazioneForm
                Dim ds As DataSet
                ds = New DataSet
                ' The form gets a copy of the result table inside its own DataSet, which is
                ' disposed after the dialog closes.
                ds.Tables.Add(rs.Table.Copy)
                ds.Tables(0).TableName = "vwPostazioni_SerieJoinSerie"
                myForm.AdDataset = ds
                myForm.AdTableName = ds.Tables(0).TableName
                myForm.AdSerieSuggerita = serieSuggerita
                myForm.AdAllowNumeroManuale = includiSerieConNumeroManuale

                ' The search configuration is saved only when the series is chosen for the current
                ' workstation.
                If postazioneSuggerita = "" Then
                    myForm.AdSaveSearchConfiguration = True
                Else
                    myForm.AdSaveSearchConfiguration = False
                End If

                myForm.ShowDialog()

                serieTrovata = myForm.AdReturnValue
                myForm.Dispose()
                myForm = Nothing
                ds.Dispose()
                ds = Nothing
            End If
        Catch ex As Exception

            MsgBox.Stop(Nothing, _
                        Shortcut.Traduci("Errori nella lettura della tabella 'vwPostazioni_SerieJoinSerie' per l'utilizzo") + Shortcut.TraApici(utilizzo) + Shortcut.CrLfDoppio + ex.Message, _
                        True)

        End Try

        rs.Dispose()
        rs = Nothing

        Return serieTrovata

    End Function

    ''' <summary>
    ''' Restituisce il codice di utilizzo delle serie specificato
    ''' </summary>
    Public Shared Function GetUtilizzoPerSerie(ByVal database As Vellelio.Data.FdDatabase, _
                                               ByVal serie As String) As String

        ' This returns an empty string when the series is not found or when the read fails and
        ' MsgBox.Stop returns.
        Dim utilizzo As String = ""
        Dim rs As Vellelio.Data.FdQuery

        rs = New Vellelio.Data.FdQuery(database)

        Try

            rs.CommandText = "Select Utilizzo from Serie where Serie=" & Shortcut.TraApici(serie)
            rs.Execute()

            If rs.Count > 0 Then
                rs.MoveAt(0)
                utilizzo = rs.Row(0).ToString
            Else
                MsgBox.Warning(Nothing, Shortcut.Traduci("Attenzione! La serie") & Shortcut.TraApici(serie) & Shortcut.Traduci("non è presente nel database") & Shortcut.CrLfDoppio & Shortcut.Traduci("ConnectionString: ") & database.ConnectionString)
                utilizzo = ""
            End If

        Catch ex As Exception
            MsgBox.Stop(Nothing, Shortcut.Traduci("Errori nella lettura dell'utilizzo per la serie") & Shortcut.TraApici(serie) & Shortcut.CrLfDoppio & ex.Message, True)
        End Try

        rs.Dispose()
        rs = Nothing

        Return utilizzo
    End Function

    Public Shared Function GetSerialNumberRow(ByVal database As Vellelio.Data.FdDatabase, _
                                              ByVal serieDettaglioTable As DataTable, _
                                              ByVal serie As String, _
                                              ByRef errorMessage As String) As DataRow

        Dim sb As New System.Text.StringBuilder
        Dim recordCount As Integer
        Dim rowSerieDettaglio As DataRow

        ' BETWEEN includes both ends, so the date may equal DallaData or AllaData. A detail row
        ' with UtenteEsclusivo set is visible only to that user.
        sb.Append("Serie='" & Replace(serie, "'", "''") & "' AND ")
        sb.Append("'" & Vellelio.Configuration.Env.Workdate.ToString(Vellelio.Configuration.Env.SQLDateFormat) & "' BETWEEN ")
        sb.Append("DallaData AND ")
        sb.Append("AllaData AND (")
        sb.Append("UtenteEsclusivo IS NULL OR ")
        sb.Append("UtenteEsclusivo='" & Replace(Vellelio.Configuration.Env.User.Name, "'", "''") & "')")

        recordCount = LoadByFilter(database, serieDettaglioTable, sb.ToString)

        ' Exactly one detail row must match. Overlapping date ranges for the same series and user
        ' are reported instead of picking one.
        If recordCount = 0 Then
            ' Numerazioni inesistenti o esaurite
            errorMessage = String.Format("Non esistono numerazioni valide nella serie '{0}' per la workData corrente.({1})", serie, Vellelio.Configuration.Env.Workdate)
            Return Nothing
        ElseIf recordCount > 1 Then
            ' multi riga 
            errorMessage = String.Format("Esistono più numerazioni valide nella serie {0} per la workData corrente.({1})", serie, Vellelio.Configuration.Env.Workdate)
            Return Nothing
        End If

        rowSerieDettaglio = serieDettaglioTable.Rows(0)

        ' A NULL UltimoNumeroUsato passes this check and is handled by GetSerialNumber. A series
        ' is exhausted once UltimoNumeroUsato reaches NumeroFinale, for example 999 of 999.
        If Not rowSerieDettaglio.IsNull("UltimoNumeroUsato") AndAlso _
            CInt(rowSerieDettaglio("UltimoNumeroUsato")) >= CInt(rowSerieDettaglio("NumeroFinale")) Then

            errorMessage = String.Format("La serie '{0}', relativa alla workData corrente ({1}), non ha più numerazioni disponibili.", _
                                serie, Vellelio.Configuration.Env.Workdate)
            Return Nothing
        End If

        Return rowSerieDettaglio
    End Function

    Public Shared Function GetSerialNumberRow(ByVal database As Vellelio.Data.FdDatabase, _
                                              ByVal serieDettaglioTable As DataTable, _
                                              ByVal serie As String, _
                                              ByVal data As Date, _
                                              ByRef errorMessage As String) As DataRow

        ' This follows the same rules as the overload above, but matches the given data instead of
        ' the work date.
        Dim sb As New System.Text.StringBuilder
        Dim recordCount As Integer
        Dim rowSerieDettaglio As DataRow

        sb.Append("Serie='" & Replace(serie, "'", "''") & "' AND ")
        sb.Append("'" & data.ToString(Vellelio.Configuration.Env.SQLDateFormat) & "' BETWEEN ")
        sb.Append("DallaData AND ")
        sb.Append("AllaData AND (")
        sb.Append("UtenteEsclusivo IS NULL OR ")
        sb.Append("UtenteEsclusivo='" & Replace(Vellelio.Configuration.Env.User.Name, "'", "''") & "')")

        recordCount = LoadByFilter(database, serieDettaglioTable, sb.ToString)

        If recordCount = 0 Then
            ' Numerazioni inesistenti o esaurite
            errorMessage = String.Format("Non esistono numerazioni valide nella serie '{0}' per la workData corrente.({1})", serie, data)
            Return Nothing
        ElseIf recordCount > 1 Then
            ' multi riga 
            errorMessage = String.Format("Esistono più numerazioni valide nella serie {0} per la workData corrente.({1})", serie, data)
            Return Nothing
        End If

        rowSerieDettaglio = serieDettaglioTable.Rows(0)

        If Not rowSerieDettaglio.IsNull("UltimoNumeroUsato") AndAlso _
            CInt(rowSerieDettaglio("UltimoNumeroUsato")) >= CInt(rowSerieDettaglio("NumeroFinale")) Then

            errorMessage = String.Format("La serie '{0}', relativa alla data corrente ({1}), non ha più numerazioni disponibili.", _
                                serie, data)
            Return Nothing
        End If

        Return rowSerieDettaglio
    End Function


    ''' <summary>
    ''' Restituisce il prossimo numero di serie per la serie e la data passate.
    ''' </summary>
    Public Shared Function GetSerialNumber(ByVal database As Vellelio.Data.FdDatabase, _
                                           ByVal datasetDestination As DataSet, _
                                           ByVal serie As String, _
                                           Optional ByVal visualizeError As Boolean = True, _
                                           Optional ByVal offset As Integer = 1) As String

        Return GetSerialNumber(database, datasetDestination.Tables("vwSerieDettaglio"), serie, visualizeError, offset)

    End Function

    ''' <summary>
    ''' Restituisce il prossimo numero di serie per la serie e la data passate.
    ''' </summary>
    Public Shared Function GetSerialNumber(ByVal database As Vellelio.Data.FdDatabase, _
                                           ByVal serieDettaglioTable As DataTable, _
                                           ByVal serie As String, _
                                           Optional ByVal visualizeError As Boolean = True, _
                                           Optional ByVal offset As Integer = 1) As String
        Dim errorMessage As String = ""
        Dim ultimoNumeroUsato As Integer
        Dim rowSerieDettaglio As DataRow

        rowSerieDettaglio = GetSerialNumberRow(database, serieDettaglioTable, serie, errorMessage)

        If Not rowSerieDettaglio Is Nothing Then
            If rowSerieDettaglio.IsNull("UltimoNumeroUsato") Then

                ' A NULL last-used number is only fixed with the user's consent. Answering No ends
                ' the process with exit code 99.
                If MsgBox.Question(Nothing, "Serie automatica" & Shortcut.TraApici(serie, "'", "'", True) & "con ultimo numero usato a NULL. " & _
                                "Impostare il campo 'Ultimo numero usato' a zero e proseguire?", MsgBox.QuestionBoxDefaultButton.Yes) = System.Windows.Forms.DialogResult.No Then
                    System.Environment.Exit(99)
                End If

                Try

                    ' The zero is committed before the row is read again, so the reread row
                    ' carries the stored value rather than only the in-memory change.
                    rowSerieDettaglio("UltimoNumeroUsato") = 0
                    database.Commit(serieDettaglioTable)

                Catch ex As Exception
                    MsgBox.Error(Nothing, "Errore durante l'aggiornamento della serie" & Shortcut.TraApici(serie, "'", "'", True) & Shortcut.CrLf & "Impossibile proseguire" & Shortcut.CrLfDoppio & ex.Message, True)
                End Try

                rowSerieDettaglio = GetSerialNumberRow(database, serieDettaglioTable, serie, errorMessage)
            End If

            ' This only computes the candidate number; UltimoNumeroUsato is not advanced here, and
            ' SetSerialNumber writes it later. With UltimoNumeroUsato 41 and offset 1 the result
            ' uses 42.
            ultimoNumeroUsato = CInt(rowSerieDettaglio("UltimoNumeroUsato")) + offset

            If ultimoNumeroUsato > CInt(rowSerieDettaglio("NumeroFinale")) Then

                FdMsgBox.ErrorWarning(String.Format("La serie '{0}', relativa alla workData corrente ({1}), non ha più numerazioni disponibili.", _
                                    serie, Vellelio.Configuration.Env.Workdate), False)
                Return String.Empty
            End If

            ' Reaching NotificaAlNumero only shows a notice; the number is still returned.
            If ultimoNumeroUsato >= CInt(rowSerieDettaglio("NotificaAlNumero")) Then
                FdMsgBox.Information(String.Format("Le numerazioni disponibili per la serie '{0}' stanno per terminare.", serie))
            End If

            ' "0".PadLeft(n, "0"c) builds a format of n zeros, so the number is left-padded to
            ' NumeroCifre digits. Prefisso "FV", NumeroCifre 5 and number 42 give "FV00042". A
            ' number with more digits than NumeroCifre is not cut.
            Return CStr(rowSerieDettaglio("Prefisso")) & ultimoNumeroUsato.ToString("0".PadLeft(CInt(rowSerieDettaglio("NumeroCifre")), "0"c))
        Else
            If visualizeError Then
                FdMsgBox.ErrorWarning(errorMessage, True)
            End If
            Return String.Empty
        End If

    End Function

    ''' <summary>
    ''' Restituisce il numero di serie corrispondente ad un numero.
    ''' </summary>
    ''' <param name="serieDettaglioRow">DataRow relativa alla serie ricevuta con i valori di 'Prefisso' e 'NumeroCifre'
    ''' </param>
    ''' <param name="number">Il numero che si ottiene dal rowSerie</param>
    ''' <returns>Restituisce il numero di serie dato un numero</returns>
    Public Shared Function GetSerialNumberFromNumber(ByVal serieDettaglioRow As DataRow, _
                                                     ByVal number As Integer) As String
        Return CStr(serieDettaglioRow("Prefisso")) & number.ToString("0".PadLeft(CInt(serieDettaglioRow("NumeroCifre")), "0"c))
    End Function

    Public Shared Sub SetSerialNumber(ByVal database As Vellelio.Data.FdDatabase, _
                                      ByVal datasetDestination As DataSet, _
                                      ByVal serie As String, _
                                      ByVal serialNumber As String, _
                                      Optional ByVal checkSequenza As Boolean = True)

        Dim rowSerieDettaglio As DataRow
        Dim numeroSerie As Integer

        ' vwSerieDettaglio must already hold a row for serie, otherwise the (0) index throws. The
        ' first matching row supplies NumeroCifre and Progressivo.
        rowSerieDettaglio = datasetDestination.Tables("vwSerieDettaglio").Select("Serie = " & Shortcut.TraApici(serie, "'", "'", True))(0)
        numeroSerie = GetNumericFromSerialNumber(rowSerieDettaglio, serialNumber)

        ' The row is read again from the database by (serie, Progressivo), so the sequence check
        ' compares against the stored value and not against the copy held since the number was
        ' generated.
        rowSerieDettaglio = database.Read(datasetDestination.Tables("vwSerieDettaglio"), _
                                          New Object() {serie, rowSerieDettaglio("Progressivo")})
        If rowSerieDettaglio Is Nothing Then
            MsgBox.Stop(Nothing, "La serie in uso non è più stata trovata!" & Shortcut.TraApici(serie, "'", "'", True), "Errore in aggiornamento numero serie", True)
        Else
            If checkSequenza Then
                ' The stored last number must be exactly one below the number being saved: saving
                ' 42 needs 41 in the database. A NULL stored value also fails the check.
                If rowSerieDettaglio.IsNull("UltimoNumeroUsato") OrElse _
                   CInt(rowSerieDettaglio("UltimoNumeroUsato")) <> numeroSerie - 1 Then
                    MsgBox.Stop(Nothing, "Il numero di serie non è più valido a causa di un inserimento da parte di un altro programma." & Shortcut.CrLf & "(impossibile proseguire correttamente)", "Errore in aggiornamento numero serie", True)
                End If
            End If
        End If
        ' Only the in-memory row is changed; nothing is committed in this method.
        rowSerieDettaglio.Item("UltimoNumeroUsato") = numeroSerie

    End Sub

    Public Shared Function GetNumericFromSerialNumber(ByVal rowSerieDettaglio As DataRow, _
                                                      ByVal serialNumber As String) As Integer
        ' This takes the last NumeroCifre characters, so the prefix length does not matter:
        ' "FV00042" with NumeroCifre 5 gives 42. A string shorter than NumeroCifre makes Substring
        ' throw.
        Return CInt(serialNumber.Substring(serialNumber.Length - CInt(rowSerieDettaglio("NumeroCifre"))))
    End Function
#End Region

#Region " Funzioni di lettura "
    ''' <summary>
    ''' Crea il filtro su chiave primaria per la tabella specificata
    ''' </summary>
    ''' <param name="datasetDestination">Dataset di destinazione da filtrare</param>
    ''' <param name="tableName">Tabella che contiene la chiave primaria</param>
    ''' <param name="pk">value di Ogni colonna che compone la chiave</param>
    Private Shared Function GetPrimaryKeyFilter(ByVal datasetDestination As DataSet, ByVal tableName As String, ByVal pk() As Object) As String
        ' This builds "Col = 'value'" terms joined by AND, in the order of the table's PrimaryKey
        ' columns, and quotes every value as text. pk may be shorter than the key, and Nothing
        ' entries are skipped, which gives a partial-key filter. If every entry is Nothing the
        ' result is an empty string.
        Dim filter As New Text.StringBuilder

        For index As Integer = 0 To datasetDestination.Tables(tableName).PrimaryKey.Length - 1
            If Not index > pk.Length - 1 Then
                If Not pk(index) Is Nothing Then
                    filter.Append(datasetDestination.Tables(tableName).PrimaryKey(index).ColumnName & " = '" & Replace(pk(index).ToString, "'", "''") & "'")
                    filter.Append(" AND ")
                End If

            Else
                Exit For
            End If
        Next

        ' This removes the trailing "AND " (4 characters) and leaves a space. Key (Serie,
        ' Progressivo) with {"FV", 3} gives "Serie = 'FV' AND Progressivo = '3' ".
        If filter.Length > 0 Then
            'Viene eliminato l'ultimo AND
            filter.Remove(filter.Length - 4, 4)
        End If

        Return filter.ToString
    End Function


    ''' <summary>
    ''' Restituisce la record con la chiave cercata
    ''' </summary>
    ''' <param name="additionalFilter">Filtro aggiuntivo da apporre alla chiave primaria</param>
    ''' <param name="mantainOldValuesOnFail">Indica se i dati devono essere preservati in caso di fallimento della lettura</param>
    Public Shared Function LoadByPrimaryKey(ByVal database As Vellelio.Data.FdDatabase, _
                                             ByVal datasetDestination As DataSet, _
                                             ByVal tableName As String, _
                                             ByVal pk() As Object, _
                                             ByVal additionalFilter As String, _
                                             ByVal mantainOldValuesOnFail As Boolean) As Integer

        Dim strFilter As String

        'Creo il filtro sulla chiave primaria
        strFilter = GetPrimaryKeyFilter(datasetDestination, tableName, pk)

        ' With no key terms the additional filter is used alone. If that is empty too, the whole
        ' table is loaded.
        If strFilter.Length = 0 Then
            'Propago eventuale filtro aggiuntivo
            strFilter = additionalFilter
        Else
            If additionalFilter <> "" Then strFilter &= " AND " & additionalFilter
        End If

        Return LoadByFilter(database, datasetDestination, tableName, mantainOldValuesOnFail, strFilter)
    End Function

    ''' <summary>
    ''' Esegue la ricerca nella tabella specificata e carica nel dataset specificato solo le righe che rispettano il criterio dato.
    ''' </summary>
    ''' <param name="database">Database sul quale eseguire la ricerca</param>
    ''' <param name="datasetDestination">Dataset sul quale caricare le informazioni</param>
    ''' <param name="tableName">Nome della tabella sulla quale eseguire l'interrogazione</param>
    ''' <param name="filterExpression">Filtro di ricerca</param>
    ''' <param name="sortExpression">Espressione da applicare per ordinare i dati letti."MyCol1 ASC,MycCol2 DESC"</param>
    ''' <param name="mantainOldValuesOnFail">Indica se i dati devono essere preservati in caso di fallimento della lettura</param>
    ''' <returns>Restituisce il numero di righe lette</returns>
    Public Shared Function LoadByFilter(ByVal database As Vellelio.Data.FdDatabase, _
                                        ByVal datasetDestination As DataSet, _
                                        ByVal tableName As String, _
                                        ByVal mantainOldValuesOnFail As Boolean, _
                                        ByVal filterExpression As String, _
                                        ByVal sortExpression As String) As Integer
        Dim dtbDestinazione As DataTable

        ' With mantainOldValuesOnFail, rows are read into an empty clone and merged into the
        ' dataset only if at least one row came back. Otherwise the table keeps its current rows.
        ' Without the flag the load goes straight into the dataset table.
        If mantainOldValuesOnFail Then
            dtbDestinazione = datasetDestination.Tables(tableName).Clone
        Else
            dtbDestinazione = datasetDestination.Tables(tableName)
        End If

        If LoadByFilter(database, dtbDestinazione, filterExpression.ToString, sortExpression) > 0 Then
            If dtbDestinazione IsNot datasetDestination.Tables(tableName) Then
                datasetDestination.Tables(tableName).Clear()
                datasetDestination.Merge(dtbDestinazione)
            End If
        End If

        ' This returns the row count of the table that was loaded into. With the clone it is the
        ' number of rows read, so it is 0 on no match even though the old rows remain.
        Return dtbDestinazione.Rows.Count
    End Function

    ''' <summary>
    ''' Esegue la ricerca nella tabella specificata e carica nel dataset specificato solo le righe che rispettano il criterio dato.
    ''' </summary>
    ''' <param name="database">Database sul quale eseguire la ricerca</param>
    ''' <param name="datasetDestination">Dataset sul quale caricare le informazioni</param>
    ''' <param name="tableName">Nome della tabella sulla quale eseguire l'interrogazione</param>
    ''' <param name="filterExpression">Filtro di ricerca</param>
    ''' <param name="mantainOldValuesOnFail">Indica se i dati devono essere preservati in caso di fallimento della lettura</param>
    ''' <returns>Restituisce il numero di righe lette</returns>
    Public Shared Function LoadByFilter(ByVal database As Vellelio.Data.FdDatabase, _
                                        ByVal datasetDestination As DataSet, _
                                        ByVal tableName As String, _
                                        ByVal mantainOldValuesOnFail As Boolean, _
                                        ByVal filterExpression As String) As Integer
        Return LoadByFilter(database, datasetDestination, tableName, mantainOldValuesOnFail, filterExpression, String.Empty)
    End Function

    ''' <summary>
    ''' Esegue la ricerca nella tabella specificata e carica nel dataset specificato tutte le righe.
    ''' </summary>
    ''' <param name="database">Database sul quale eseguire la ricerca</param>
    ''' <param name="datasetDestination">Dataset sul quale caricare le informazioni</param>
    ''' <param name="tableName">Nome della tabella sulla quale eseguire l'interrogazione</param>
    ''' <param name="mantainOldValuesOnFail">Indica se i dati devono essere preservati in caso di fallimento della lettura</param>
    ''' <returns>Restituisce il numero di righe lette</returns>
    Public Shared Function LoadByFilter(ByVal database As Vellelio.Data.FdDatabase, _
                                        ByVal datasetDestination As DataSet, _
                                        ByVal tableName As String, _
                                        ByVal mantainOldValuesOnFail As Boolean) As Integer
        Return LoadByFilter(database, datasetDestination, tableName, mantainOldValuesOnFail, String.Empty, String.Empty)
    End Function

    ''' <summary>
    ''' Esegue la ricerca nella tabella specificata e carica nel datable specificato.
    ''' </summary>
    ''' <param name="database">Database sul quale eseguire la ricerca</param>
    ''' <param name="table">Datable nel quale caricare le informazioni dopo averlo resettato</param>
    ''' <returns>Restituisce il numero di righe lette</returns>
    Public Shared Function LoadByFilter(ByVal database As Vellelio.Data.FdDatabase, _
                                        ByVal table As DataTable) As Integer
        Return LoadByFilter(database, table, String.Empty, String.Empty)
    End Function

    ''' <summary>
    ''' Esegue la ricerca nella tabella specificata e carica nel datable specificato le righe che soddisfano il filtro indicato.
    ''' </summary>
    ''' <param name="database">Database sul quale eseguire la ricerca</param>
    ''' <param name="table">Datable nel quale caricare le informazioni dopo averlo resettato</param>
    ''' <param name="filterExpression">Filtro di ricerca</param>
    Public Shared Function LoadByFilter(ByVal database As Vellelio.Data.FdDatabase, _
                                        ByVal table As DataTable, _
                                        ByVal filterExpression As String) As Integer
        Return LoadByFilter(database, table, filterExpression, String.Empty)
    End Function

    ''' <summary>
    ''' Esegue la ricerca nella tabella specificata e carica nel datable specificato le righe che soddisfano il filtro indicato.
    ''' </summary>
    ''' <param name="database">Database sul quale eseguire la ricerca</param>
    ''' <param name="table">Datable nel quale caricare le informazioni dopo averlo resettato</param>
    ''' <param name="filterExpression">Filtro di ricerca</param>
    ''' <param name="sortExpression">Espressione da applicare per ordinare i dati letti."MyCol1 ASC,MycCol2 DESC"</param>
    ''' <returns>Restituisce il numero di righe lette</returns>
    Public Shared Function LoadByFilter(ByVal database As Vellelio.Data.FdDatabase, _
                                        ByVal table As DataTable, _
                                        ByVal filterExpression As String, _
                                        ByVal sortExpression As String) As Integer
        Dim filter As New Text.StringBuilder

        ' The filter from GetFilter_Auto_CancellatoColumn always comes first. Either part may be
        ' empty, and AND is added only when both are present.
        filter.Append(Vellelio.UI.Common.Base.GetFilter_Auto_CancellatoColumn(table))

        If filter.Length > 0 AndAlso filterExpression <> "" Then
            filter.Append(" AND " & filterExpression)
        ElseIf filterExpression <> "" Then
            filter.Append(filterExpression)
        End If

        Return database.Load(table, filter.ToString, sortExpression)

    End Function
    ''' <summary>
    ''' trova una riga sul database e sul datasource a seconda della chiave primaria
    ''' </summary>
    ''' <param name="database">indica il database</param>
    ''' <param name="datasetDestination">indica il dataset passata per verificare che vi è nello strutture e del datasorce della tabella e car strutture</param>
    ''' <param name="tableName">indica il nome della tabella verso il dataset</param>
    ''' <param name="pk">indica le colonne presenti sulla chiave primaraia che dovranno essere verificate e lette sulla tabella della base dati</param>
    ''' <param name="additionalFilter">un filtro aggiuntivo alla chiamata di lettura della tabella, questo vuol dire che se avviene una chiave primaria come ricerca potrebbe trovare di più record perchè il filtro è aggiuntivo e restringe i punto richiesti sulla chiave primaria</param>
    ''' <returns>True se esiste almeno un record che soddisfa il filtro</returns>
    ''' <remarks>in base ai valori del parametro pk (che può essere formato da una colonna o più colonne della tabella in questione) crea il filtro da applicare nella funzione ExistRow
    ''' Tale parametro è obbligatorio</remarks>
    Public Shared Function ExistRow(ByVal database As Vellelio.Data.FdDatabase, _
                                    ByVal datasetDestination As DataSet, _
                                    ByVal tableName As String, _
                                    ByVal pk() As Object, _
                                    ByVal additionalFilter As String) As Boolean


        Dim strFilter As String

        'Creo il filtro sulla chiave primaria
        strFilter = GetPrimaryKeyFilter(datasetDestination, tableName, pk)

        ' A key filter is mandatory, so the check cannot turn into "the table has any row".
        If strFilter = String.Empty Then
            Throw New ApplicationException("Utilizzo errato della funzione 'ExistRow'. Necessario impostare una chiave primaria.")
        End If

        If additionalFilter <> String.Empty Then strFilter &= " AND " & additionalFilter

        Return ExistRow(database, datasetDestination, tableName, strFilter)
    End Function

    ''' <summary>
    ''' Verifica se esiste almeno un record nella tabella in db
    ''' </summary>
    ''' <param name="database">Database dove cercare il record</param>
    ''' <param name="datasetDestination">Oggetto DataSet</param>
    ''' <param name="tableName">Tabella dove cercare il record</param>
    ''' <param name="filter">Filtro di ricerca</param>
    ''' <returns>bool</returns>
    ''' <remarks>
    ''' Generalmente usata come routine di controllo se esiste o meno un determinato dato.
    ''' Il filtro in questo caso è obbligatorio considerato che in una tabella esistente ne esiste sempre almeno un record.
    ''' </remarks>
    Public Shared Function ExistRow(ByVal database As Vellelio.Data.FdDatabase, _
                                ByVal datasetDestination As DataSet, _
                                ByVal tableName As String, _
                                ByVal filter As String) As Boolean

        Dim cmd As New Vellelio.Data.FdScalar(database)
        cmd.CommandText = "SELECT * FROM " & tableName

        If filter = String.Empty Then
            Throw New ApplicationException("Utilizzo errato della funzione 'ExistRow'. Necessario impostare un filtro.")
        End If

        cmd.CommandText &= " WHERE " & filter

        ' The result is True when the scalar query returns anything other than Nothing. tableName
        ' and filter are inserted into the SQL as given.
        Return Not cmd.Execute Is Nothing

    End Function

#End Region

#Region " Document Status "

    ''' <summary>
    ''' Esegue la ricerca degli status per il tipo e l'utilizzo indicato. I dati letti sono caricati in <see cref="dataSetDestination"/> e l'ordine con il quale vengono
    ''' letti i dati è definito da <see cref="sortOrder"/>.
    ''' </summary>
    ''' <param name="database">Datbase da utilizzare per la lettura</param>
    ''' <param name="dataSetDestination">Dataset di destinazione</param>
    ''' <param name="tipoStatus">Tipo di status da leggere</param>
    ''' <param name="utilizzo">
    ''' Utilizzo di documento per il quale si vogliono leggere gli status. E' necessario impostare un valore per questo parametro perchè
    ''' la chiamata a <see cref="LoadDocumentStatusesPerTipo"/> verrà fatta al momento dell'associazione degli status in via del tutto automatica.
    ''' </param>
    ''' <param name="sortOrder">Ordine con il quale caricare gli status</param>
    ''' <returns>Restituisce il numero di status letti</returns>
    Public Shared Function LoadDocumentStatusesPerTipo(ByVal database As Vellelio.Data.FdDatabase, _
                                                       ByVal dataSetDestination As DataSet, _
                                                       ByVal tipoStatus As String, _
                                                       ByVal utilizzo As String, _
                                                       Optional ByVal sortOrder As String = "") As Integer

        Dim filter As System.Text.StringBuilder
        Dim rowCount As Integer

        filter = New System.Text.StringBuilder

        filter.Append("Tipo")
        filter.Append(" = '" & Replace(tipoStatus, "'", "''") & "' AND ")
        filter.Append("SerieUtilizzo")
        filter.Append(" = '" & Replace(utilizzo, "'", "''") & "'")

        ' Statuses are loaded directly into vwDocAllStatus, since mantainOldValuesOnFail is False.
        ' An empty result is reported with MsgBox.Stop.
        rowCount = LoadByFilter(database, dataSetDestination, "vwDocAllStatus", False, filter.ToString, sortOrder)

        If rowCount = 0 Then
            MsgBox.Stop(Nothing, Shortcut.Traduci("Non è stato trovato alcuno status per il tipo '{0}'", tipoStatus), True)
        End If

        Return rowCount
    End Function

    ''' <summary>
    ''' Ritorna il codice status relativo al primo record, relativo al tipo dato caricato dalla chiamata a 
    ''' <see cref="LoadDocumentStatusesPerTipo"/> per il tipo richiesto.
    ''' </summary>
    ''' <param name="database">Datbase da utilizzare per la lettura</param>
    ''' <param name="dataSetDestination">Dataset di destinazione</param>
    ''' <param name="tipoStatus">Tipo di status da leggere</param>
    ''' <param name="utilizzo">
    ''' Utilizzo di documento per il quale si vogliono leggere gli status. E' necessario impostare un valore per questo parametro perchè
    ''' la chiamata a <see cref="LoadDocumentStatusesPerTipo"/> verrà fatta al momento dell'associazione degli status in via del tutto automatica.
    ''' </param>
    ''' <param name="sortOrder">Ordine con il quale caricare gli status</param>
    Public Shared Function GetDocumentFirstStatusPerTipo(ByVal database As Vellelio.Data.FdDatabase, _
                                                         ByVal dataSetDestination As DataSet, _
                                                         ByVal tipoStatus As String, _
                                                         ByVal utilizzo As String, _
                                                         Optional ByVal sortOrder As String = "") As String

        LoadDocumentStatusesPerTipo(database, dataSetDestination, tipoStatus, utilizzo, sortOrder)

        ' Which row comes first depends on sortOrder; with the default empty sort it follows the
        ' order of the load. At least one status row must have been read.
        Return dataSetDestination.Tables("vwDocAllStatus").Rows(0)("Status").ToString
    End Function


#End Region

#Region " Esercizio contabile "

    ''' <summary>
    ''' This returns -1 when no fiscal year contains data. When several do, an error is shown and
    ''' the first row read is used.
    ''' </summary>
    Public Shared Function EsercizioContabileGetEsercizio(ByVal database As Vellelio.Data.FdDatabase, ByVal data As DateTime) As Integer

        Dim EserciziContabili As DataTable = Nothing
        Dim esercizio = 0


        EserciziContabili = New DataTable("EserciziContabili")
        database.Load(EserciziContabili, _
                            Shortcut.TraApici(data.ToString(Vellelio.Configuration.Env.SQLDateFormat), "'", "'", True) & "BETWEEN Dal AND Al")


        If EserciziContabili.Rows.Count = 0 Then
            EserciziContabili.Dispose()
            EserciziContabili = Nothing
            Return -1
        End If

        If EserciziContabili.Rows.Count > 1 Then
            MsgBox.Error(Nothing, "La data " + data.ToString("dd-MM-yyyy") + " appartiene a più di un esercizio contabile", False)
        End If

        esercizio = CInt(EserciziContabili.Rows(0)("Esercizio"))

        EserciziContabili.Dispose()
        EserciziContabili = Nothing

        Return esercizio

    End Function

    Public Shared Function EsercizioContabileGetEsercizio(ByVal db As VellelioCommerce.DB.AdDBVellelioCommerce, ByVal data As DateTime) As Integer

        ' This follows the same rules as the overload above: -1 when no fiscal year matches, and
        ' the first row when several do.
        db.EserciziContabili.Load(Shortcut.TraApici(data.ToString(Vellelio.Configuration.Env.SQLDateFormat), "'", "'", True) & "BETWEEN Dal AND Al")

        If db.EserciziContabili.Table.Rows.Count = 0 Then
            Return -1
        End If

        If db.EserciziContabili.Table.Rows.Count > 1 Then
            MsgBox.Error(Nothing, "La data " + data.ToString("dd-MM-yyyy") + " appartiene a più di un esercizio contabile", False)
        End If

        db.EserciziContabili.MoveAt(0)
        Return db.EserciziContabili.Row.Esercizio

    End Function


    ''' <summary>
    ''' Controlla se un esercizio è compreso in una data.
    ''' </summary>
    Public Shared Function EsercizioContabileCheck(ByVal database As Vellelio.Data.FdDatabase, ByVal esercizio As Integer, ByVal data As DateTime) As Boolean

        Dim EserciziContabili As DataTable = Nothing
        Dim esercizio_rowEsercizio As DataRow

        EserciziContabili = New DataTable("EserciziContabili")
        database.Load(EserciziContabili, "Esercizio = " & esercizio)

        ' A missing year gives False after an error message.
        If EserciziContabili.Rows.Count = 0 Then
            MsgBox.Error(Nothing, "L'esercizio " + esercizio.ToString + " non esiste nell'archivio 'EserciziContabili'", False)
            EserciziContabili.Dispose()
            EserciziContabili = Nothing
            Return False
        End If


        esercizio_rowEsercizio = EserciziContabili.Rows(0)

        ' The comparison includes the time of day. A data later than midnight on the Al day counts
        ' as outside when Al holds only a date.
        If CDate(esercizio_rowEsercizio("Dal")) <= data And _
           CDate(esercizio_rowEsercizio("Al")) >= data Then

            EserciziContabili.Dispose()
            EserciziContabili = Nothing

            Return True

        End If

        EserciziContabili.Dispose()
        EserciziContabili = Nothing

        Return False


    End Function


    ''' <summary>
    ''' Controlla se un esercizio è compreso in una data.
    ''' </summary>
    ''' <param name="db">AdDBVellelioCommerce</param>
    Public Shared Function EsercizioContabileCheck(ByVal db As VellelioCommerce.DB.AdDBVellelioCommerce, ByVal esercizio As Integer, ByVal data As DateTime) As Boolean

        If Not db.EserciziContabili.Read(esercizio) Then
            MsgBox.Error(Nothing, "L'esercizio " + esercizio.ToString + " non esiste nell'archivio 'EserciziContabili'", False)
            Return False
        End If

        If db.EserciziContabili.Row.Dal <= data And _
           db.EserciziContabili.Row.Al >= data Then

            Return True

        End If

        Return False


    End Function

    ''' <summary>
    ''' Determina se un esercizio è stato chiuso
    ''' </summary>
    Public Shared Function EsercizioContabileChiuso(ByVal database As Vellelio.Data.FdDatabase, ByVal esercizio As Integer) As Boolean

        Dim EserciziContabili As DataTable = Nothing
        Dim esercizio_rowEsercizio As DataRow
        Dim esercizioContabile_Chiuso = False

        EserciziContabili = New DataTable("EserciziContabili")
        database.Load(EserciziContabili, "Esercizio = " & esercizio)

        ' A missing year is reported and treated as not closed (False).
        If EserciziContabili.Rows.Count = 0 Then
            MsgBox.Error(Nothing, "L'esercizio " + esercizio.ToString + " non esiste nell'archivio 'EserciziContabili'", False)
            EserciziContabili.Dispose()
            EserciziContabili = Nothing
            Return False
        End If

        esercizio_rowEsercizio = EserciziContabili.Rows(0)
        esercizioContabile_Chiuso = CBool(esercizio_rowEsercizio("Chiuso"))

        EserciziContabili.Dispose()
        EserciziContabili = Nothing

        Return esercizioContabile_Chiuso

    End Function

    ''' <summary>
    ''' Determina se un esercizio è stato chiuso
    ''' </summary>
    ''' <param name="db">AdDBVellelioCommerce</param>
    Public Shared Function EsercizioContabileChiuso(ByVal db As VellelioCommerce.DB.AdDBVellelioCommerce, ByVal esercizio As Integer) As Boolean

        If Not db.EserciziContabili.Read(esercizio) Then
            MsgBox.Error(Nothing, "L'esercizio " + esercizio.ToString + " non esiste nell'archivio 'EserciziContabili'", False)
            Return False
        End If

        Return db.EserciziContabili.Row.Chiuso

    End Function

    ''' <summary>
    ''' Ritorna la data iniziale dell'esercizio contabile.
    ''' </summary>
    Public Shared Function EsercizioContabileInizio(ByVal database As Vellelio.Data.FdDatabase, ByVal esercizio As Integer) As DateTime

        Dim EserciziContabili As DataTable = Nothing
        Dim esercizio_rowEsercizio As DataRow
        Dim dataInizioEsercizio As DateTime

        EserciziContabili = New DataTable("EserciziContabili")
        database.Load(EserciziContabili, "Esercizio = " & esercizio)

        ' Date.MinValue marks a missing year.
        If EserciziContabili.Rows.Count = 0 Then
            MsgBox.Error(Nothing, "L'esercizio " + esercizio.ToString + " non esiste nell'archivio 'EserciziContabili'", False)

            EserciziContabili.Dispose()
            EserciziContabili = Nothing

            Return Date.MinValue
        End If

        esercizio_rowEsercizio = EserciziContabili.Rows(0)
        dataInizioEsercizio = CDate(esercizio_rowEsercizio("Dal"))

        EserciziContabili.Dispose()
        EserciziContabili = Nothing

        Return dataInizioEsercizio

    End Function

    ''' <summary>
    ''' Ritorna la data iniziale dell'esercizio contabile.
    ''' </summary>
    ''' <param name="db">AdDBVellelioCommerce</param>
    Public Shared Function EsercizioContabileInizio(ByVal db As VellelioCommerce.DB.AdDBVellelioCommerce, ByVal esercizio As Integer) As DateTime

        If Not db.EserciziContabili.Read(esercizio) Then
            MsgBox.Error(Nothing, "L'esercizio " + esercizio.ToString + " non esiste nell'archivio 'EserciziContabili'", False)
            Return Date.MinValue
        End If

        Return db.EserciziContabili.Row.Dal

    End Function

    ''' <summary>
    ''' Ritorna la data finale dell'esercizio contabile.
    ''' </summary>
    Public Shared Function EsercizioContabileFine(ByVal database As Vellelio.Data.FdDatabase, ByVal esercizio As Integer) As DateTime

        Dim EserciziContabili As DataTable = Nothing
        Dim esercizio_rowEsercizio As DataRow
        Dim dataFineEsercizio As DateTime

        EserciziContabili = New DataTable("EserciziContabili")
        database.Load(EserciziContabili, "Esercizio = " & esercizio)

        ' Date.MinValue marks a missing year.
        If EserciziContabili.Rows.Count = 0 Then
            MsgBox.Error(Nothing, "L'esercizio " + esercizio.ToString + " non esiste nell'archivio 'EserciziContabili'", False)

            EserciziContabili.Dispose()
            EserciziContabili = Nothing

            Return Date.MinValue
        End If

        esercizio_rowEsercizio = EserciziContabili.Rows(0)
        dataFineEsercizio = CDate(esercizio_rowEsercizio("Al"))

        EserciziContabili.Dispose()
        EserciziContabili = Nothing

        Return dataFineEsercizio

    End Function

    ''' <summary>
    ''' Ritorna la data finale dell'esercizio contabile.
    ''' </summary>
    ''' <param name="db">AdDBVellelioCommerce</param>
    Public Shared Function EsercizioContabileFine(ByVal db As VellelioCommerce.DB.AdDBVellelioCommerce, ByVal esercizio As Integer) As DateTime

        If Not db.EserciziContabili.Read(esercizio) Then
            MsgBox.Error(Nothing, "L'esercizio " + esercizio.ToString + " non esiste nell'archivio 'EserciziContabili'", False)
            Return Date.MinValue
        End If

        Return db.EserciziContabili.Row.Al

    End Function

    ''' <summary>
    ''' Ritorna le date di inizio e fine dell'esercizio contabile contenente la data di riferimento.
    ''' </summary>
    ''' <param name="dataIniziale">Valore passato per riferimento che contiene la data iniziale dell'esercizio in cui è compresa la data di riferimento.</param>
    ''' <param name="dataFinale">Valore passato per riferimento che contiene la data finale dell'esercizio contabile in cui è compresa la data di riferimento.</param>
    ''' <param name="stopApplicationOnerror">Indica se deve essere generato un errore bloccante.</param>
    ''' <returns>Se true, le date sono state ricavate correttamente. In caso di errore, stopApplicationOnerror determina se deve essere terminata l'applicazione o meno.</returns>
    Public Shared Function EsercizioContabileGetDateInizioFineFromData(ByVal database As Vellelio.Data.FdDatabase, _
                                                                    ByVal dataDiRiferimento As Date, _
                                                                    ByRef dataIniziale As Date, _
                                                                    ByRef dataFinale As Date, _
                                                                    Optional ByVal stopApplicationOnerror As Boolean = False) As Boolean
        Dim qui As Vellelio.Data.FdQuery

        qui = New Vellelio.Data.FdQuery(database)

        qui.CommandText = "SELECT "
        qui.CommandText &= " Dal, Al "
        qui.CommandText &= " FROM EserciziContabili "
        qui.CommandText &= " WHERE " & Shortcut.TraApici(dataDiRiferimento.ToString(Vellelio.Configuration.Env.SQLDateFormat)) & "BETWEEN Dal AND Al"
        qui.Execute()

        ' Exactly one fiscal year must contain the date. On failure dataIniziale and dataFinale
        ' are left unchanged, and with stopApplicationOnerror the process exits with code 1.
        If qui.Count = 0 Then
            MsgBox_Fatto.Warning(Nothing, "Nella tabella 'EserciziContabili' nessun esercizio contabile comprende la data " & dataDiRiferimento.ToShortDateString, False)
            If stopApplicationOnerror Then
                System.Environment.Exit(1)
            End If
            qui.Dispose()
            Return False
        ElseIf qui.Count > 1 Then
            MsgBox_Fatto.Warning(Nothing, "Nella tabella 'EserciziContabili' c'è più di un esercizio contabile che comprende la data " & dataDiRiferimento.ToShortDateString, False)
            If stopApplicationOnerror Then
                System.Environment.Exit(1)
            End If
            qui.Dispose()
            Return False
        End If

        qui.MoveAt(0)
        dataIniziale = qui.Row("Dal")
        dataFinale = qui.Row("Al")
        qui.Dispose()

        Return True

    End Function
#End Region

#Region " Logo "

    ''' <summary>
    ''' Ritorna il logo su carta A4 (proporzione 1:9.10) presente in VellelioFilesBinary, in primis cercando quello specifico per l'utente corrente 
    ''' e in secundis di default.
    ''' La riga cercata per l'utente viene recuperata in base al valore impostato nella tabella 'Parametri'
    ''' </summary>
    ''' <param name="db">AdDBVellelioCommerce</param>
    ''' <param name="silenzioso">Indica se deve essere visualizzato un messaggio in caso non sia stato trovato nessun file.</param>
    Public Shared Function GetLogoTopA4(ByVal db As AdDBVellelioCommerce, Optional ByVal silenzioso As Boolean = True) As Byte()

        Return GetLogo(db, Parameters.Ditta.GetCategoryName, "Nome del file di logo su carta A4 (proporzione 1:9.10)", silenzioso)

    End Function

    ''' <summary>
    ''' Ritorna il contenuto dell'immagine in VellelioFilesBinary cercandola in primis cercando quella specifica per l'utente corrente 
    ''' e in secundis di default.
    ''' </summary>
    ''' <param name="categoryName">Nome della categoria/sheda nella tabella Parametri</param>
    ''' <param name="parameterName">Nome del parametro presente in categoryName nella tabella Parametri</param>
    ''' <param name="db">AdDBVellelioCommerce</param>
    ''' <param name="silenzioso">Indica se deve essere visualizzato un messaggio in caso non sia stato trovato nessun file.</param>
    Public Shared Function GetLogo(ByVal db As AdDBVellelioCommerce, ByVal categoryName As String, ByVal parameterName As String, Optional ByVal silenzioso As Boolean = True) As Byte()
        Dim nomeLogo As String

        ' The logo name is itself a parameter, resolved for the current deposito and workstation.
        nomeLogo = Parameters.GetString(db.Database, db.Parametri.Table, categoryName, parameterName, Env.Deposito, Env.Postazione)

        Return GetLogo(db, nomeLogo, silenzioso)

    End Function

    ''' <summary>
    ''' Ritorna il contenuto binario dell'immagine richiesta cercandola in primis cercando quella specifica per l'utente corrente 
    ''' e in secundis di default.
    ''' </summary>
    ''' <param name="nomeLogo">Nome del logo da utilizzare</param>
    ''' <param name="db">AdDBVellelioCommerce</param>
    ''' <param name="silenzioso">Indica se deve essere visualizzato un messaggio in caso non sia stato trovato nessun file.</param>
    Public Shared Function GetLogo(ByVal db As AdDBVellelioCommerce, ByVal nomeLogo As String, Optional ByVal silenzioso As Boolean = True) As Byte()

        ' The lookup order is the current deposito and workstation, then the deposito with
        ' "Sistema", then deposito -1 with "Sistema". The first match wins.
        If db.VellelioFilesBinary.Read("Loghi", nomeLogo, Env.Deposito, Env.Postazione) Then

            'Lavoro con il logo specifico per utente
            Return db.VellelioFilesBinary.Row.Dati

        ElseIf db.VellelioFilesBinary.Read("Loghi", nomeLogo, Env.Deposito, "Sistema") Then

            'Lavoro con il logo in base al deposito
            Return db.VellelioFilesBinary.Row.Dati

        ElseIf db.VellelioFilesBinary.Read("Loghi", nomeLogo, -1, "Sistema") Then

            'Lavoro con il logo globale
            Return db.VellelioFilesBinary.Row.Dati
        Else
            If Not silenzioso Then
                MsgBox.Warning(Nothing, "Il file contenete il logo" & Shortcut.TraApici(nomeLogo, "'", "'", True) & "non è presente nella tabella 'VellelioFilesBinary'. Il sistema prosegue con il logo in bianco", False)
            End If
            ' When no logo is found the result is an empty array, never Nothing, so callers can
            ' use it as a blank logo.
            Return New Byte() {}
        End If

    End Function

#End Region

    Public Shared Function GetGiacenza(ByVal database As Vellelio.Data.FdDatabase, ByVal produttore As String, ByVal articolo As String, ByVal dataInizio As Date, ByVal dataFine As Date) As Decimal

        Const MESSAGE_ERROR_GROUP_BY_NOT_FOUND As String = "Nella funzione 'GetGiacenza' non è stata trovata la clausola 'GROUP BY' nella vista"

        'Utilizzati per formare la query della vista
        Dim fieldData As String
        Dim sql As String
        Dim filter As String
        Dim indexGroupBy As Integer

        'Utilizzata a mo di reference
        Dim view As String = FdvwMagazzinoGiacenzaSchema.GetTableName()

        Dim qui As Vellelio.Data.FdQuery = New Vellelio.Data.FdQuery(database)

        sql = Vellelio.UI.Common.Base.FdViewGetSqlScript(database, view)

        ' The search is case-sensitive on the upper-case text "GROUP BY ", so the view script must
        ' spell it that way.
        indexGroupBy = sql.IndexOf("GROUP BY ".ToUpper)
        If indexGroupBy = -1 Then
            MsgBox.Stop(Nothing, MESSAGE_ERROR_GROUP_BY_NOT_FOUND & Shortcut.TraApici(view), True)
        End If

        'Estraggo la data dalle righe di movimento
        fieldData = FdMagazzinoMovimentiSchema.GetTableName & "."

        'Creo il filtro
        filter = "WHERE "
        ' This WHERE is spliced in front of every "GROUP BY " in the view script, so the view must
        ' not already have a WHERE at that point. Columns are qualified with the movements table
        ' name, and both dates are inclusive.
        filter &= fieldData & FdMagazzinoMovimentiSchema.GetProduttoreColumnName & " = " & Shortcut.TraApici(produttore)
        filter &= " AND "
        filter &= fieldData & FdMagazzinoMovimentiSchema.GetArticoloColumnName & " = " & Shortcut.TraApici(articolo)
        filter &= " AND "
        filter &= fieldData & FdMagazzinoMovimentiSchema.GetDataColumnName & " BETWEEN " & Shortcut.TraApici(Vellelio.Configuration.Env.SQLDateToString(dataInizio))
        filter &= " AND " & Shortcut.TraApici(Vellelio.Configuration.Env.SQLDateToString(dataFine))

        'Inserisco il filtro nella vista
        sql = sql.Replace("GROUP BY ", filter & Shortcut.CrLf & "GROUP BY ")

        ' The filtered view script becomes a derived table, and its three columns are summed over
        ' all of its groups.
        qui.CommandText = " SELECT SUM(" & FdvwMagazzinoGiacenzaSchema.GetGiacenzaInizialeColumnName & ") AS GiacenzaIniziale "
        qui.CommandText &= " , SUM(" & FdvwMagazzinoGiacenzaSchema.GetEntrateColumnName & ") AS Entrate "
        qui.CommandText &= " , SUM(" & FdvwMagazzinoGiacenzaSchema.GetUsciteColumnName & ") AS Uscite "
        qui.CommandText &= " FROM ( "
        qui.CommandText &= sql
        qui.CommandText &= " ) AS " & view

        Dim giacenza As Decimal = 0
        If qui.Execute Then

            qui.MoveAt(0)

            Dim giacenzaIniziale As Decimal = 0
            Dim entrate As Decimal = 0
            Dim uscite As Decimal = 0

            ' A SUM over no rows gives NULL, which is read as 0 here.
            If Not qui.Table.Rows(0).IsNull("GiacenzaIniziale") Then giacenzaIniziale = qui.Row("GiacenzaIniziale")
            If Not qui.Table.Rows(0).IsNull("Entrate") Then entrate = qui.Row("Entrate")
            If Not qui.Table.Rows(0).IsNull("Uscite") Then uscite = qui.Row("Uscite")

            ' For example, an initial stock of 10, entries of 5 and exits of 3 give 12. When
            ' Execute fails the result stays 0.
            giacenza = giacenzaIniziale + entrate - uscite

        End If


        qui.Dispose()
        qui = Nothing

        Return giacenza

    End Function

    Public Shared Function ReadParameterArchiviazioneArchiviaSuSharePoint(ByVal database As Vellelio.Data.FdDatabase, ByVal tabellaParametri As DataTable, ByVal utilizzoDocumento As String) As Boolean
        ' The result starts at True, so a usage not listed below keeps archiving on. For a listed
        ' usage a missing parameter means False. Matching is exact and case-sensitive.
        Dim archiviaSharepoint As Boolean = True
        Dim utilizzoParametrizzato As Boolean = True

        Dim categoria As String = ""
        Dim parametro As String = ""

        'imposto le variabili categoria e parametro in funzione dell'utilizzo del documento
        'in categoria ci metto il nome della categoria dei documenti di testata (ordini, bolle, fatture e modelli)
        'in parametro ci metto la stringa "Archiviazione - Archivia su Sharepoint" da cercare sulla tabella parametri
        Select Case utilizzoDocumento
            Case "Ordini acquisto"
                categoria = Parameters.OrdiniAcquisto.GetCategoryName
                parametro = "Archiviazione - Archivia su Sharepoint"

            Case "Bolle acquisto"
                categoria = Parameters.BolleAcquisto.GetCategoryName
                parametro = "Archiviazione - Archivia su Sharepoint"

            Case "Fatture acquisto"
                categoria = Parameters.FattureAcquisto.GetCategoryName
                parametro = "Archiviazione - Archivia su Sharepoint"

            Case "Modelli acquisto"
                categoria = Parameters.ModelliAcquisto.GetCategoryName
                parametro = "Archiviazione - Archivia su Sharepoint"

            Case "Ordini vendita"
                categoria = Parameters.OrdiniVendita.GetCategoryName
                parametro = "Archiviazione - Archivia su Sharepoint"

            Case "Bolle vendita"
                categoria = Parameters.BolleVendita.GetCategoryName
                parametro = "Archiviazione - Archivia su Sharepoint"

            Case "Fatture vendita"
                categoria = Parameters.FattureVendita.GetCategoryName
                parametro = "Archiviazione - Archivia su Sharepoint"

            Case "Modelli vendita"
                categoria = Parameters.ModelliVendita.GetCategoryName
                parametro = "Archiviazione - Archivia su Sharepoint"

            Case Else
                utilizzoParametrizzato = False
        End Select

        'se la variabile utilizzoParametrizzato è true ho trovato la parametrizzazione che mi interessa e leggo i parametri nella tabella parametri
        If utilizzoParametrizzato Then
            Dim parametrizzazione As Object = Vellelio.Utilities.Parameters.GetOptionalObject(database, tabellaParametri, categoria, parametro, Env.Deposito, Env.Postazione, Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False, "")

            If Not parametrizzazione Is Nothing Then
                archiviaSharepoint = CBool(parametrizzazione)
            Else
                archiviaSharepoint = False
            End If

        End If

        Return archiviaSharepoint
    End Function

    Public Shared Sub VisualizzaDocumentoOriginale(ByVal database As Vellelio.Data.FdDatabase, ByVal tabellaParametri As DataTable, ByVal serie As String, ByVal numero As String)
        Dim strConn As String
        Dim dbName As String
        ' The connection string passed on is the one for the SelveLia database, not the
        ' database parameter.
        dbName = Vellelio.Configuration.DatabaseClass.GetDBName("SelveLia", True)
        strConn = Vellelio.Configuration.DatabaseClass.GetConnectionString(dbName)

        'trovo l'utilizzo dalla serie
        Dim utilizzo As String = GetUtilizzoPerSerie(database, serie)
        Dim archiviaSharepoint As Boolean

        ' A series with no usage (an empty string) stops here and nothing is shown.
        If utilizzo = "" Then
            Exit Sub
        End If

        'cerco se archivia su sharepoint
        archiviaSharepoint = ReadParameterArchiviazioneArchiviaSuSharePoint(database, tabellaParametri, utilizzo)

        'modifica per eliminare le 0001 dopo saggio e spazio
        If Ditta.codiceDitta = "0201 PriraRel Spa" Then
            ' For this company code, series not starting with "FV" are rebuilt from the number.
            ' The first 4 characters plus "0001" become the series, and the rest is padded to 6
            ' digits: numero "ABCD42" gives serie "ABCD0001" and numero "000042". numero needs at
            ' least 4 characters.
            If Not serie.ToUpper.StartsWith("FV") Then
                serie = numero.Substring(0, 4) + "0001"
                numero = numero.Substring(4).PadLeft(6, "0"c)
            End If
        End If

        'visualizzo il documento
        Vellelio.SharePoint.Etichette.VisualizzazioneClass.VisualizzaDocumenti(strConn, Vellelio.Configuration.Env.User.CurrentExecutionEnvironment.Name, serie, numero, archiviaSharepoint, False, Ditta.ArchiviazioneVisualizzaSempreFormAllegati)


    End Sub

    ''' <summary>
    ''' Controlla la validità del Codice Fiscale.
    ''' </summary>
    ''' <param name="codice">Codice da verificare.</param>
    ''' <param name="messaggio">Output: Messaggio restituito in base all'esito.</param>
    Public Shared Function CheckCodiceFiscale(ByVal codice As String, Optional ByRef messaggio As String = "") As Boolean
        Try

            Dim dispari As Integer '// somma dei valori dei caratteri
            Dim dp As Integer  '// resto della divisione per 26
            Dim buff As Char
            Dim i, j As Integer
            Dim c As Char '// Carattere di controllo 
            Dim c2 As Char

            Dim caratteri As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"

            Dim vDispari() As Integer = {0, _
                                        1, _
                                        2, _
                                        3, _
                                        4, _
                                        5, _
                                        6, _
                                        7, _
                                        8, _
                                        9, _
                                        0, _
                                        1, _
                                        2, _
                                        3, _
                                        4, _
                                        5, _
                                        6, _
                                        7, _
                                        8, _
                                        9, _
                                        10, _
                                        11, _
                                        12, _
                                        13, _
                                        14, _
                                        15, _
                                        16, _
                                        17, _
                                        18, _
                                        19, _
                                        20, _
                                        21, _
                                        22, _
                                        23, _
                                        24, _
                                        25}
            Dim vPari() As Integer = {1, _
                                        0, _
                                        5, _
                                        7, _
                                        9, _
                                        13, _
                                        15, _
                                        17, _
                                        19, _
                                        21, _
                                        1, _
                                        0, _
                                        5, _
                                        7, _
                                        9, _
                                        13, _
                                        15, _
                                        17, _
                                        19, _
                                        21, _
                                        2, _
                                        4, _
                                        18, _
                                        20, _
                                        11, _
                                        3, _
                                        6, _
                                        8, _
                                        12, _
                                        14, _
                                        16, _
                                        10, _
                                        22, _
                                        25, _
                                        24, _
                                        23}

            'CONTROLLA LA LUNGHEZZA DEL CODICE FISCALE
            If codice = String.Empty Then
                ' An empty or Nothing code returns True with an explanatory message, so a
                ' mandatory field has to be checked by the caller.
                messaggio = "Non è stato inserito nessun Codice Fiscale"
                Return True
            End If

            If Not codice.Length = 16 Then
                messaggio = "Il Codice Fiscale non è lungo 16 caratteri"
                Return False
            End If

            ' Upper-casing happens before the lookup, so lower-case input is accepted. Only a
            ' 16-character code reaches this point.
            codice = codice.ToUpper()

            '// calcolo del carattere di controllo
            dispari = 0
            ' Index i counts from 0, so this loop weighs the 1st, 3rd, ..., 15th characters with
            ' vPari. The next loop weighs the 2nd, 4th, ..., 14th with vDispari. The 16th
            ' character is the check character and is never summed.
            For i = 0 To codice.Length - 2 Step 2
                buff = codice.ToCharArray()(i)
                ' A character outside 0-9 and A-Z gives j = -1 and the array access throws. The
                ' Catch below passes the exception on to the caller instead of returning False.
                j = caratteri.IndexOf(buff)
                dispari += vPari(j)
            Next

            For i = 1 To codice.Length - 3 Step 2
                c2 = codice.ToCharArray()(i)
                j = caratteri.IndexOf(c2)
                dispari += vDispari(j)
            Next

            dp = dispari Mod 26
            ' Searching from index 10 skips the first ten entries of vDispari. From there the
            ' table holds 0 to 25 in order, so the index found is 10 + dp and caratteri turns it
            ' into a letter: dp 0 gives 'A', dp 25 gives 'Z'. The check character is therefore
            ' always a letter.
            i = Array.IndexOf(vDispari, dp, 10)
            c = caratteri.ToCharArray()(i)

            CheckCodiceFiscale = (c = codice.ToCharArray()(15))

            If CheckCodiceFiscale Then
                messaggio = "Il Codice Fiscale è corretto"
            Else
                messaggio = "Il Codice Fiscalenon è corretto"
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Controlla la validità della PartitaIva.
    ''' </summary>
    ''' <param name="numero">PartitaIva da verificare.</param>
    ''' <param name="messaggio">Output: Messaggio restituito in base all'esito.</param>
    Public Shared Function CheckPartitaIva(ByVal numero As String, Optional ByRef messaggio As String = "") As Boolean
        Try

            Dim sum As Integer
            Dim i As Integer
            Dim bs As Integer

            'CONTROLLA LA LUNGHEZZA DEL NUMERO
            If numero = String.Empty Then
                ' As with the fiscal code, an empty or Nothing value returns True.
                messaggio = "Non è stata inserita nessuna Partita IVA"
                Return True
            End If

            If Not numero.Length = 11 Then
                messaggio = "La Partita IVA non è lunga 11 caratteri"
                Return False
            End If

            'CONTROLLA SE I CARATTERI INSERITI SONO NUMERI
            If Not IsNumeric(numero) Then
                messaggio = "La Partita IVA non contiene solamente numeri"
                Return False
            End If

            sum = 0
            ' With 11 digits this visits indices 0, 2, ..., 10, which are the 1st, 3rd, ..., 11th
            ' digits, and adds them as they are.
            For i = 0 To numero.Length Step 2
                sum = sum + Val(numero.ToCharArray()(i))
            Next

            For i = 1 To numero.Length - 1 Step 2
                ' Digits at odd indices are doubled and reduced by 9 when above 9, so 7 becomes 14
                ' and then 5.
                bs = Val(numero.ToCharArray()(i)) * 2
                If bs > 9 Then
                    bs = bs - 9
                End If
                sum = sum + bs
            Next

            ' The number is valid when the total is a multiple of 10.
            CheckPartitaIva = ((sum Mod 10) = 0)

            If CheckPartitaIva Then
                messaggio = "La Partita IVA è corretta"
            Else
                messaggio = "La Partita IVA non è corretta"
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
