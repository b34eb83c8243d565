Imports Vellelio
Imports Vellelio.Configuration

''' <summary>
''' Turns a reply record stored in the spool into a single guarded SQL UPDATE. The second method
''' copies the record's non-null columns into a structure, and Aggiorna builds the statement from it
''' and runs it. Every result and error comes back as a string rather than as an exception.
''' </summary>
Public Class AggiornaCampiDatabaseClass
  Public Shared VellelioMailCheckAnswerHeader As String = "@KEY/*VellelioMailCheckAnswer/*"
  Public Shared VellelioMailCheckAnswerTrailer As String = "/*"

  ''' <summary>
  ''' Holds the message prefix naming the function, so every error return begins with the same
  ''' two-line header followed by the specific reason.
  ''' </summary>
  Private Shared errore As String
  Private Shared querySelveLia As Data.fdQuery
  ''' <summary>
  ''' Created once for the whole class and re-initialized with a fresh connection string on each
  ''' Aggiorna call, so it always points at the database chosen by the latest call.
  ''' </summary>
  Private Shared DBInterno As New SelveLia.DB.adDBSelveLia

  ''' <summary>
  ''' All of these Shared fields are overwritten from scratch on every Aggiorna call; none of their
  ''' values are meant to survive from one call to the next.
  ''' </summary>
  Private Shared stringaDiConnessione As String
  Private Shared nonQuery As Data.fdNonQuery
  Private Shared queryScalar As Data.fdScalar

  Private Shared comando As String

  Private Shared where As String
  Private Shared contaRecord As Integer

  ''' <summary>
  ''' Returns a success sentence naming the table, or the errore prefix plus a reason.
  ''' maxRecordAffected caps how many rows the key filter may match before the update is refused;
  ''' the default of 1 allows only a single-row update.
  ''' </summary>
  Public Overloads Shared Function Aggiorna(ByVal struttura As MailFax.AccodamentoClass.rispostaStruttura, Optional ByVal maxRecordAffected As Integer = 1) As String
    errore = "Funzione 'AggiornaAlVoloCampiDatabase.Aggiorna'" & CrLfDoppio()
    errore &= "Errore: " & CrLf()

    'Apro accesso al database dove sono registrate le mnemoniche del cliente per le operazioni speciali
    Try
      ' Opens a query on the configuration database carried by the structure; if that object
      ' cannot supply a database, the call stops here with an error.
      querySelveLia = New Data.fdQuery(struttura.selveLiaDatabase.Database, 30)
    Catch ex As Exception
      Return errore & "Database SelveLia non inizializzato"
    End Try

    'La query
    With querySelveLia
      ' Finds the database mnemonic registered for the pair formed by the structure's execution
      ' environment and usage; both values are passed through TraApici with single-quote
      ' delimiters.
      .CommandText = "SELECT "
      .CommandText &= "       CfgMnemoniciDatabases.MnemonicoDatabase AS MnemonicoDatabase"
      .CommandText &= " FROM  CfgMnemoniciDatabases INNER JOIN"
      .CommandText &= "       CfgAmbientiDiEsecuzione_MnemoniciDatabases ON CfgMnemoniciDatabases.MnemonicoDatabase = CfgAmbientiDiEsecuzione_MnemoniciDatabases.MnemonicoDatabase "
      .CommandText &= " WHERE "
      .CommandText &= "       CfgAmbientiDiEsecuzione_MnemoniciDatabases.AmbienteDiEsecuzione = " & TraApici(struttura.ambiente, "'", "'", True)
      .CommandText &= " AND "
      .CommandText &= "       CfgMnemoniciDatabases.UtilizzoDatabase = " & TraApici(struttura.utilizzo, "'", "'", True)
    End With

    querySelveLia.Execute()

    ' Exactly one matching mnemonic is required. Zero rows means nothing is configured for the
    ' pair, and two or more rows make the target ambiguous, so both cases return without touching
    ' any data.
    If querySelveLia.Count <> 1 Then
      Return "Database non trovato per ambiente di esecuzione" & TraApici(struttura.ambiente, "'", "'", True) & "utilizzo" & TraApici(struttura.utilizzo, "'", "'", True)
    End If

    querySelveLia.MoveAt(0)

    ' Loads the configuration row for the mnemonic found above, so the next line can read that
    ' database's connection string.
    struttura.selveLiaDatabase.CfgMnemoniciDatabases.Read(querySelveLia.Row(0).ToString)

    stringaDiConnessione = struttura.selveLiaDatabase.CfgMnemoniciDatabases.GetStringaDiConnessioneInString

    ' With SQL Server authentication, the integrated-security fragment is replaced by the user and
    ' password from the current user's settings, and Persist Security Info is switched to True.
    ' Each Replace matches only that exact text; if the stored string is written differently, it
    ' passes through unchanged.
    If Env.User.Settings.AuthenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication Then
      stringaDiConnessione = stringaDiConnessione.Replace("Integrated Security=SSPI;", "Password=" & Env.User.Settings.SQLPassword & ";User ID=" & Env.User.Settings.SQLUser & ";")
      stringaDiConnessione = stringaDiConnessione.Replace("Persist Security Info=False;", "Persist Security Info=True;")
    End If

    Try
      ' Connects the internal database to the resolved target, and creates the scalar and
      ' non-query commands on that connection; a failure at this point is reported with the same
      ' text as the earlier initialization error.
      DBInterno.InitializeWithConnectionString(stringaDiConnessione)
      queryScalar = New Data.fdScalar(DBInterno.Database)
      nonQuery = New Data.fdNonQuery(DBInterno.Database, 30)

    Catch ex As Exception
      Return errore & "Database SelveLia non inizializzato"
    End Try

    If struttura.nomeTabella = "" Then
      Return errore & "La tabella per l'aggiornamento non è stata dichiarata"
    End If

    ' Builds the SET list field by field. Each field is included only when its name is non-empty,
    ' and each assignment ends with ", " so the last separator can be removed once at the end.
    comando = "UPDATE " & CrLf()
    comando &= struttura.nomeTabella & CrLf()
    comando &= " SET " & CrLf()

    If struttura.nomeCampoStringa <> "" Then
      comando &= struttura.nomeCampoStringa & " = " + TraApici(struttura.valoreCampoStringa, "'", "'", True) & CrLf() & ", "
    End If

    If struttura.nomeCampoIntero <> "" Then
      ' Integers are written as bare literals; string and note values instead go through TraApici
      ' with single quotes.
      comando &= struttura.nomeCampoIntero & " = " & struttura.valoreCampoIntero.ToString & CrLf() & ", "
    End If

    If struttura.nomeCampoDecimale <> "" Then
      ' Swaps a comma decimal separator for a dot, so a culture that formats 3,5 still produces
      ' the SQL literal 3.5.
      comando &= struttura.nomeCampoDecimale & " = " & struttura.valoreCampoDecimale.ToString.Replace(",", ".") & CrLf() & ", "
    End If

    If struttura.nomeCampoBooleano <> "" Then
      ' Booleans are written as 0 or 1, which is how SQL Server bit columns take them.
      Dim daScrivere As String = "0"
      If struttura.valoreCampoBooleano Then daScrivere = "1"
      comando &= struttura.nomeCampoBooleano & " = " & daScrivere & CrLf() & ", "
    End If

    If struttura.nomeCampoData <> "" Then
      ' The date part uses Env.SQLDateFormat and the time part uses HH:mm:ss.fff. The Replace then
      ' turns every dot into a colon, so 14:05:09.123 becomes 14:05:09:123, which
      ' CONVERT(datetime, ...) reads as milliseconds. Any dot in the date format is changed as
      ' well.
      Dim daScrivere As String = struttura.valoreCampoData.ToString(Env.SQLDateFormat) & " "
      daScrivere &= struttura.valoreCampoData.ToString("HH:mm:ss.fff")
      daScrivere = daScrivere.Replace(".", ":")
      comando &= struttura.nomeCampoData & " = CONVERT(datetime, " & "'" & daScrivere & "'" & ")" & CrLf() & ", "
    End If

    If struttura.nomeCampoNote <> "" Then
      comando &= struttura.nomeCampoNote & " = " + TraApici(struttura.valoreCampoNote, "'", "'", True) & CrLf() & ", "
    End If

    If struttura.nomeCampoRispostaAvvenutaDataOra <> "" Then
      ' Follows the same date-and-time formatting as the generic date field, applied to the
      ' reply-received timestamp.
      Dim daScrivere As String = struttura.valoreCampoRispostaAvvenutaDataOra.ToString(Env.SQLDateFormat) & " "
      daScrivere &= struttura.valoreCampoRispostaAvvenutaDataOra.ToString("HH:mm:ss.fff")
      daScrivere = daScrivere.Replace(".", ":")
      comando &= struttura.nomeCampoRispostaAvvenutaDataOra & " = CONVERT(datetime, " & "'" & daScrivere & "'" & ")" & CrLf() & ", "
    End If

    If struttura.nomeCampoRispostaElaborataDataOra <> "" Then
      ' Follows the same formatting again, applied to the reply-processed timestamp.
      Dim daScrivere As String = struttura.valoreCampoRispostaElaborataDataOra.ToString(Env.SQLDateFormat) & " "
      daScrivere &= struttura.valoreCampoRispostaElaborataDataOra.ToString("HH:mm:ss.fff")
      daScrivere = daScrivere.Replace(".", ":")
      comando &= struttura.nomeCampoRispostaElaborataDataOra & " = CONVERT(datetime, " & "'" & daScrivere & "'" & ")" & CrLf() & ", "
    End If

    If struttura.nomeCampoRispostaUtente <> "" Then
      comando &= struttura.nomeCampoRispostaUtente & " = " + TraApici(struttura.valoreCampoRispostaUtente, "'", "'", True) & CrLf() & ", "
    End If


    ' If no field name was set, the text still ends with the SET header and not with ", ", so the
    ' method refuses to send an UPDATE that has nothing to assign.
    If Not comando.EndsWith(", ") Then
      Return errore & "Nessun campo dichiarato per l'aggiornamento"
    End If
    ' Removes the trailing ", " left by the last assignment, for example "Stato = 'OK'\r\n, "
    ' becomes "Stato = 'OK'\r\n".
    comando = comando.Substring(0, comando.Length - 2)

    ' Builds the key filter from up to eight name/value pairs joined by AND. Key values are
    ' concatenated exactly as supplied, without TraApici, so any quoting a text key needs must
    ' already be part of the value.
    where = " WHERE " & CrLf()

    If struttura.nomeCampoChiave1 <> "" Then
      where &= struttura.nomeCampoChiave1 & " = " & struttura.valoreCampoChiave1 & CrLf() & "AND "
    End If

    If struttura.nomeCampoChiave2 <> "" Then
      where &= struttura.nomeCampoChiave2 & " = " & struttura.valoreCampoChiave2 & CrLf() & "AND "
    End If

    If struttura.nomeCampoChiave3 <> "" Then
      where &= struttura.nomeCampoChiave3 & " = " & struttura.valoreCampoChiave3 & CrLf() & "AND "
    End If

    If struttura.nomeCampoChiave4 <> "" Then
      where &= struttura.nomeCampoChiave4 & " = " & struttura.valoreCampoChiave4 & CrLf() & "AND "
    End If

    If struttura.nomeCampoChiave5 <> "" Then
      where &= struttura.nomeCampoChiave5 & " = " & struttura.valoreCampoChiave5 & CrLf() & "AND "
    End If

    If struttura.nomeCampoChiave6 <> "" Then
      where &= struttura.nomeCampoChiave6 & " = " & struttura.valoreCampoChiave6 & CrLf() & "AND "
    End If

    If struttura.nomeCampoChiave7 <> "" Then
      where &= struttura.nomeCampoChiave7 & " = " & struttura.valoreCampoChiave7 & CrLf() & "AND "
    End If

    If struttura.nomeCampoChiave8 <> "" Then
      where &= struttura.nomeCampoChiave8 & " = " & struttura.valoreCampoChiave8 & CrLf() & "AND "
    End If

    ' Requiring at least one key keeps the method from ever producing an UPDATE without a WHERE
    ' clause, which would change every row in the table.
    If Not where.EndsWith("AND ") Then
      Return errore & "Nessun campo chiave dichiarato per l'aggiornamento"
    End If
    ' Removes the trailing "AND " (four characters) left after the last key condition.
    where = where.Substring(0, where.Length - 4)


    ' Counts the rows that match the same WHERE text the UPDATE will use, so the check below
    ' applies to exactly the rows that would change.
    queryScalar.CommandText = "SELECT COUNT(*) " & CrLf()
    queryScalar.CommandText &= " FROM " & struttura.nomeTabella & CrLf()
    queryScalar.CommandText &= where

    Try
      contaRecord = CInt(queryScalar.Execute())

    Catch ex As Exception
      Return errore & "Nell'esecuzione del comando SQL di conteggio dei record" & CrLf() & ex.Message
    End Try

    ' A count of zero is reported as an error rather than as a harmless no-op, so the caller
    ' learns that the keys matched nothing.
    If contaRecord = 0 Then
      Return errore & "Nessun record selezionato per l'aggiornamento"
    End If

    ' With the default maxRecordAffected of 1, a filter matching 2 rows returns a message
    ' containing (2) and (1), and nothing is updated.
    If contaRecord > maxRecordAffected Then
      Return errore & "Troppi record selezionati per l'aggiornamento" & TraApici(contaRecord.ToString, "(", ")", True) & CrLf() & "Il massimo ammesso è" & TraApici(maxRecordAffected.ToString, "(", ")", True)
    End If

    ' The UPDATE is only sent after every check above has passed: target resolved, at least one
    ' field, at least one key, and a row count from 1 to maxRecordAffected.
    nonQuery.CommandText = comando & where

    Try
      nonQuery.Execute()
    Catch ex As Exception
      Return errore & "Nell'esecuzione del comando SQL" & CrLf() & ex.Message
    End Try

    Return "Aggiornamento tabella " & struttura.nomeTabella & " eseguito con successo"
  End Function

  ''' <summary>
  ''' Maps a spool mail row into a fresh reply structure. Each column is copied only when it is not
  ''' null, so a null column leaves the structure's default value, and a null field name leaves that
  ''' field out of the UPDATE built by Aggiorna.
  ''' </summary>
  Public Overloads Shared Function SpoolMailRecord_InStrutturaAggiornaAlVolo(ByVal recordMail As SelveLia.DB.fdDataset.spoolMailRow) As MailFax.AccodamentoClass.rispostaStruttura
    Dim risultato As MailFax.AccodamentoClass.rispostaStruttura
    'Inizializzo la struttura
    risultato = New MailFax.AccodamentoClass.rispostaStruttura
    ' Starts the generic date value at 1 January 1753, the earliest date SQL Server's datetime
    ' type accepts, so a date field that is named but has a null value still converts without
    ' error. The two reply timestamps get no such starting value.
    risultato.valoreCampoData = #1/1/1753#

    If Not recordMail.IsRispostaAmbienteNull Then
      risultato.ambiente = recordMail.RispostaAmbiente
    End If

    If Not recordMail.IsRispostaUtilizzoNull Then
      risultato.utilizzo = recordMail.RispostaUtilizzo
    End If

    If Not recordMail.IsRispostaNomeTabellaNull Then
      risultato.nomeTabella = recordMail.RispostaNomeTabella
    End If

    ' The key names and key values are copied separately. Aggiorna checks only the name, so a key
    ' whose name is set but whose value is null still enters the WHERE clause with whatever
    ' default the structure holds.
    If Not recordMail.IsRispostaNomeCampoChiave1Null Then
      risultato.nomeCampoChiave1 = recordMail.RispostaNomeCampoChiave1
    End If

    If Not recordMail.IsRispostaNomeCampoChiave2Null Then
      risultato.nomeCampoChiave2 = recordMail.RispostaNomeCampoChiave2
    End If

    If Not recordMail.IsRispostaNomeCampoChiave3Null Then
      risultato.nomeCampoChiave3 = recordMail.RispostaNomeCampoChiave3
    End If

    If Not recordMail.IsRispostaNomeCampoChiave4Null Then
      risultato.nomeCampoChiave4 = recordMail.RispostaNomeCampoChiave4
    End If

    If Not recordMail.IsRispostaNomeCampoChiave5Null Then
      risultato.nomeCampoChiave5 = recordMail.RispostaNomeCampoChiave5
    End If

    If Not recordMail.IsRispostaNomeCampoChiave6Null Then
      risultato.nomeCampoChiave6 = recordMail.RispostaNomeCampoChiave6
    End If

    If Not recordMail.IsRispostaNomeCampoChiave7Null Then
      risultato.nomeCampoChiave7 = recordMail.RispostaNomeCampoChiave7
    End If

    If Not recordMail.IsRispostaNomeCampoChiave8Null Then
      risultato.nomeCampoChiave8 = recordMail.RispostaNomeCampoChiave8
    End If

    If Not recordMail.IsRispostaValoreCampoChiave1Null Then
      risultato.valoreCampoChiave1 = recordMail.RispostaValoreCampoChiave1
    End If

    If Not recordMail.IsRispostaValoreCampoChiave2Null Then
      risultato.valoreCampoChiave2 = recordMail.RispostaValoreCampoChiave2
    End If

    If Not recordMail.IsRispostaValoreCampoChiave3Null Then
      risultato.valoreCampoChiave3 = recordMail.RispostaValoreCampoChiave3
    End If

    If Not recordMail.IsRispostaValoreCampoChiave4Null Then
      risultato.valoreCampoChiave4 = recordMail.RispostaValoreCampoChiave4
    End If

    If Not recordMail.IsRispostaValoreCampoChiave5Null Then
      risultato.valoreCampoChiave5 = recordMail.RispostaValoreCampoChiave5
    End If

    If Not recordMail.IsRispostaValoreCampoChiave6Null Then
      risultato.valoreCampoChiave6 = recordMail.RispostaValoreCampoChiave6
    End If

    If Not recordMail.IsRispostaValoreCampoChiave7Null Then
      risultato.valoreCampoChiave7 = recordMail.RispostaValoreCampoChiave7
    End If

    If Not recordMail.IsRispostaValoreCampoChiave8Null Then
      risultato.valoreCampoChiave8 = recordMail.RispostaValoreCampoChiave8
    End If

    ' Copies the names of the generic fields to update; a field's value is used only when its
    ' matching name is present.
    If Not recordMail.IsRispostaNomeCampoStringaNull Then
      risultato.nomeCampoStringa = recordMail.RispostaNomeCampoStringa
    End If

    If Not recordMail.IsRispostaNomeCampoInteroNull Then
      risultato.nomeCampoIntero = recordMail.RispostaNomeCampoIntero
    End If

    If Not recordMail.IsRispostaNomeCampoDecimaleNull Then
      risultato.nomeCampoDecimale = recordMail.RispostaNomeCampoDecimale
    End If

    If Not recordMail.IsRispostaNomeCampoBooleanoNull Then
      risultato.nomeCampoBooleano = recordMail.RispostaNomeCampoBooleano
    End If

    If Not recordMail.IsRispostaNomeCampoDataNull Then
      risultato.nomeCampoData = recordMail.RispostaNomeCampoData
    End If

    If Not recordMail.IsRispostaNomeCampoNoteNull Then
      risultato.nomeCampoNote = recordMail.RispostaNomeCampoNote
    End If

    If Not recordMail.IsRispostaValoreCampoStringaNull Then
      risultato.valoreCampoStringa = recordMail.RispostaValoreCampoStringa
    End If

    If Not recordMail.IsRispostaValoreCampoInteroNull Then
      risultato.valoreCampoIntero = recordMail.RispostaValoreCampoIntero
    End If

    If Not recordMail.IsRispostaValoreCampoDecimaleNull Then
      risultato.valoreCampoDecimale = recordMail.RispostaValoreCampoDecimale
    End If

    If Not recordMail.IsRispostaValoreCampoBooleanoNull Then
      risultato.valoreCampoBooleano = recordMail.RispostaValoreCampoBooleano
    End If

    If Not recordMail.IsRispostaValoreCampoDataNull Then
      risultato.valoreCampoData = recordMail.RispostaValoreCampoData
    End If

    If Not recordMail.IsRispostaValoreCampoNoteNull Then
      risultato.valoreCampoNote = recordMail.RispostaValoreCampoNote
    End If


    ' These three reply-tracking fields follow the same rule: a timestamp or user is written only
    ' when its column name was stored in the record.
    If Not recordMail.IsRispostaNomeCampoRispostaAvvenutaDataOraNull Then
      risultato.nomeCampoRispostaAvvenutaDataOra = recordMail.RispostaNomeCampoRispostaAvvenutaDataOra
    End If

    If Not recordMail.IsRispostaNomeCampoRispostaElaborataDataOraNull Then
      risultato.nomeCampoRispostaElaborataDataOra = recordMail.RispostaNomeCampoRispostaElaborataDataOra
    End If

    If Not recordMail.IsRispostaNomeCampoRispostaUtenteNull Then
      risultato.nomeCampoRispostaUtente = recordMail.RispostaNomeCampoRispostaUtente
    End If

    If Not recordMail.IsRispostaValoreCampoRispostaAvvenutaDataOraNull Then
      risultato.valoreCampoRispostaAvvenutaDataOra = recordMail.RispostaValoreCampoRispostaAvvenutaDataOra
    End If

    If Not recordMail.IsRispostaValoreCampoRispostaElaborataDataOraNull Then
      risultato.valoreCampoRispostaElaborataDataOra = recordMail.RispostaValoreCampoRispostaElaborataDataOra
    End If

    If Not recordMail.IsRispostaValoreCampoRispostaUtenteNull Then
      risultato.valoreCampoRispostaUtente = recordMail.RispostaValoreCampoRispostaUtente
    End If

    ' The structure returned here is what Aggiorna expects as input, including the environment and
    ' usage it uses to locate the target database.
    Return risultato
  End Function

End Class
