Namespace Common
Public Module TextBoxDropDown

    ''' <summary>
    ''' Fa una query contestuale al CodEnte. Viene utilizzato per i FdTextBoxExt dove l'evento DropDownPanelFill
    ''' è inserito e lasciato così (non verrà modificato)
    ''' Il parametri filtro andrà impostato solo in caso di ricerche che devono legarsi ad un campo del CntSe-
    ''' arch per dei filtri speciali, cioè se il txt si riferisce al TypeRapp allora devo legar il filtro codEnte
    ''' al CodEnte di cntSearch
    ''' </summary>
    ''' <param name="query">Rappresenta la query da utilizzare all'interno dell'ente 'User.CodEnte'. Se nothing sarà inizializzata qui</param>
    ''' <param name="db">Database di utilizzo per l'eventuale inizializzazione della query</param>
    ''' <param name="sender">FdTextBoxExt che inescato l'evento</param>
    ''' <param name="senderTestoNormalizzato">Oggetto 'sender.Text.Trim.ToUpper'</param>
    ''' <param name="e">Evento che sarà ritornato precedentemente alla procedura richiamante con compresa la query per essere eseguita sul tipo Ragmis/Ege</param>
    ''' <param name="filtro">Oggetto che viene concatenato alla query per delle funzioni particolari. Es.: filtro = AND CodEnte = '06'</param>
    ''' <param name="nomeColonnaIndagine1">Colonna obbligatoria che verrà utilizzata per l'indagine principale</param>
    ''' <param name="nomeColonnaIndagine2">Colonna opzionale che verrà utilizzata per altre indagini</param>
    ''' <param name="nomeColonnaIndagine3">Colonna opzionale che verrà utilizzata per altre indagini</param>
    ''' <param name="nomeColonnaSoloVisione4">Colonna opzionale che verrà utilizzata per visione nell'indagine nel caso in cui venga rilevata una presenza di quello campo</param>
    ''' <param name="nomeColonnaSoloVisione5">Colonna opzionale che verrà utilizzata per visione nell'indagine nel caso in cui venga rilevata una presenza di quello campo</param>
    ''' <param name="nomeColonnaSoloVisione6">Colonna opzionale che verrà utilizzata per visione nell'indagine nel caso in cui venga rilevata una presenza di quello campo</param>
    ''' <param name="nomeColonnaSoloVisione7">Colonna opzionale che verrà utilizzata per visione nell'indagine nel caso in cui venga rilevata una presenza di quello campo</param>
    ''' <param name="nomeColonnaSoloVisione8">Colonna opzionale che verrà utilizzata per visione nell'indagine nel caso in cui venga rilevata una presenza di quello campo</param>
    ''' <param name="separatoreOpzionaliAZero">Rappresenta un separatore all'indagine dalla vista passando i parametri opzionali. Solitamente questo numero va da 2 a 8; cioè quando ho ancora un indagine su X oppure inizio a lavorare sui campi opzionali. Se rilevo che il parametro non è contenuto all'interno di un campo indagine allora visualizzerà il campo in visione ponendolo nella posizione 'separatoreOpzionaliAZero', in caso non ci fosse lancerebbe un'eccezione</param>
    ''' <remarks>Le due colonne principali servono per la visualizzazione</remarks>
    Public Sub FdSearchContestualeAFdTextBoxExt(ByVal db As Data.FdDatabase, ByRef query As Data.FdQuery, ByVal sender As FdTextBoxExt, ByVal senderTestoNormalizzato As String, ByVal e As FdTexBoxExtDropDownFillEventArgs, _
    ByVal nomeTabella As String, _
    ByVal contesto As String, _
    ByVal filtro As String, _
    ByVal nomeColonnaIndagine1 As String, _
    ByVal nomeColonnaIndagine2 As String, _
    ByVal nomeColonnaIndagine3 As String, _
     ByVal nomeColonnaSoloVisione4 As String, _
    ByVal nomeColonnaSoloVisione5 As String, _
    ByVal nomeColonnaSoloVisione6 As String, _
    ByVal nomeColonnaSoloVisione7 As String, _
    ByVal nomeColonnaSoloVisione8 As String, _
    ByVal separatoreOpzionaliAZero As Integer, _
    Optional ByVal dropDownColonna1StartWith As String = "+", _
    Optional ByVal dropDownColonna1Contains As String = "-", _
    Optional ByVal dropDownColonna2StartWith As String = "*", _
    Optional ByVal dropDownColonna2Contains As String = "/", _
    Optional ByVal dropDownColonna3StartWith As String = ",", _
    Optional ByVal dropDownColonna3Contains As String = ".", _
    Optional ByVal deleteConfigurationPattern As String = "\\", _
    Optional ByVal dropDownShowIfIsEmpty As Boolean = False)

        ' Builds a SELECT on the given columns. The leading character of the typed text chooses
        ' which column is searched and how.
        Dim testoQuery As String, puoEsegui As Boolean
        If nomeColonnaIndagine1 = "" Then
            MsgBox_Fatto.Stop(Nothing, Traduci("Non è stata indicata la prima colonna (obbligatoria) su cui eseguire l'indagine"), True)
        End If
        puoEsegui = False
        testoQuery = " SELECT "
        testoQuery += nomeColonnaIndagine1
        If nomeColonnaIndagine2 <> "" Then testoQuery += ", " + nomeColonnaIndagine2
        If nomeColonnaIndagine3 <> "" Then testoQuery += ", " + nomeColonnaIndagine3
        If nomeColonnaSoloVisione4 <> "" Then testoQuery += ", " + nomeColonnaSoloVisione4
        If nomeColonnaSoloVisione5 <> "" Then testoQuery += ", " + nomeColonnaSoloVisione5
        If nomeColonnaSoloVisione6 <> "" Then testoQuery += ", " + nomeColonnaSoloVisione6
        If nomeColonnaSoloVisione7 <> "" Then testoQuery += ", " + nomeColonnaSoloVisione7
        If nomeColonnaSoloVisione8 <> "" Then testoQuery += ", " + nomeColonnaSoloVisione8
        testoQuery += " FROM " & nomeTabella
        ' 1=1 lets every later condition start with AND.
        testoQuery += " WHERE 1=1 "
        ' in filtro metto, ad esempio collegamenti all'ente
        If filtro <> "" Then testoQuery += " AND " + filtro

        ' Tested before the prefixes. On Yes, only e.Context and e.Data.TableName are set;
        ' puoEsegui stays False, so no query runs.
        If senderTestoNormalizzato = deleteConfigurationPattern Then
            MsgBox_Fatto.AutoSize = True
            If MsgBox_Fatto.Question(Nothing, Traduci("Confermi di voler cancellare l'attuale configurazione dell'indagine relativa a questo controllo 'TextBox'?"), MsgBox_Fatto.QuestionBoxDefaultButton.No) = Windows.Forms.DialogResult.Yes Then
                e.Context = Extension.DeleteConfigurationHeader + contesto
                e.Data.TableName = nomeTabella
            End If
        ElseIf senderTestoNormalizzato.StartsWith(dropDownColonna1StartWith) Then
            If senderTestoNormalizzato.Length >= sender.FdDropDownPanelMinimumChar + 1 Then
                testoQuery += " AND " + nomeColonnaIndagine1
                ' Substring(1) drops exactly one character, so each prefix must be a single
                ' character. "+ROS" searches column 1 with the pattern ROS%.
                testoQuery += " LIKE " + TraApici(senderTestoNormalizzato.Substring(1).Replace("'", "''") + "%", "'", "'", True)
                puoEsegui = True
            End If

        ElseIf senderTestoNormalizzato.StartsWith(dropDownColonna1Contains) Then
            If senderTestoNormalizzato.Length >= sender.FdDropDownPanelMinimumChar + 1 Then
                testoQuery += " AND " + nomeColonnaIndagine1
                ' "-ROS" searches column 1 with %ROS%, a match anywhere in the value.
                testoQuery += " LIKE " + TraApici("%" + senderTestoNormalizzato.Substring(1).Replace("'", "''") + "%", "'", "'", True)
                puoEsegui = True
            End If

        ElseIf senderTestoNormalizzato.StartsWith(dropDownColonna2StartWith) Then
            If senderTestoNormalizzato.Length >= sender.FdDropDownPanelMinimumChar + 1 Then
                ' If column 2 is not given, the prefix is still consumed but no query runs.
                If nomeColonnaIndagine2 <> "" Then
                    testoQuery += " AND " + nomeColonnaIndagine2
                    testoQuery += " LIKE " + TraApici(senderTestoNormalizzato.Substring(1).Replace("'", "''") + "%", "'", "'", True)
                    puoEsegui = True
                End If
            End If

        ElseIf senderTestoNormalizzato.StartsWith(dropDownColonna2Contains) Then
            If senderTestoNormalizzato.Length >= sender.FdDropDownPanelMinimumChar + 1 Then
                If nomeColonnaIndagine2 <> "" Then
                    testoQuery += " AND " + nomeColonnaIndagine2
                    testoQuery += " LIKE " + TraApici("%" + senderTestoNormalizzato.Substring(1).Replace("'", "''") + "%", "'", "'", True)
                    puoEsegui = True
                End If
            End If

        ElseIf senderTestoNormalizzato.StartsWith(dropDownColonna3StartWith) Then
            If senderTestoNormalizzato.Length >= sender.FdDropDownPanelMinimumChar + 1 Then
                If nomeColonnaIndagine3 <> "" Then
                    testoQuery += " AND " + nomeColonnaIndagine3
                    testoQuery += " LIKE " + TraApici(senderTestoNormalizzato.Substring(1).Replace("'", "''") + "%", "'", "'", True)
                    puoEsegui = True
                End If
            End If

        ElseIf senderTestoNormalizzato.StartsWith(dropDownColonna3Contains) Then
            If senderTestoNormalizzato.Length >= sender.FdDropDownPanelMinimumChar + 1 Then
                If nomeColonnaIndagine3 <> "" Then
                    testoQuery += " AND " + nomeColonnaIndagine3
                    testoQuery += " LIKE " + TraApici("%" + senderTestoNormalizzato.Substring(1).Replace("'", "''") + "%", "'", "'", True)
                    puoEsegui = True
                End If
            End If

        ElseIf senderTestoNormalizzato.Length >= sender.FdDropDownPanelMinimumChar Then
            testoQuery += " AND " + nomeColonnaIndagine1
            testoQuery += " LIKE " + TraApici(senderTestoNormalizzato.Replace("'", "''") + "%", "'", "'", True)
            puoEsegui = True
        End If

        ' e is left unchanged whenever no search condition was added.
        If puoEsegui = True Then

            ' corro la query con tutti i filtri indicati
            If query Is Nothing OrElse query.Database.ConnectionString = "" Then query = New Vellelio.Data.FdQuery(db, 30) ' nothing oppure non assegnata
            e.ShowIfEmpty = dropDownShowIfIsEmpty
            e.Context = contesto
            query.CommandText = testoQuery
            query.Execute()
            query.Table.TableName = nomeTabella
            ' Copy gives e.Data its own table, apart from query.Table, which the next Execute
            ' refills.
            e.Data = query.Table.Copy  ' molto spesso trovo ERROR CODE:-2147467259 per aver usato, in più contesti, lo stesso oggetto

        End If


    End Sub

End Module
End Namespace
