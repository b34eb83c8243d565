' Shared constants and helpers for comparing SQL Server databases through SQL-DMO: fixed database
' names, the kinds of object handled and the scripting flag sets used for each kind.
' AlignSourceDestinationDataset copies one dataset's header row and detail rows from a source
' database into a destination database. GetDatabaseObjectList lists the functions, procedures,
' tables and views of a database, and GetDatasetDettaglioList reads every dataset detail row. The
' two comparison functions cross-check these lists in each direction, matching on the object name
' together with a type text that must equal a SqlDmoObjects member name. Each comparison calls
' GetDatabaseObjectList, which opens the connection, before GetDatasetDettaglioList, which only
' looks the database up.
Imports SQLDMO
Imports Vellelio.DBComparer.Common

Public Class Common
    Public Const SkelDBSystemNome As String = "Vellelio310System"
    Public Const SkelDBCommerceNome As String = "Vellelio310Commerce"
    Public Const DBVellelioSrlNome As String = "VellelioSrl"
    Public Const DBDModelNome As String = "model"
    Public Const DBTempDBNome As String = "tempdb"
    Public Const DBMasterNome As String = "master"
    Public Const DBMsdbNome As String = "msdb"

    ''' <summary>
    ''' Member names become the stored type text through ToString, for example Tables becomes
    ''' "Tables", so renaming a member stops it from matching rows already saved in
    ''' VellelioDatasetDettaglio.
    ''' </summary>
    Public Enum SqlDmoObjects
        Tables
        Views
        Functions
        Procedures
        Relations
        Columns
        Indexes
        Triggers
        Checks
        PKeys
        UKeys
    End Enum

    ''' <summary>
    ''' Flags are combined with Or, so a table script carries indexes, triggers, primary and unique
    ''' keys, checks and defaults, but not foreign keys; those come only from
    ''' ScriptingRelationOptions.
    ''' </summary>
    Public Const ScriptTableOptions As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default Or SQLDMO_SCRIPT_TYPE.SQLDMOScript_Indexes Or SQLDMO_SCRIPT_TYPE.SQLDMOScript_Triggers Or SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_PrimaryKey Or SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_UniqueKeys Or SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_Checks Or SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_Defaults

    Public Const ScriptTriggerOptions As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Triggers

    Public Const ScriptIndexeOptions As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Indexes

    Public Const ScriptCheckOptions As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_Checks

    Public Const ScriptPKeyOptions As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_PrimaryKey

    Public Const ScriptUKeyOptions As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_UniqueKeys

    Public Const ScriptColumnDefaultOptions As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_Defaults

    Public Const ScriptColumnOptions As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default
    Public Const ScriptFunctionOptions As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default
    Public Const ScriptProcedureOptions As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default
    Public Const ScriptingRelationOptions As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_ForeignKeys
    ''' <summary>
    ''' Views take DRI_All instead of naming single constraint flags, so their scripts include every
    ''' declarative integrity option.
    ''' </summary>
    Public Const ScriptViewOptions As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default Or SQLDMO_SCRIPT_TYPE.SQLDMOScript_Indexes Or SQLDMO_SCRIPT_TYPE.SQLDMOScript_Triggers Or SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_All

    Public Const ScriptDrop As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops

    Public Const ScriptNotExist As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_IncludeIfNotExists


    ''' <summary>
    ''' Turns a Nothing cell into an empty string, so callers can pass the result straight to
    ''' Replace and string concatenation; row and column indexes follow QueryResults numbering, and
    ''' the loops in this class start at 1.
    ''' </summary>
    Public Shared Function GetStringFromQueryResultField(ByVal qRes As QueryResults, ByVal rowIndex As Int32, ByVal colIndex As Int32) As String
        If qRes.GetColumnString(rowIndex, colIndex) Is Nothing Then
            Return ""
        Else
            Return qRes.GetColumnString(rowIndex, colIndex)
        End If
    End Function

    ''' <summary>
    ''' Needs the dataset header to exist in the source; if it is missing, a message is shown and
    ''' the destination is left untouched. Statements run one at a time through ExecuteImmediate
    ''' with no transaction opened here, and any exception is shown in a message box rather than
    ''' rethrown to the caller.
    ''' </summary>
    Public Shared Sub AlignSourceDestinationDataset(ByVal datasetName As String, ByVal sourceDAInfo As DataAccessInfo, ByVal destinationDAInfo As DataAccessInfo)
        Try
            Dim destinationDatabase As Database2
            Dim sourceDatabase As Database2

            sourceDatabase = Connection.GetDatabaseByName(sourceDAInfo.Server, sourceDAInfo.Info.DatabaseName)
            destinationDatabase = Connection.GetDatabaseByName(destinationDAInfo.Server, destinationDAInfo.Info.DatabaseName)


            'Recupero le info del dataset sorgente
            Dim SQLCheck As String
            Dim sqlIns As String
            Dim SQLInsDetail As String
            SQLCheck = "SELECT * FROM VellelioDataset WHERE DataSet "
            ' Single quotes are doubled before the name is embedded, so a name such as it's is
            ' sent as 'it''s' and does not end the literal early.
            SQLCheck += " = '" & Replace(datasetName, "'", "''") & "'"
            Dim objReader As QueryResults2
            objReader = sourceDatabase.ExecuteWithResults(SQLCheck, Nothing)
            ' A header query with no rows means the dataset does not exist in the source, so the
            ' copy stops before anything is deleted.
            If objReader.Rows = 0 Then
                FdMsgBox.Exclamation(String.Format("Dataset '{0}' non present in source database", datasetName))
                Exit Sub
            End If

            Dim SQLCheckDetail As String
            SQLCheckDetail = "SELECT * FROM VellelioDatasetDettaglio WHERE DataSet "
            SQLCheckDetail += " = '" & Replace(datasetName, "'", "''") & "'"
            Dim objDSReader2 As QueryResults2
            ' The source detail rows are read before the destination is changed, so the later
            ' insert loop works only from this result.
            objDSReader2 = sourceDatabase.ExecuteWithResults(SQLCheckDetail, Nothing)

            'Verifico se esiste già solo per dubbio che sia stato inserito dopo il controllo iniziale
            Dim objDestReader As QueryResults2
            objDestReader = destinationDatabase.ExecuteWithResults(SQLCheck, Nothing)
            Dim SQLDel As String
            SQLDel = "DELETE FROM VellelioDataset WHERE DataSet "
            SQLDel += " = '" & Replace(datasetName, "'", "''") & "'"

            ' Removing the destination header first means the insert below does not add a second
            ' header row for a dataset that is already there.
            destinationDatabase.ExecuteImmediate(SQLDel)

            Dim dateFormat As String
            ' The sortable pattern gives year-month-day, a T, then hours, minutes and seconds,
            ' independent of the local culture, so Convert(DateTime, ...) reads the same value
            ' whatever the client's regional settings.
            dateFormat = System.Globalization.CultureInfo.InvariantCulture().DateTimeFormat().SortableDateTimePattern

            'Le insert delle info testata e dettaglio del dataset
            sqlIns = "INSERT VellelioDataset (DataSet, ProgettoNome,ProgettoPath,UtenteCreazione,DataCreazione) VALUES ("
            ' Columns 2 to 4 are read by position from SELECT *, so changing the column order of
            ' VellelioDataset changes what gets copied.
            sqlIns += "'" & Replace(GetStringFromQueryResultField(objReader, 1, 2), "'", "''") & "',"
            sqlIns += "'" & Replace(GetStringFromQueryResultField(objReader, 1, 3), "'", "''") & "',"
            sqlIns += "'" & Replace(GetStringFromQueryResultField(objReader, 1, 4), "'", "''") & "',"

            ' The creator and creation time are not copied: every copied row is stamped with the
            ' fixed user 'System' and the current local time.
            sqlIns += "'System',"
            sqlIns += "Convert(DateTime,'" & Now.ToString(dateFormat) & "'))"
            destinationDatabase.ExecuteImmediate(sqlIns)


            'Le insert delle info testata e dettaglio del dataset
            For i As Integer = 1 To objDSReader2.Rows
                SQLInsDetail = "INSERT VellelioDatasetDettaglio (DataSet, OggettoNome,OggettoTipo,UtenteCreazione,DataCreazione) VALUES ("
                ' Columns 2 to 4 are again taken by position, here DataSet, OggettoNome and
                ' OggettoTipo, so the detail table's column order must stay as the insert list
                ' expects.
                SQLInsDetail += "'" & Replace(GetStringFromQueryResultField(objDSReader2, i, 2), "'", "''") & "',"
                SQLInsDetail += "'" & Replace(GetStringFromQueryResultField(objDSReader2, i, 3), "'", "''") & "',"
                SQLInsDetail += "'" & Replace(GetStringFromQueryResultField(objDSReader2, i, 4), "'", "''") & "',"

                SQLInsDetail += "'System',"
                SQLInsDetail += "Convert(DateTime,'" & Now.ToString(dateFormat) & "'))"
                destinationDatabase.ExecuteImmediate(SQLInsDetail)
            Next

            FdMsgBox.Information("Dataset alignement correctly execute.")
        Catch ex As Exception
            FdMsgBox.ErrorWarning("Errore durante la duplicazione del dataset." & vbCrLf & vbCrLf & " Causa dell'errore:" & vbCrLf & ex.Message, False)
        End Try

    End Sub

    ''' <summary>
    ''' Lists only functions, procedures, tables and views. OggettoTipo holds the enum name (for
    ''' example "Tables"), which must match the type text stored in VellelioDatasetDettaglio. If the
    ''' connection fails, the returned table is empty and no error is raised.
    ''' </summary>
    Public Shared Function GetDatabaseObjectList(ByVal connectionInfo As DataAccessInfo) As AdCompareObjectList.DatabaseObjectsDataTable
        'function che ritorna la lista di tutti gli oggetti del database (tab,fun,proc,ecc)

        Dim objectList As AdCompareObjectList.DatabaseObjectsDataTable = New AdCompareObjectList.DatabaseObjectsDataTable

        ' Objects are added kind by kind, functions, procedures, tables and then views, so rows
        ' appear in that order. DirectCast throws if a hashtable value is not of the expected
        ' SQL-DMO type.
        Dim ris As Boolean = Connection.Connect(connectionInfo, connectionInfo.Info)
        If ris Then
            Dim currDB As Database2 = Connection.GetDatabaseByName(connectionInfo.Server, connectionInfo.Info.DatabaseName)
            Dim currDBObjectName As String
            Dim objUserFunctions As Hashtable = Comparer.GetUserDefFunctions(currDB, True)
            For Each currDBObjectName In objUserFunctions.Keys
                Dim uDF As UserDefinedFunction = DirectCast(objUserFunctions(currDBObjectName), UserDefinedFunction)


                objectList.AddDatabaseObjectsRow(uDF.Name, SqlDmoObjects.Functions.ToString())
            Next

            Dim objProcedures As Hashtable = Comparer.GetProcedures(currDB, True)
            For Each currDBObjectName In objProcedures.Keys
                Dim sP As StoredProcedure2 = DirectCast(objProcedures(currDBObjectName), StoredProcedure2)


                objectList.AddDatabaseObjectsRow(sP.Name, SqlDmoObjects.Procedures.ToString())
            Next

            Dim objTables As Hashtable = Comparer.GetTables(currDB, True)
            For Each currDBObjectName In objTables.Keys
                Dim t As Table2 = DirectCast(objTables(currDBObjectName), Table2)

                objectList.AddDatabaseObjectsRow(t.Name, SqlDmoObjects.Tables.ToString())
            Next


            Dim objViewes As Hashtable = Comparer.GetViewes(currDB, True)
            For Each currDBObjectName In objViewes.Keys
                Dim uV As View2 = DirectCast(objViewes(currDBObjectName), View2)

                objectList.AddDatabaseObjectsRow(uV.Name, SqlDmoObjects.Views.ToString())
            Next

        End If

        Return objectList
    End Function

    ''' <summary>
    ''' Reads the detail rows of every dataset, not just one, keeping only columns 2 to 4 by
    ''' position. It does not call Connect itself and depends on the connection already opened by
    ''' GetDatabaseObjectList.
    ''' </summary>
    Private Shared Function GetDatasetDettaglioList(ByVal connectionInfo As DataAccessInfo) As AdCompareObjectList.VellelioDatasetDettaglioDataTable
        Dim datasetDettList As AdCompareObjectList.VellelioDatasetDettaglioDataTable = New AdCompareObjectList.VellelioDatasetDettaglioDataTable

        Dim currDB As Database2 = Connection.GetDatabaseByName(connectionInfo.Server, connectionInfo.Info.DatabaseName)
        Dim SQLCheckDetail As String = "SELECT * FROM VellelioDatasetDettaglio"
        Dim dSDReader As QueryResults2 = currDB.ExecuteWithResults(SQLCheckDetail, Nothing)

        For i As Integer = 1 To dSDReader.Rows
            datasetDettList.AddVellelioDatasetDettaglioRow(GetStringFromQueryResultField(dSDReader, i, 2), GetStringFromQueryResultField(dSDReader, i, 3), GetStringFromQueryResultField(dSDReader, i, 4))
        Next

        Return datasetDettList
    End Function


    ''' <summary>
    ''' For each database object, a DataTable.Select filter is built over the detail list; for a
    ''' table named Cust's it reads OggettoNome='Cust''s' AND OggettoTipo='Tables'. The type needs
    ''' no escaping because it is enum text. A table listed in some dataset only as Views still
    ''' counts as missing, because both name and type must match.
    ''' </summary>
    Public Shared Function GetDatabaseObjectsNotInDatasets(ByVal connectionInfo As DataAccessInfo) As AdCompareObjectList.DatabaseObjectsDataTable
        'resituisce la lista degli oggetti esistenti nel database e non presenti in nessun dataset
        Dim resultList As AdCompareObjectList.DatabaseObjectsDataTable = New AdCompareObjectList.DatabaseObjectsDataTable

        Dim isFound As Boolean = False
        Dim idx As Int32 = 0

        Dim databaseObjectList As AdCompareObjectList.DatabaseObjectsDataTable = GetDatabaseObjectList(connectionInfo)
        Dim datasetDettList As AdCompareObjectList.VellelioDatasetDettaglioDataTable = GetDatasetDettaglioList(connectionInfo)

        For i As Int32 = 0 To databaseObjectList.Count - 1
            Dim rowFilter As String = datasetDettList.OggettoNomeColumn.ColumnName & "='"
            rowFilter &= Replace(databaseObjectList(i).OggettoNome, "'", "''") & "' AND "
            rowFilter &= datasetDettList.OggettoTipoColumn.ColumnName & "='"
            rowFilter &= databaseObjectList(i).OggettoTipo & "'"

            Dim foundRows() As System.Data.DataRow
            foundRows = datasetDettList.Select(rowFilter)
            If foundRows.Length = 0 Then
                ' Passing True to LoadDataRow accepts the change, so the copied rows are left
                ' Unchanged rather than Added.
                resultList.LoadDataRow(databaseObjectList(i).ItemArray, True)
            End If

        Next
        Return resultList
    End Function

    ''' <summary>
    ''' Looks up each detail row by name and type through the typed table's Find method on
    ''' DatabaseObjects. Because the database list holds only functions, procedures, tables and
    ''' views, any detail row whose type is another kind, such as "Triggers", is always reported
    ''' here.
    ''' </summary>
    Public Shared Function GetDatasetObjectsNotInDatabase(ByVal connectionInfo As DataAccessInfo) As AdCompareObjectList.VellelioDatasetDettaglioDataTable
        'resituisce la lista degli oggetti presenti in un dataset e non nel database

        Dim resultList As AdCompareObjectList.VellelioDatasetDettaglioDataTable = New AdCompareObjectList.VellelioDatasetDettaglioDataTable

        Dim isFound As Boolean = False

        Dim databaseObjectList As AdCompareObjectList.DatabaseObjectsDataTable = GetDatabaseObjectList(connectionInfo)
        Dim datasetDettList As AdCompareObjectList.VellelioDatasetDettaglioDataTable = GetDatasetDettaglioList(connectionInfo)

        For i As Int32 = 0 To datasetDettList.Count - 1
            ' A Nothing result means no database object has both this name and this type; for
            ' example, a dataset row of Orders and Views is reported when Orders exists only as a
            ' table.
            If databaseObjectList.FindByOggettoNomeOggettoTipo(datasetDettList(i).OggettoNome, datasetDettList(i).OggettoTipo) Is Nothing Then
                'if it is not found then it is a dataset object not in database
                resultList.LoadDataRow(datasetDettList(i).ItemArray, True)
            End If
        Next

        Return resultList
    End Function

End Class
