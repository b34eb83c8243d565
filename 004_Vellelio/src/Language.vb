''' <summary>
''' Translates phrases into the current language from a cache of translated rows, and lets the
''' language be switched and optionally saved for the user. Change loads the language list,
''' positions it on the chosen language and refills the cache. Translate then looks up each phrase,
''' reloading the cache itself when asked for another language. Missing, duplicated or blank
''' translations come back as the phrase with a marker prefix. The formatting overloads wrap
''' Translate with String.Format, report any failure through TranslateErrorMessage and return the
''' untranslated phrase.
''' </summary>
Public Class Language

	''' <summary>
	''' Holds the translated phrases for one language at a time; it is built from Env when the class
	''' is first used, and Change rebuilds it if its Database is Nothing.
	''' </summary>
	Shared lingueFrasiTradotte As New SelveLia.DB.FdLingueFrasiTradotte(Configuration.Env.ConfigurationDatabase, Configuration.Env.ConfigurationDataset.LingueFrasiTradotte)
	''' <summary>
	''' Translate loads the cache for the language of the call that needs it, and reloads it when
	''' that language differs; Change reloads it.
	''' </summary>
	Shared lingueFrasiTradotteLoaded As Boolean = False
	''' <summary>
	''' The language code whose phrases are currently in the cache, compared on every Translate
	''' call.
	''' </summary>
	Shared lingueFrasiTradotteLanguage As String = ""
	''' <summary>
	''' Stops TranslateErrorMessage from re-entering itself, since it calls Translate to build its
	''' own text.
	''' </summary>
	Shared inTranslateErrorMessage As Boolean = False
	''' <summary>
	''' Its current Row, positioned by Change through Find, supplies the marker prefixes Translate
	''' puts before missing or blank translations.
	''' </summary>
	Public Shared lingue As New SelveLia.DB.FdLingue(Configuration.Env.ConfigurationDatabase, Configuration.Env.ConfigurationDataset.Lingue)

    Shared righe As DataRow()

	Friend Shared Function Translate(phrase As String, Optional language As String = "") As String
        Try
            ' An empty language means the one stored in Env; the code IT returns the phrase as it
            ' is and never touches the cache.
            If language = "" Then language = Configuration.Env.LanguageUsed
            If language = "IT" Then Return phrase
            ' Reloads only when nothing is loaded yet or a different language is requested, so
            ' repeated calls in one language reuse the cache.
            If Not lingueFrasiTradotteLoaded OrElse language <> lingueFrasiTradotteLanguage Then
                lingueFrasiTradotte.Table.Clear()
                lingueFrasiTradotte.LoadByPrimaryKeys(language, Nothing)
                lingueFrasiTradotteLoaded = True
                lingueFrasiTradotteLanguage = language
            End If

            Try
                ' Single quotes are doubled so the phrase fits the filter literal, e.g. l'errore
                ' becomes l''errore; a filter that still fails yields no rows and is treated as a
                ' missing translation.
                righe = lingueFrasiTradotte.Table.Select("Frase = '" & (phrase.Replace("'", "''")) & "'", "Traduzione DESC")
            Catch ex As Exception
                righe = New DataRow() {}
            End Try

            If righe.Length = 0 Then
                ' Example: the phrase Salva with no row and a null AntePerInesistente gives "(??)
                ' Salva"; the prefix comes from whichever row lingue was last positioned on.
                If lingue.Row.IsAntePerInesistenteNull Then
                    Return "(??) " & phrase
                Else
                    Return lingue.Row.AntePerInesistente & " " & phrase
                End If
            Else
                ' More than one match shows the count to the user and returns the duplicate marker
                ' instead of picking a row.
                If righe.Length > 1 Then
                    MsgBox_Fatto.Information(Nothing, _
                                           Shortcut.Traduci("Esiste più di una traduzione per la seguente frase:") & Shortcut.CrLf & _
                                           phrase & Shortcut.CrLfDoppio & _
                                           Shortcut.Traduci("Eliminare le frasi non pertinenti dall'archivio delle traduzioni") & Shortcut.CrLfDoppio & _
                                           Shortcut.Traduci("Frasi trovate") & ": " & righe.Length.ToString)
                    Return "(??) " & phrase
                Else
                    ' A row that exists but has an empty translation gets the "(?) " marker or the
                    ' language's AntePerStringEmpty prefix.
                    If righe(0).Item("Traduzione").ToString = String.Empty Then
                        If lingue.Row.IsAntePerStringEmptyNull Then
                            Return "(?) " & phrase
                        Else
                            Return lingue.Row.AntePerStringEmpty & " " & phrase
                        End If
                    Else
                        Return righe(0).Item("Traduzione").ToString
                    End If
                End If
            End If
        Catch ex As Exception
            TranslateErrorMessage(phrase, ex)
            Return phrase
        End Try
	End Function
	Friend Shared Function Translate(phrase As String, arg0 As Object, Optional language As String = "") As String
		Try
			' If the translated template needs more arguments than given, e.g. "{0} di {1}" with
			' only arg0, String.Format throws and the original untranslated phrase is returned.
			Return String.Format(Translate(phrase, language), arg0)
		Catch ex As Exception
			TranslateErrorMessage(phrase, ex)
            Return phrase
        End Try
	End Function

	Friend Shared Function Translate(phrase As String, arg0 As Object, arg1 As Object, Optional language As String = "") As String
		Try
			Return String.Format(Translate(phrase, language), arg0, arg1)
		Catch ex As Exception
			TranslateErrorMessage(phrase, ex)
            Return phrase
		End Try
	End Function

	Friend Shared Function Translate(phrase As String, arg0 As Object, arg1 As Object, arg2 As Object, Optional language As String = "") As String
		Try
			Return String.Format(Translate(phrase, language), arg0, arg1, arg2)
		Catch ex As Exception
			TranslateErrorMessage(phrase, ex)
            Return phrase
        End Try
	End Function

	Friend Shared Function Translate(phrase As String, arg0 As Object, arg1 As Object, arg2 As Object, arg3 As Object, Optional language As String = "") As String
		Try
			Return String.Format(Translate(phrase, language), arg0, arg1, arg2, arg3)
		Catch ex As Exception
			TranslateErrorMessage(phrase, ex)
            Return phrase
        End Try
	End Function

	Friend Shared Function Translate(phrase As String, arg0 As Object, arg1 As Object, arg2 As Object, arg3 As Object, arg4 As Object, Optional language As String = "") As String
		Try
			Return String.Format(Translate(phrase, language), arg0, arg1, arg2, arg3, arg4)
		Catch ex As Exception
			TranslateErrorMessage(phrase, ex)
            Return phrase
        End Try
	End Function

	''' <summary>
	''' The array is passed as the format's argument list, so its length decides which placeholders
	''' can be filled.
	''' </summary>
	Friend Shared Function Translate(phrase As String, args As Object(), Optional language As String = "") As String
		Try
			Return String.Format(Translate(phrase, language), args)
		Catch ex As Exception
			TranslateErrorMessage(phrase, ex)
            Return phrase
        End Try
	End Function

	Friend Shared Sub TranslateErrorMessage(phrase As String, ex As Exception)
		' Skips the report when a Translate call made while building this message fails again,
		' which would otherwise recurse.
		If inTranslateErrorMessage Then Return
		inTranslateErrorMessage = True
		Try
		Dim msg As String
		msg = Translate("Il numero di parametri, per l'attualizzazione del messaggio:") & Shortcut.CrLf & "('" & phrase & "')"
		msg = msg & Shortcut.CrLf() & Translate("non sono sufficenti (errore di programmazione non bloccante)")
		msg = msg & Shortcut.CrLfDoppio & Translate("L'errore di programmazione ha generato la seguente eccezione")
		msg = msg & Shortcut.CrLf & ex.Message

		MsgBox_Fatto.Warning(Nothing, msg, False)
		Finally
			inTranslateErrorMessage = False
		End Try
    End Sub

#Region "Mantis 1718: Mem. acquisita per uso pagine web e desktop"
    ''' <summary> Cambia la lingua da usare nella consultazione dei testi </summary>
    ''' <param name="language"> Codice della lingua </param>
    ''' <param name="persistent">
    ''' Indica se bisogna memorizzare/aggiornare la lingua usata nella corrente sessione di lavoro,
    ''' in modo da utilizzarla anche nelle successive apertura
    ''' </param>
    Public Shared Function Change(language As String, persistent As Boolean) As Boolean
        ' Rebuilds either wrapper when its Database is Nothing, using the current configuration
        ' database and dataset.
        If lingue.Database Is Nothing Then lingue = New SelveLia.DB.FdLingue(Configuration.Env.ConfigurationDatabase, Configuration.Env.ConfigurationDataset.Lingue)
        If lingueFrasiTradotte.Database Is Nothing Then lingueFrasiTradotte = New SelveLia.DB.FdLingueFrasiTradotte(Configuration.Env.ConfigurationDatabase, Configuration.Env.ConfigurationDataset.LingueFrasiTradotte)
        lingue.Load()
        ' Positions lingue on the requested language, so its row supplies the prefixes Translate
        ' uses.
        lingue.Find(language)

        'Provvede subito a svuotare le traduzioni in cache, che verranno caricate con la prossima richiesta
        lingueFrasiTradotte.Table.Clear()
        lingueFrasiTradotteLoaded = False
		' Any language other than IT is preloaded now; for IT the cache stays empty because
		' Translate never reads it.
		If language <> "IT" Then
			lingueFrasiTradotte.LoadByPrimaryKeys(language, Nothing)
			lingueFrasiTradotteLoaded = True
			lingueFrasiTradotteLanguage = language
		End If

        If persistent Then
            Dim usersConfig As New SelveLia.DB.FdCfgNomiUtenti_AmbientiDiEsecuzione(Configuration.Env.ConfigurationDatabase, Configuration.Env.ConfigurationDataset.CfgNomiUtenti_AmbientiDiEsecuzione)
            usersConfig.LoadByPrimaryKeys(Configuration.Env.User.Name, Nothing)
            ' Sets the language on every row loaded for the current user name, and then saves them
            ' all in one commit.
            For i As Integer = 0 To usersConfig.Table.Rows.Count - 1
                usersConfig.MoveAt(i)
                usersConfig.Row.Lingua = language
            Next
            usersConfig.Commit()

        End If
        ' Returns True on every path that reaches here; failures surface as exceptions instead.
        Return True
    End Function
#End Region

End Class
