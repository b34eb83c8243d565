Namespace Common
''' <summary>
''' DB is declared As Object, so DB.database and DB.DataSet are resolved at run time. Any object
''' exposing those members can be passed.
''' </summary>
Public Module CommonStrictOff

    ''' <summary>
    ''' Restituisce il nome della vista temporanea creata nel database 'db' in base alla select statement passato ed al contesto. 
    ''' Se precedentemente questa era già stata creata verrà ricreata.
    ''' </summary>
    ''' <param name="cntSearch">Il 'NON' utilizzo del controllo è dovuto al fatto che deve funzionare anche al di fuori della BASE</param>
    Public Function FdViewTempVellelioCreation(ByVal DB As Object, ByVal commandText As String, ByVal nomeVista As String, Optional ByVal cntSearch As FdSearchControl = Nothing, Optional ByVal contesto As String = "") As String
        Dim viewName As String
        Dim cmdNonQuery As Data.FdNonQuery = Nothing
        Dim cmdQuery As Data.FdQuery = Nothing

        Try
            cmdNonQuery = New Data.FdNonQuery(DB.database, 30)
            cmdQuery = New Data.FdQuery(DB.database, 30)
        Catch ex As Exception
            MsgBox_Fatto.Stop(Nothing, Traduci("Funzione 'FdViewTempVellelioCreation'") & CrLfDoppio() & Traduci("Il parametro passato come oggetto DB non ha permesso la creazione delle 'Query'") & CrLfDoppio() & ex.Message, True)
        End Try
        ' prevedo il nome della vista temporanea
        viewName = "zz__vwTempVellelio_"
        viewName += Vellelio.Configuration.Env.User.Name & "_"
        viewName += nomeVista
        ' Brackets quote the name, with ] doubled. For example, user_a]b becomes
        ' [zz__vwTempVellelio_user_a]]b].
        Dim viewNameSql As String = "[" & viewName.Replace("]", "]]") & "]"

        ' TOP(0) returns no rows, so the table added to DB.DataSet carries only the view's
        ' columns.
        cmdQuery.CommandText = "SELECT TOP(0) * FROM " & viewNameSql
        ' verifico se è stato passata anche un  controllo di ricerca; nel caso alcune operazioni non saranno possibili
        If cntSearch IsNot Nothing Then
            ' Settings are written only when the control targets this view and a context is given.
            ' The control is reset in every case.
            If cntSearch.FdTableName IsNot Nothing AndAlso cntSearch.FdTableName = nomeVista Then
                If contesto <> "" Then Base.WriteToDocumentsAndSettings(cntSearch, nomeVista, contesto, "", False, False)
            End If
            cntSearch.FdResetToNothing()
        End If
        ' la creo per l'utente passato, se il nome è contenuto nel nome della vista temporanea
        Try
            ' The view is dropped and then created, so each call replaces the previous SELECT.
            cmdNonQuery.CommandText = "IF EXISTS "
            ' sysobjects is matched on the unbracketed name, with single quotes doubled.
            cmdNonQuery.CommandText += " (SELECT name FROM sysobjects WHERE name = '" & viewName.Replace("'", "''") & "' AND type = 'V')" & vbCrLf
            cmdNonQuery.CommandText += " DROP VIEW " & viewNameSql
            cmdNonQuery.Execute()
            cmdNonQuery.CommandText = "CREATE VIEW " & viewNameSql & " AS "
            cmdNonQuery.CommandText += commandText
            cmdNonQuery.Execute()
            ' Removed first because Tables.Add throws on a duplicate table name.
            If DB.DataSet.Tables.Contains(viewName) Then DB.DataSet.Tables.Remove(viewName)
            cmdQuery.Execute()
            cmdQuery.Table.TableName = viewName
            DB.DataSet.Tables.Add(cmdQuery.Table.Clone)

            cmdNonQuery.Dispose()
            cmdQuery.Dispose()

            cmdNonQuery = Nothing
            cmdQuery = Nothing

        Catch ex As Exception
            MsgBox_Fatto.Stop(Nothing, Traduci("Funzione 'FdViewTempVellelioCreation'") & CrLfDoppio() & Traduci("Errore in ricreazione vista temporanea") & TraApici(viewName, "'", "'", True) & CrLfDoppio() & ex.Message, True)
        Finally
            If cmdNonQuery IsNot Nothing Then cmdNonQuery.Dispose()
            If cmdQuery IsNot Nothing Then cmdQuery.Dispose()
        End Try

        Return viewName

    End Function

End Module
End Namespace
