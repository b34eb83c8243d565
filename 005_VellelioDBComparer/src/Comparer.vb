' Compares the schemas of two SQL Server databases through SQL-DMO and records each difference
' found in an AdChangesList dataset. CompareDatabases connects both servers and runs four category
' comparisons: functions, tables, procedures and views. Each category builds Hashtables of objects
' keyed by lowercased name for both sides. It then walks the source names and afterwards the
' destination names it has not yet visited, writing rows tagged Added, Removed or Changed. Tables
' and views also compare their indexes, triggers, checks, columns and keys through the Is*Equal
' helpers, which remove earlier rows for the same object before adding new ones. Shared filter
' prefixes, design flags and the selected dataset row, set by SetObjectFilterPrefix, the Set*Flag
' methods and SetDstObjectList, SetDstObjectListDettaglio and SelectDatasetToCompare, decide which
' objects take part.
Imports Vellelio.FrameworkBase
Imports SQLDMO

''' <summary>
''' Every member is Shared, so the filter prefixes, the comparison flags, _selectedCompareObjectRow
''' and CompareSeconds belong to the whole process. A setting made before one comparison stays in
''' force for every later one, and two comparisons running at the same time would share them.
''' </summary>
Public Class Comparer

    ''' <summary>
    ''' Groups the two connections, the refresh, save and release switches and the changes dataset
    ''' that together describe one comparison run.
    ''' </summary>
    Friend Class ArgsInfo
        Friend SourceSI As ConnectionArgs
        Friend DestinationSI As ConnectionArgs
        Friend RefreshObj As Boolean
        Friend SaveChanges As Boolean
        Friend releaseServers As Boolean
        Friend DstChanges As AdChangesList
    End Class

    ''' <summary>
    ''' Chooses which keys GetKeys returns and which key change tables IsKeysEqual clears. All takes
    ''' primary, foreign and unique keys together, and it is the only value the table comparison in
    ''' this class passes.
    ''' </summary>
    Public Enum KeyType
        All 'FK & UK & PK
        Foreign
        Primary
        Unique
    End Enum
    ''' <summary>
    ''' The numeric values matter. Added = 0, Removed = 1 and Changed = 2 are what the DiffType
    ''' columns of AdChangesList hold, so the members must keep this order.
    ''' </summary>
    Friend Enum ChangeType
        Added
        Removed
        Changed
        ' The forms' names for the same three values.
        AddedInChildComparer = Added
        RemovedInChildComparer = Removed
        Modified = Changed
        nInsert = Added
        nDelete = Removed
        nModify = Changed
    End Enum
    ''' <summary>
    ''' ScriptClass's names for the ChangeType values: remote is the source, local the destination.
    ''' </summary>
    Friend Enum DiffType
        RemoteOnly = ChangeType.Added
        LocalOnly = ChangeType.Removed
        Different = ChangeType.Changed
    End Enum
    '-PER FILTRO OGGETTI DA COMPARARE-------------------------------------------------------
    'definita la stringa dei prefissi degli oggetti da filtrare - Vale X tutti
    Private Shared _filterObjsPrefix() As String

    'torna true se si può effettuare il controllo su quell'oggetto (in relazione ai filtri
    'impostati per quel dataset - il filtro è impostato x tutti gli oggetti anche legati
    'ad altri datasets)

    'salva il prefisso degli oggetti da filtrare - stringa con prefissi separati da 
    'virgole
    Friend Shared Sub SetObjectFilterPrefix(ByVal value As String)
        ' Stores the parsed prefixes in the shared _filterObjsPrefix array. Until this is called
        ' the array is Nothing, and IsObjectToCheck skips the per-dataset test, so only the fixed
        ' temporary-view prefix is excluded. A later call replaces the earlier list rather than
        ' extending it.
        _filterObjsPrefix = GetFilterElements(value)
    End Sub
    ''' <summary>
    ''' Splits a comma-separated prefix list after removing every space, so " tmp_, zz " becomes
    ''' {"tmp_", "zz"}. An empty string yields an empty array, which filters nothing. Only the space
    ''' character is removed, so a tab would stay part of a prefix.
    ''' </summary>
    Private Shared Function GetFilterElements(ByVal value As String) As String()
        If value = String.Empty Then
            Return New String() {}
        Else
            Dim args As String
            args = value
            args = args.Replace(" ", "")
            Return args.Split(",")
        End If
    End Function
    ''' <summary>
    ''' Decides whether a name survives filtering, ignoring case because both sides are upper-cased
    ''' before StartsWith. With prefixes {"tmp_"}, "TMP_Orders" gives False and "Orders" gives True.
    ''' Every collector calls this, so a filtered name is absent from both the source and the
    ''' destination lists and can never be reported as Added, Removed or Changed.
    ''' </summary>
    Private Shared Function IsObjectToCheck(ByVal objName As String) As Boolean
        Dim stgBuild As New System.Text.StringBuilder
        Dim i As Int32
        'controllo per gli oggetti da non controllare specificati x DataSet
        If Not _filterObjsPrefix Is Nothing Then
            For i = 0 To _filterObjsPrefix.Length - 1
                If objName.ToUpper.StartsWith(_filterObjsPrefix(i).ToUpper) Then
                    Return False
                End If
            Next
        End If

        'controllo per oggetti da non controllare x tutti i dataset
        If objName.ToUpper.StartsWith("zz__vwTempVellelio_".ToUpper) Then
            ' Names with this fixed prefix are excluded whatever the per-dataset prefixes are,
            ' even when SetObjectFilterPrefix was never called.
            Return False
        End If

        Return True
    End Function


    'definisce se compriamo anche la posizione colonna (è un flag che si setta a
    'design - non si deve modificare a runtime
    Private Shared _checkColumnsPosition As Boolean
    ''' <summary>
    ''' The flag makes HasColumnChanges also compare each column's ordinal (its ID).
    ''' HasColumnChanges reads it on every column comparison, so it must be set before
    ''' CompareDatabases or CompareTables runs.
    ''' </summary>
    Public Shared Sub SetCheckColumnsPositionFlag(ByVal value As Boolean)
        _checkColumnsPosition = value
    End Sub
    'definisce se comprare anche i trigger di repliaca e autonodo
    Private Shared _checkTriggerReplicaEAutonodo As Boolean
    ''' <summary>
    ''' While this flag is False, the default for a Shared Boolean, GetTriggers drops table triggers
    ''' whose names end in the three __autonodo suffixes. In the same state, HasColumnChanges treats
    ''' the defaults of a __autonodo column present on both sides as equal.
    ''' </summary>
    Friend Shared Sub SetCheckTriggerEAutonodoFlag(ByVal value As Boolean)
        _checkTriggerReplicaEAutonodo = value
    End Sub
    'definisce se compriamo anche i trigger storici
    Private Shared _checkTriggerStorico As Boolean
    ''' <summary>
    ''' While this flag is False, GetTriggers drops table triggers ending in __storico_aggiorna,
    ''' __storico_cancella or __storico_inserisci, so those triggers never show up as differences.
    ''' View triggers are not filtered this way.
    ''' </summary>
    Friend Shared Sub SetCheckTriggerStoricoFlag(ByVal value As Boolean)
        _checkTriggerStorico = value
    End Sub

    ''' <summary>
    ''' This flag only controls the message box in HasColumnChanges. While it is False, each
    ''' compared source column whose collation is not Latin1_General_CI_AS raises a message. The
    ''' collations of the source and destination columns are compared for equality whatever the
    ''' flag's value.
    ''' </summary>
    Private Shared _checkNonControllareLaCollation As Boolean
    ''' <summary>Specifica se si deve oppure no controllare se le collation dei campi di testo
    ''' corrispondono o meno.
    ''' </summary>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Friend Shared Sub SetCheckNonControllareLaCollation(ByVal value As Boolean)
        _checkNonControllareLaCollation = value
    End Sub
    '------------------------------------------------------------------------------------------------
    ' Purpose: Compares database schemas and records the changes found in the destination database.
    '
    ' Parameters: sourceInfo - Source database information.
    '             destinationInfo - Destination database information.
    '             dstChanges - Dataset in which the found changes are saved.
    '             dstCompareObjectList - Objects to compare.
    '             refreshObj - Determines whether objects should be refreshed before
    '                            comparison.
    '             releaseServers - Determines whether servers are disconnected after comparison.
    '
    ' Returns: Number of found incoherences - in case of connection error -1.
    '------------------------------------------------------------------------------------------------
    Public Shared CompareSeconds As Decimal
    ''' <summary>
    ''' Runs the four category comparisons with saveIncoherence True, so every difference is
    ''' recorded instead of stopping at the first one. Each category returns 0 or 1, so the result
    ''' ranges from 0 to 4 and counts categories that have differences, not individual objects. The
    ''' value -1 means ConnectServers failed. The releaseServers argument here decides whether both
    ''' servers are disconnected at the end; the category methods' parameter of the same name is not
    ''' passed on by this call.
    ''' </summary>
    Public Shared Function CompareDatabases(ByVal sourceInfo As DataAccessInfo, _
                                            ByVal destinationInfo As DataAccessInfo, _
                                            ByVal dstChanges As AdChangesList, _
                                            ByVal dstCompareObjectList As AdCompareObjectList, _
                                            Optional ByVal refreshObj As Boolean = False, _
                                            Optional ByVal releaseServers As Boolean = False) As Integer


        Dim t1, t2 As Decimal

        ' Now.Ticks counts 100-nanosecond intervals. The start and end readings are kept as
        ' Decimal, so their difference divides exactly into seconds below.
        t1 = New Decimal(Now.Ticks)

        ' The whole changes dataset is emptied before connecting, so a failed connection returns
        ' -1 with dstChanges empty instead of still holding an earlier run's rows.
        dstChanges.Clear()

        If Not Connection.ConnectServers(sourceInfo, destinationInfo) Then
            Return -1
        End If

        ' Both databases are looked up by the name in each DataAccessInfo, on the servers that
        ' ConnectServers has just connected. All four comparisons share these two objects.
        Dim sourceDB As SQLDMO.Database2 = Connection.GetDatabaseByName(sourceInfo.Server, sourceInfo.Info.DatabaseName)
        Dim destinationDB As SQLDMO.Database2 = Connection.GetDatabaseByName(destinationInfo.Server, destinationInfo.Info.DatabaseName)

        Dim numIncoherences As Integer

        ' Each category clears only its own tables in dstChanges. CompareTables clears
        ' TableColumns, and CompareViewes then adds its view column rows there without clearing
        ' it, so the views must run after the tables for both sets of column rows to survive.
        numIncoherences = CompareDBFunctions(sourceDB, destinationDB, dstChanges, dstCompareObjectList, True, refreshObj)
        numIncoherences += CompareTables(sourceDB, destinationDB, dstChanges, dstCompareObjectList, True, refreshObj)
        numIncoherences += CompareProcedures(sourceDB, destinationDB, dstChanges, dstCompareObjectList, True, refreshObj)
        numIncoherences += CompareViewes(sourceDB, destinationDB, dstChanges, dstCompareObjectList, True, refreshObj)

        ' When releaseServers is False, both servers stay connected after the method returns.
        If releaseServers Then
            CType(sourceInfo.Server, SQLDMO._SQLServer2).DisConnect()
            CType(destinationInfo.Server, SQLDMO._SQLServer2).DisConnect()
        End If

        t2 = New Decimal(Now.Ticks)


        ' Converts elapsed ticks to seconds: 25,000,000 ticks divided by 10,000,000 gives 2.5. The
        ' result overwrites the Shared CompareSeconds field and is set only when the connection
        ' succeeded.
        CompareSeconds = (t2 - t1) / 10000000
        Return numIncoherences

    End Function
    'per il filtro oggetti da comparare
    Private Shared _selectedCompareObjectRow() As DataRow
    ''' <summary>
    ''' Decides whether an object takes part, using the first row of _selectedCompareObjectRow. No
    ''' selected row, or a selected row with an empty DataSet, means every object is compared.
    ''' Otherwise the object needs a detail row for that dataset and name whose OggettoTipo equals
    ''' the enum member's name, for example "Tables". Each Compare method refills the array with
    ''' Select before its loops, and Length is read without a Nothing test, so this must only run
    ''' after that assignment.
    ''' </summary>
    Private Shared Function CanCompareObject(ByVal objName As String, _
                                             ByVal objType As Common.SqlDmoObjects, _
                                             ByVal dstCompareObjectList As AdCompareObjectList) As Boolean

        'controllo se l'oggetto è da considerare o no
        'se non è selezionato alcun dataset si fa il controllo di TUTTI GLI OGGETTI

        Dim result As Boolean = False

        If _selectedCompareObjectRow.Length > 0 Then
            Dim dataSet As String
            ' The dataset name is read by column name from the first selected row; if several rows
            ' are selected, only the first one counts.
            dataSet = _selectedCompareObjectRow(0)(dstCompareObjectList.VellelioDataset.DataSetColumn.ColumnName).ToString()

            If Not dataSet = String.Empty Then
                Dim compareObjRow As AdCompareObjectList.VellelioDatasetDettaglioRow
                ' Detail rows are found by the pair of dataset and object name. Callers pass the
                ' lowercased Hashtable key, so the lookup uses the lowercased object name.
                compareObjRow = dstCompareObjectList.VellelioDatasetDettaglio.FindByDataSetOggettoNome(dataSet, objName)
                ' A row with the right name but a different type, for example a view listed where
                ' a table is being compared, does not qualify.
                If Not compareObjRow Is Nothing AndAlso compareObjRow.OggettoTipo = objType.ToString Then
                    result = True
                End If
            Else
                result = True
            End If
        Else
            result = True
        End If

        Return result
    End Function
    'handle Dataset selected changed
    Public Overloads Shared Sub SelectDatasetToCompare(ByVal datasetName As String, ByRef datasetObjectList As AdCompareObjectList)

        ' Clears Selected on every dataset row first, so afterwards exactly one row is selected,
        ' the one that CanCompareObject and SetDstObjectListDettaglio read. If datasetName is not
        ' present, FindByDataSet returns Nothing and the assignment throws, after every row has
        ' already been deselected.
        For Each row As AdCompareObjectList.VellelioDatasetRow In datasetObjectList.VellelioDataset
            row.Selected = False
        Next row
        datasetObjectList.VellelioDataset.FindByDataSet(datasetName).Selected = True
    End Sub


    '2)SETTA ACOMPAREOBJECTDST: cerca fra la tabelle del dst il dataset nell'ADATASET
    '------------------------------------------------------------------------------------------------
    ' Purpose: Loads the list of datasets of objects to compare - in case the dataset table is not
    '          present in the database returns false.
    '
    ' Parameters: sourceDAInfo - Source database information.
    '             dstObjectList - Dataset in which the datasets are loaded.
    '
    ' Returns: True -> if dataset's informations reads from database otherwise False
    '------------------------------------------------------------------------------------------------
    Public Shared Function SetDstObjectList(ByVal sourceDAInfo As DataAccessInfo, ByRef dstObjectList As AdCompareObjectList) As Boolean
        ' Returns False and leaves dstObjectList untouched when the VellelioDataset table does not
        ' exist. The table is not cleared here, so rows are appended to any already present.
        Dim server As SQLDMO.SQLServer2 = sourceDAInfo.Server
        Dim dbName As String = sourceDAInfo.Info.DatabaseName
        Dim tableName As String = "VellelioDataset"

        'VERIFICO L'ESISTENZA DELLA TABELLA
        Dim tmpNumTbls As Integer = -1
        ' ExistUserTable is called first, so a database without the table yields False instead of
        ' a query error. tmpNumTbls receives a value from the call and is not read afterwards.
        If FdSQLDMO.ExistUserTable(server, dbName, tableName, tmpNumTbls) Then

            Dim sqlQuery As String
            Dim queryResults As SQLDMO.QueryResults2
            Dim sourceDB As SQLDMO.Database2 = Connection.GetDatabaseByName(sourceDAInfo.Server, sourceDAInfo.Info.DatabaseName)

            'carico il dataset selected
            sqlQuery = "SELECT " & dstObjectList.VellelioDataset.DataSetColumn.ColumnName
            ' The SELECT list is built from the typed table's own column and table names, so the
            ' query follows the dataset schema. The three columns are read back below by ordinals
            ' 1, 2 and 3, in this order.
            sqlQuery += "," & dstObjectList.VellelioDataset.ProgettoNomeColumn.ColumnName
            sqlQuery += "," & dstObjectList.VellelioDataset.ProgettoPathColumn.ColumnName

            sqlQuery += " FROM " & dstObjectList.VellelioDataset.TableName

            queryResults = sourceDB.ExecuteWithResults(sqlQuery)

            ' A first row with empty DataSet, ProgettoNome and ProgettoPath and with Selected True
            ' is added before the loaded rows. CanCompareObject reads an empty DataSet as "compare
            ' everything", so until another dataset is selected no object filter applies.
            dstObjectList.VellelioDataset.AddVellelioDatasetRow(String.Empty, String.Empty, _
                                                          String.Empty, True)
            Dim i As Integer
            ' QueryResults rows are numbered from 1, so the loop runs from 1 to Rows. A result
            ' with zero rows leaves only the blank entry. Every loaded row starts unselected.
            For i = 1 To queryResults.Rows

                dstObjectList.VellelioDataset.AddVellelioDatasetRow(Common.GetStringFromQueryResultField(queryResults, i, 1), _
                                                              Common.GetStringFromQueryResultField(queryResults, i, 2), _
                                                              Common.GetStringFromQueryResultField(queryResults, i, 3), False)

            Next

            sourceDB = Nothing

            Return True
        Else
            Return False
        End If

    End Function

    Public Shared Sub SetDstObjectListDettaglio(ByVal sourceDAInfo As DataAccessInfo, ByRef dstObjectList As AdCompareObjectList)
        ' The detail table is emptied first, so it only ever holds the objects of the dataset
        ' selected at the time of the call.
        dstObjectList.VellelioDatasetDettaglio.Clear()
        Dim selectedObj() As DataRow = _
                          dstObjectList.VellelioDataset.Select(dstObjectList.VellelioDataset.SelectedColumn.ColumnName & "=True")

        ' When no dataset row is selected, the detail table stays empty and CanCompareObject
        ' compares every object.
        If selectedObj.Length > 0 Then
            Dim sqlQuery As String
            Dim queryResults As SQLDMO.QueryResults2
            Dim sourceDB As SQLDMO.Database2 = Connection.GetDatabaseByName(sourceDAInfo.Server, sourceDAInfo.Info.DatabaseName)
            'carico il dataset selected
            sqlQuery = "SELECT " & dstObjectList.VellelioDatasetDettaglio.DataSetColumn.ColumnName
            sqlQuery += "," & dstObjectList.VellelioDatasetDettaglio.OggettoNomeColumn.ColumnName
            sqlQuery += "," & dstObjectList.VellelioDatasetDettaglio.OggettoTipoColumn.ColumnName
            sqlQuery += " FROM " & dstObjectList.VellelioDatasetDettaglio.TableName
            sqlQuery += " WHERE " & dstObjectList.VellelioDatasetDettaglio.DataSetColumn.ColumnName
            ' Item(0) is the first column, which SetDstObjectList fills with the dataset name.
            ' Single quotes are doubled so that a name containing one stays inside the SQL
            ' literal. When the blank default row is selected, the WHERE clause compares against
            ' an empty name.
            sqlQuery += " = '" & selectedObj(0).Item(0).ToString.Replace("'", "''") & "'"
            queryResults = sourceDB.ExecuteWithResults(sqlQuery)

            Dim i As Integer
            ' QueryResults rows and fields are 1-based. Fields 1 to 3 map to DataSet, OggettoNome
            ' and OggettoTipo in the order of the SELECT list.
            For i = 1 To queryResults.Rows

                dstObjectList.VellelioDatasetDettaglio.AddVellelioDatasetDettaglioRow(Common.GetStringFromQueryResultField(queryResults, i, 1), Common.GetStringFromQueryResultField(queryResults, i, 2), Common.GetStringFromQueryResultField(queryResults, i, 3))

            Next
        End If
    End Sub
    'FUNCTIONS
#Region " Database functions compare "

    ''------------------------------------------------------------------------------------------------
    '' Purpose: Compares database functions.
    ''
    '' Parameters: dbSource - Source database.
    ''             dbDestination - Destination database.
    ''             dstChanges - Dataset used for reporting each database change.
    ''             dstCompareObjectList - Objects to compare.
    ''             saveIncoherence - Determines whether changes should be saved to dstChanges
    ''                               or not.
    ''             refreshBeforeCompare - Determines whether objects should be refreshed before
    ''                                    comparison.
    '
    '' Returns: 1 if incoherencies were found, otherwise 0.
    ''------------------------------------------------------------------------------------------------
    Friend Shared Function CompareDBFunctions(ByVal dbSource As SQLDMO.Database2, _
                                              ByVal dbDestination As SQLDMO.Database2, _
                                              ByVal dstChanges As AdChangesList, _
                                              ByVal dstCompareObjectList As AdCompareObjectList, _
                                              Optional ByVal saveIncoherence As Boolean = False, _
                                              Optional ByVal refreshBeforeCompare As Boolean = False, _
                                              Optional ByVal releaseServers As Boolean = False) As Integer
        ' Only the Functions table of the changes dataset is cleared, so calling this method alone
        ' refreshes the function results without touching the other categories.
        dstChanges.Functions.Clear()

        Dim intReturnValue As Integer = 0

        Dim checkedObjects As New Collections.Specialized.StringCollection()

        ' Both Hashtables are keyed by lowercased name, so two functions whose names differ only
        ' in case are paired and compared. They are never reported as one Added plus one Removed.
        Dim sourceFuncList As Hashtable = GetUserDefFunctions(dbSource, refreshBeforeCompare)
        Dim dstFuncList As Hashtable = GetUserDefFunctions(dbDestination, refreshBeforeCompare)

        '-CODICE PER FILTRO OGGETTI DA COMPARARE---------------------------------------
        _selectedCompareObjectRow = dstCompareObjectList.VellelioDataset.Select(dstCompareObjectList.VellelioDataset.SelectedColumn.ColumnName & "=True")

        '---------------------------------------------------------------------------------
        For Each objName As String In sourceFuncList.Keys
            Dim sourceFn, destFn As UserDefinedFunction
            '-CODICE PER FILTRO OGETTI DA COMPARARE - canComparObject = true -----
            If CanCompareObject(objName, Common.SqlDmoObjects.Functions, dstCompareObjectList) Then
                ' The first pass walks the source names. A name also found in the destination is
                ' compared, and a name missing there is Added. Every visited source name goes into
                ' checkedObjects even when the filter rejects it, so the second pass never reports
                ' that name as Removed.
                If dstFuncList.ContainsKey(objName) Then
                    sourceFn = CType(sourceFuncList(objName), UserDefinedFunction)
                    destFn = CType(dstFuncList(objName), UserDefinedFunction)

                    ' Definitions are compared as trimmed text, ignoring case, so leading or
                    ' trailing whitespace and keyword case do not count, but differences in inner
                    ' spacing or line breaks do. The Type property of the two functions must also
                    ' match.
                    If String.Compare(sourceFn.Text.Trim(), destFn.Text.Trim(), True) <> 0 OrElse _
                        sourceFn.Type <> destFn.Type Then

                        intReturnValue = 1
                        ' With saveIncoherence False the method stops at the first difference. The
                        ' 1 already set is the whole answer, and the guard below then skips the
                        ' destination pass.
                        If Not saveIncoherence Then Exit For

                        dstChanges.Functions.AddFunctionsRow(objName, ChangeType.Changed)
                    End If
                Else
                    intReturnValue = 1
                    If Not saveIncoherence Then Exit For

                    dstChanges.Functions.AddFunctionsRow(objName, ChangeType.Added)
                End If
            End If

            checkedObjects.Add(objName)
        Next objName
        '-------------------------------------------------------------------------
        If intReturnValue = 0 OrElse saveIncoherence Then
            ' This pass runs when nothing has been found yet, or when every difference must be
            ' saved. Destination names not visited in the first pass exist only in the destination
            ' and are recorded as Removed, subject to the same filter.
            For Each objName As String In dstFuncList.Keys
                If Not checkedObjects.Contains(objName) Then
                    '-CODICE PER FILTRO OGGETTI DA COMPARARE - canComparObject = true
                    If CanCompareObject(objName, Common.SqlDmoObjects.Functions, dstCompareObjectList) Then
                        intReturnValue = 1
                        If Not saveIncoherence Then Exit For

                        dstChanges.Functions.AddFunctionsRow(objName, ChangeType.Removed)
                    End If
                End If
            Next objName
        End If

        Return intReturnValue
    End Function

    ''------------------------------------------------------------------------------------------------
    '' Purpose: Returns user defined function collection.
    ''
    '' Parameters: db - Database to take collection from.
    ''             refreshCollection - Flag that specifies whether refresh function collection.
    '
    '' Returns: User defined functions.
    ''------------------------------------------------------------------------------------------------
    Public Shared Function GetUserDefFunctions(ByVal db As SQLDMO.Database2, _
                                              ByVal refreshCollection As Boolean) As Hashtable
        ' Refresh(True) makes SQL-DMO re-read the collection before it is enumerated. System
        ' functions and names rejected by IsObjectToCheck are left out. Each key is the lowercased
        ' name and each value the SQL-DMO object, so two functions with the same name under
        ' different owners would make Hashtable.Add throw on the second.
        Dim list As New Hashtable()
        Dim userDefFunc As UserDefinedFunction

        If refreshCollection Then
            db.UserDefinedFunctions.Refresh(True)
        End If

        For Each userDefFunc In db.UserDefinedFunctions
            If Not userDefFunc.SystemObject AndAlso IsObjectToCheck(userDefFunc.Name) Then
                list.Add(userDefFunc.Name.ToLower(), userDefFunc)
            End If
        Next userDefFunc

        Return list
    End Function

#End Region

#Region " Stored procedures compare "

    ''------------------------------------------------------------------------------------------------
    '' Purpose: Compares stored procedures.
    ''
    '' Parameters: dbSource - Source database.
    ''             dbDestination - Destination database.
    ''             dstChanges - Dataset used for reporting each database change.
    ''             dstCompareObjectList - Objects to compare.
    ''             saveIncoherence - Determines whether changes should be saved to dstChanges
    ''                               or not.
    ''             refreshBeforeCompare - Determines whether objects should be refreshed before
    ''                                    comparison.
    '
    '' Returns: 1 if incoherencies were found, otherwise 0.
    ''------------------------------------------------------------------------------------------------
    Friend Shared Function CompareProcedures(ByVal dbSource As SQLDMO.Database2, _
                                             ByVal dbDestination As SQLDMO.Database2, _
                                             ByVal dstChanges As AdChangesList, _
                                             ByVal dstCompareObjectList As AdCompareObjectList, _
                                             Optional ByVal saveIncoherence As Boolean = False, _
                                             Optional ByVal refreshBeforeCompare As Boolean = False, _
                                             Optional ByVal releaseServers As Boolean = False) As Integer

        ' Follows the same two-pass pattern as CompareDBFunctions and clears only the Procedures
        ' change table.
        dstChanges.Procedures.Clear()

        Dim intReturnValue As Integer = 0

        Dim checkedObjects As New Collections.Specialized.StringCollection()

        Dim sourceSpList As Hashtable = GetProcedures(dbSource, refreshBeforeCompare)
        Dim dstSpList As Hashtable = GetProcedures(dbDestination, refreshBeforeCompare)

        '-CODICE PER FILTRO OGGETTI DA COMPARARE---------------------------------------
        _selectedCompareObjectRow = dstCompareObjectList.VellelioDataset.Select(dstCompareObjectList.VellelioDataset.SelectedColumn.ColumnName & "=True")

        '---------------------------------------------------------------------------------
        For Each objName As String In sourceSpList.Keys
            Dim sourceSp, destSp As StoredProcedure2
            '-CODICE PER FILTRO OGETTI DA COMPARARE - canComparObject = true -----
            If CanCompareObject(objName, Common.SqlDmoObjects.Procedures, dstCompareObjectList) Then
                If dstSpList.ContainsKey(objName) Then
                    sourceSp = CType(sourceSpList(objName), StoredProcedure2)
                    destSp = CType(dstSpList(objName), StoredProcedure2)

                    ' Procedure text goes through PurgeString before the case-insensitive
                    ' comparison, so spacing, CR LF pairs, tabs and a " dbo." owner prefix are
                    ' ignored. For example, "CREATE PROC p AS SELECT * FROM dbo.T" and "create
                    ' proc p as select * from T" both reduce to the same letters and compare
                    ' equal.
                    If String.Compare(PurgeString(sourceSp.Text), PurgeString(destSp.Text), True) <> 0 OrElse _
                        sourceSp.Type <> destSp.Type Then

                        intReturnValue = 1
                        If Not saveIncoherence Then Exit For

                        dstChanges.Procedures.AddProceduresRow(objName, ChangeType.Changed)
                    End If
                Else
                    intReturnValue = 1
                    If Not saveIncoherence Then Exit For

                    dstChanges.Procedures.AddProceduresRow(objName, ChangeType.Added)
                End If
            End If

            checkedObjects.Add(objName)
        Next objName
        '-------------------------------------------------------------------------

        If intReturnValue = 0 OrElse saveIncoherence Then
            ' Procedures found only in the destination and accepted by the filter are recorded as
            ' Removed. Without saving, the loop ends at the first one.
            For Each objName As String In dstSpList.Keys
                If Not checkedObjects.Contains(objName) Then
                    '-CODICE PER FILTRO OGGETTI DA COMPARARE - canComparObject = true
                    If CanCompareObject(objName, Common.SqlDmoObjects.Procedures, dstCompareObjectList) Then
                        intReturnValue = 1
                        If Not saveIncoherence Then Exit For

                        dstChanges.Procedures.AddProceduresRow(objName, ChangeType.Removed)
                    End If
                End If
            Next objName
        End If

        Return intReturnValue
    End Function

    ''------------------------------------------------------------------------------------------------
    '' Purpose: Returns stored procedure collection.
    ''
    '' Parameters: db - Database to take collection from.
    ''             refreshCollection - Flag that specifies whether refresh procedure collection.
    '
    '' Returns: Store procedures.
    ''------------------------------------------------------------------------------------------------
    Public Shared Function GetProcedures(ByVal db As SQLDMO.Database2, _
                                         ByVal refreshCollection As Boolean) As Hashtable
        ' Keeps non-system procedures that pass IsObjectToCheck, keyed by lowercased name, and
        ' reloads the collection first when asked to.
        Dim list As New Hashtable()
        Dim sp As StoredProcedure2

        If refreshCollection Then
            db.StoredProcedures.Refresh(True)
        End If

        For Each sp In db.StoredProcedures
            If Not sp.SystemObject AndAlso IsObjectToCheck(sp.Name) Then list.Add(sp.Name.ToLower(), sp)
        Next sp

        Return list
    End Function
#End Region
    '''VIEWS
#Region " Views compare "

    ''------------------------------------------------------------------------------------------------
    '' Purpose: Compare views schemas.
    ''
    '' Parameters: dbSource, dbDestination - Databases to compare.
    ''             dstChanges - Dataset used for reporting each database change.
    ''
    '' Returns: 1 if incoherencies were found, otherwise 0.
    ''------------------------------------------------------------------------------------------------
    Friend Shared Function CompareViewes(ByVal dbSource As SQLDMO.Database2, _
                                         ByVal dbDestination As SQLDMO.Database2, _
                                         ByVal dstChanges As AdChangesList, _
                                         ByVal dstCompareObjectList As AdCompareObjectList, _
                                         Optional ByVal saveIncoherence As Boolean = False, _
                                         Optional ByVal refreshBeforeCompare As Boolean = False, _
                                         Optional ByVal releaseServers As Boolean = False) As Integer
        ' Clears the view, view-index and view-trigger tables. View column rows go to
        ' TableColumns, which this method does not clear; IsColumnsEqual replaces only the rows of
        ' the view being compared.
        Dim intReturnValue As Integer = 0

        Dim checkedObjects As New Collections.Specialized.StringCollection()

        dstChanges.Views.Clear()
        dstChanges.ViewIndexes.Clear()
        dstChanges.ViewTriggers.Clear()

        Dim sourceViewList As Hashtable = GetViewes(dbSource, refreshBeforeCompare)
        Dim dstViewList As Hashtable = GetViewes(dbDestination, refreshBeforeCompare)

        '-CODICE PER FILTRO OGGETTI DA COMPARARE---------------------------------------
        _selectedCompareObjectRow = dstCompareObjectList.VellelioDataset.Select(dstCompareObjectList.VellelioDataset.SelectedColumn.ColumnName & "=True")
        '---------------------------------------------------------------------------------
        For Each objName As String In sourceViewList.Keys
            Dim sourceView, destView As View2
            '-CODICE PER FILTRO OGETTI DA COMPARARE - canComparObject = true -----
            If CanCompareObject(objName, Common.SqlDmoObjects.Views, dstCompareObjectList) Then
                If dstViewList.ContainsKey(objName) Then
                    Dim indxOrTrigChanged As Boolean = False
                    sourceView = CType(sourceViewList(objName), View2)
                    destView = CType(dstViewList(objName), View2)

                    ' Only the trimmed view text is compared here, ignoring case. Unlike procedure
                    ' text it does not pass through PurgeString, so reformatting a view's body
                    ' counts as a change.
                    If String.Compare(sourceView.Text.Trim(), destView.Text.Trim(), True) <> 0 Then

                        intReturnValue = 1
                        If Not saveIncoherence Then Exit For

                        dstChanges.Views.AddViewsRow(sourceView.Name, ChangeType.Changed)
                        indxOrTrigChanged = True
                    End If


                    ' Indexes, triggers and columns are compared even when the text already
                    ' differed, so their detail rows are still saved. indxOrTrigChanged records
                    ' that a Changed row was already written, so a differing detail does not add a
                    ' second Changed row for the same view.
                    If Not CheckViewReletedObj(sourceView, destView, dstChanges, False, saveIncoherence) AndAlso Not indxOrTrigChanged Then
                        intReturnValue = 1
                        If Not saveIncoherence Then Exit For
                        dstChanges.Views.AddViewsRow(objName, ChangeType.Changed)
                    End If
                Else
                    intReturnValue = 1
                    If Not saveIncoherence Then Exit For

                    ' For a view that is missing in the destination, the helper gets Nothing as
                    ' the destination. Every index, trigger and column of the source view is
                    ' therefore recorded as Added, before the view's own row.
                    CheckViewReletedObj(CType(sourceViewList(objName), View2), Nothing, dstChanges, False, saveIncoherence)
                    dstChanges.Views.AddViewsRow(objName, ChangeType.Added)
                End If
            End If


            checkedObjects.Add(objName)
        Next objName
        '-CODICE PER FILTRO OGGETTI DA COMPARARE------------------------------------------------
        If intReturnValue = 0 OrElse saveIncoherence Then
            For Each objName As String In dstViewList.Keys
                If Not checkedObjects.Contains(objName) Then
                    '-CODICE PER FILTRO OGGETTI DA COMPARARE - canComparObject = true
                    If CanCompareObject(objName, Common.SqlDmoObjects.Views, dstCompareObjectList) Then
                        intReturnValue = 1
                        If Not saveIncoherence Then Exit For

                        ' This mirrors the Added case: with Nothing as the source, every detail of
                        ' the destination-only view is recorded as Removed.
                        CheckViewReletedObj(Nothing, CType(dstViewList(objName), View2), dstChanges, False, saveIncoherence)
                        dstChanges.Views.AddViewsRow(objName, ChangeType.Removed)
                    End If
                End If
            Next objName
        End If
        Return intReturnValue
    End Function

    ''------------------------------------------------------------------------------------------------
    '' Purpose: Returns view collection.
    ''
    '' Parameters: db - Database to take collection from.
    ''             refreshCollection - Flag that specifies whether refresh view collection.
    '
    '' Returns: Views.
    ''------------------------------------------------------------------------------------------------
    Public Shared Function GetViewes(ByVal db As SQLDMO.Database2, _
                                      ByVal refreshCollection As Boolean) As Hashtable
        ' Uses the same lowercased-key filtering as the other collectors. Unlike GetTables, it
        ' excludes no extra fixed name.
        Dim list As New Hashtable()
        Dim vw As View2

        If refreshCollection Then
            db.Views.Refresh(True)
        End If

        For Each vw In db.Views

            If Not vw.SystemObject AndAlso IsObjectToCheck(vw.Name) Then
                list.Add(vw.Name.ToLower(), vw)
            End If
        Next vw

        Return list
    End Function
    ''------------------------------------------------------------------------------------------------
    '' Purpose: Compares source view with destination view.
    ''
    '' Parameters: v1, v2 - Views to compare. Source view is representat by v1 and destination view by
    ''                      v2.
    ''             saveIncoherence - Determines whether changes should be saved to dstchanges
    ''                               or not.
    ''
    '' Returns: Indicates whether views are equal or not.
    ''------------------------------------------------------------------------------------------------

    Friend Shared Function CheckViewReletedObj(ByVal v1 As SQLDMO.View2, _
                                                ByVal v2 As SQLDMO.View2, _
                                                ByVal dstchanges As AdChangesList, _
                                                ByVal refreshBeforeCompare As Boolean, _
                                                ByVal saveIncoherence As Boolean) As Boolean

        ' At least one view must be given. The missing side is passed as Nothing, and each
        ' collector returns an empty Hashtable for it, so a one-sided view produces only Added or
        ' only Removed details.
        If v1 Is Nothing And v2 Is Nothing Then
            Throw New ArgumentException("Parametri non validi")
        End If

        ' The owner name written into the detail rows is the lowercased name of whichever view
        ' exists, and the source view's name when both exist.
        Dim objName As String
        If v1 Is Nothing Then
            objName = v2.Name.ToLower
        ElseIf v2 Is Nothing Then
            objName = v1.Name.ToLower

        Else
            objName = v1.Name.ToLower
        End If

        Dim sourceIndexList As Hashtable = GetIndexes(v1, refreshBeforeCompare)
        Dim destIndexList As Hashtable = GetIndexes(v2, refreshBeforeCompare)

        Dim sourceTriggerList As Hashtable = GetTriggers(v1, refreshBeforeCompare)
        Dim destTriggerList As Hashtable = GetTriggers(v2, refreshBeforeCompare)

        Dim sourceColumnsList As Hashtable = GetColumns(v1, refreshBeforeCompare)
        Dim destColumnsList As Hashtable = GetColumns(v2, refreshBeforeCompare)

        ' When saving, the plain And (not AndAlso) evaluates all three comparisons, so each
        ' records its rows, and the result is True only if none of them found a difference.
        ' Without saving, the checks stop at the first difference, testing indexes first.
        If saveIncoherence Then
            Return (IsIndexesEqual(objName, dstchanges, sourceIndexList, destIndexList, False, saveIncoherence) And _
                    IsTriggersEqual(objName, dstchanges, sourceTriggerList, destTriggerList, False, saveIncoherence) And _
                    IsColumnsEqual(objName, dstchanges, sourceColumnsList, destColumnsList, saveIncoherence))

        Else

            If Not IsIndexesEqual(objName, dstchanges, sourceIndexList, destIndexList, False, saveIncoherence) Then
                Return False
            End If

            If Not IsTriggersEqual(objName, dstchanges, sourceTriggerList, destTriggerList, False, saveIncoherence) Then
                Return False
            End If

            If Not IsColumnsEqual(objName, dstchanges, sourceColumnsList, destColumnsList, saveIncoherence) Then
                Return False
            End If

            Return True
        End If

    End Function
#End Region


    '-TABLES--------------------------------------------------------------
#Region "Table compare"
    ''------------------------------------------------------------------------------------------------
    '' Purpose: Compares tables.
    ''
    '' Parameters: dbSource - Source database.
    ''             dbDestination - Destination database.
    ''             dstChanges - Dataset used for reporting each database change.
    ''             dstCompareObjectList - Objects to compare.
    ''             saveIncoherence - Determines whether changes should be saved to dstChanges
    ''                               or not.
    ''             refreshBeforeCompare - Determines whether objects should be refreshed before
    ''                                    comparison.
    '
    '' Returns: 1 if incoherencies were found, otherwise 0.
    ''------------------------------------------------------------------------------------------------
    Friend Shared Function CompareTables(ByVal dbSource As SQLDMO.Database2, _
                                         ByVal dbDestination As SQLDMO.Database2, _
                                         ByVal dstChanges As AdChangesList, _
                                         ByVal dstCompareObjectList As AdCompareObjectList, _
                                         Optional ByVal saveIncoherence As Boolean = False, _
                                         Optional ByVal refreshBeforeCompare As Boolean = False, _
                                         Optional ByVal releaseServers As Boolean = False) As Integer

        ' Clears the table rows and all seven table detail change tables before comparing,
        ' including TableColumns. The view comparison that runs afterwards in CompareDatabases
        ' writes its column rows into that same table.
        dstChanges._Tables.Clear()
        dstChanges.TableChecks.Clear()
        dstChanges.TableColumns.Clear()
        dstChanges.TableFKeys.Clear()
        dstChanges.TableIndexes.Clear()
        dstChanges.TablePKeys.Clear()
        dstChanges.TableTriggers.Clear()
        dstChanges.TableUKeys.Clear()

        Dim intReturnValue As Integer = 0
        Dim checkedObjects As New Collections.Specialized.StringCollection()

        Dim sourceTblList As Hashtable = GetTables(dbSource, refreshBeforeCompare)
        Dim dstTblList As Hashtable = GetTables(dbDestination, refreshBeforeCompare)

        '-CODICE PER FILTRO OGGETTI DA COMPARARE---------------------------------------
        _selectedCompareObjectRow = dstCompareObjectList.VellelioDataset.Select(dstCompareObjectList.VellelioDataset.SelectedColumn.ColumnName & "=True")

        '---------------------------------------------------------------------------------
        For Each objName As String In sourceTblList.Keys
            Dim sourceTable, destTable As Table2
            '-CODICE PER FILTRO OGETTI DA COMPARARE - canComparObject = true -----
            If CanCompareObject(objName, Common.SqlDmoObjects.Tables, dstCompareObjectList) Then
                If dstTblList.ContainsKey(objName) Then

                    Dim indxOrTrigChanged As Boolean = False

                    sourceTable = CType(sourceTblList(objName), Table2)
                    destTable = CType(dstTblList(objName), Table2)

                    ' The table-level properties compared directly are the ANSI_NULLS status, the
                    ' full-text catalog name and the full-text index setting. All other
                    ' differences come from CheckTableReletedObj.
                    If sourceTable.AnsiNullsStatus <> destTable.AnsiNullsStatus OrElse _
                             sourceTable.FullTextCatalogName <> destTable.FullTextCatalogName OrElse _
                             sourceTable.FullTextIndex <> destTable.FullTextIndex Then


                        intReturnValue = 1
                        If Not saveIncoherence Then Exit For
                        ' The row count comes from the destination
                        ' table.
                        dstChanges._Tables.Add_TablesRow(objName, ChangeType.Changed, destTable.Rows)
                        indxOrTrigChanged = True
                    End If

                    ' Details are compared even when the table-level properties already differed,
                    ' and the flag prevents a second Changed row for the table. For example, a
                    ' different ANSI_NULLS setting plus a new column gives one Changed table row
                    ' and one Added column row.
                    If Not CheckTableReletedObj(sourceTable, destTable, dstChanges, False, saveIncoherence) AndAlso Not indxOrTrigChanged Then
                        intReturnValue = 1
                        If Not saveIncoherence Then Exit For

                        dstChanges._Tables.Add_TablesRow(objName, ChangeType.Changed, destTable.Rows)
                    End If
                Else
                    intReturnValue = 1
                    If Not saveIncoherence Then Exit For

                    ' The helper gets Nothing as the destination, so each index, trigger, check,
                    ' column and key of the source table is saved as Added. Its Boolean result is
                    ' not needed here.
                    CheckTableReletedObj(CType(sourceTblList(objName), Table2), Nothing, dstChanges, False, saveIncoherence)

                    ' The row count is 0 because the table does not exist
                    ' in the destination.
                    dstChanges._Tables.Add_TablesRow(objName, ChangeType.Added, 0)
                End If
            End If


            checkedObjects.Add(objName)
        Next objName
        '-CODICE PER FILTRO OGGETTI DA COMPARARE------------------------------------------------
        If intReturnValue = 0 OrElse saveIncoherence Then
            For Each objName As String In dstTblList.Keys
                If Not checkedObjects.Contains(objName) Then
                    '-CODICE PER FILTRO OGGETTI DA COMPARARE - canComparObject = true
                    If CanCompareObject(objName, Common.SqlDmoObjects.Tables, dstCompareObjectList) Then


                        intReturnValue = 1
                        If Not saveIncoherence Then Exit For
                        Dim ta As Table2 = CType(dstTblList(objName), Table2)

                        ' This mirrors the Added case: with Nothing as the source, each detail of
                        ' the destination-only table is saved as Removed.
                        CheckTableReletedObj(Nothing, ta, dstChanges, False, saveIncoherence)
                        ' With the destination table's row count.
                        dstChanges._Tables.Add_TablesRow(objName, ChangeType.Removed, ta.Rows)
                    End If
                End If
            Next objName
        End If

        Return intReturnValue
    End Function

    ''------------------------------------------------------------------------------------------------
    '' Purpose: Returns table collection.
    ''
    '' Parameters: db - Database to take collection from.
    ''             refreshCollection - Flag that specifies whether refresh table collection.
    '
    '' Returns: Tables.
    ''------------------------------------------------------------------------------------------------
    Public Shared Function GetTables(ByVal db As SQLDMO.Database2, _
                                      ByVal refreshCollection As Boolean) As Hashtable
        ' Besides system objects and filtered prefixes, a table named sysdiagrams in any letter
        ' case is excluded. Because the key is the lowercased name, two tables with the same name
        ' under different owners would make Hashtable.Add throw on the second.
        Dim list As New Hashtable()
        Dim tbl As Table2

        If refreshCollection Then
            db.Tables.Refresh(True)
        End If

        For Each tbl In db.Tables
            If Not tbl.SystemObject AndAlso IsObjectToCheck(tbl.Name) AndAlso tbl.Name.ToLower <> "sysdiagrams" Then list.Add(tbl.Name.ToLower(), tbl)
        Next tbl

        Return list
    End Function

    ''' <summary>
    ''' Builds Hashtables keyed by lowercased name for the indexes, triggers, checks, columns and
    ''' all keys of each side, with Nothing on a missing side giving empty Hashtables. It then
    ''' compares them in that order. When saving, the non-short-circuit And runs all five
    ''' comparisons so every detail table receives its rows; otherwise the first difference returns
    ''' False. Passing Nothing for both tables throws ArgumentException.
    ''' </summary>
    Friend Shared Function CheckTableReletedObj(ByVal tbl1 As SQLDMO.Table2, _
                                         ByVal tbl2 As SQLDMO.Table2, _
                                         ByVal dstChanges As AdChangesList, _
                                         ByVal refreshBeforeCompare As Boolean, _
                                         ByVal saveIncoherence As Boolean) As Boolean

        If tbl1 Is Nothing And tbl2 Is Nothing Then
            Throw New ArgumentException("Parametri non validi")
        End If

        Dim objName As String

        If tbl1 Is Nothing Then
            objName = tbl2.Name.ToLower
        ElseIf tbl2 Is Nothing Then

            objName = tbl1.Name.ToLower
        Else
            objName = tbl1.Name.ToLower
        End If

        Dim sourceIndexList As Hashtable = GetIndexes(tbl1, refreshBeforeCompare)
        Dim destIndexList As Hashtable = GetIndexes(tbl2, refreshBeforeCompare)

        Dim sourceTriggerList As Hashtable = GetTriggers(tbl1, refreshBeforeCompare)
        Dim destTriggerList As Hashtable = GetTriggers(tbl2, refreshBeforeCompare)

        Dim sourceCheckList As Hashtable = GetChecks(tbl1, refreshBeforeCompare)
        Dim destCheckList As Hashtable = GetChecks(tbl2, refreshBeforeCompare)

        Dim sourceColumnsList As Hashtable = GetColumns(tbl1, refreshBeforeCompare)
        Dim destColumnsList As Hashtable = GetColumns(tbl2, refreshBeforeCompare)

        Dim sourcePKeyList As Hashtable = GetKeys(tbl1, KeyType.All, refreshBeforeCompare)
        Dim destPKeyList As Hashtable = GetKeys(tbl2, KeyType.All, refreshBeforeCompare)
        '-------------------------------------------------------------------------------------------------------
        If saveIncoherence Then
            Return ( _
                   IsIndexesEqual(objName, dstChanges, sourceIndexList, destIndexList, True, saveIncoherence) And _
                   IsTriggersEqual(objName, dstChanges, sourceTriggerList, destTriggerList, True, saveIncoherence) And _
                   IsChecksEqual(objName, dstChanges, sourceCheckList, destCheckList, saveIncoherence) And _
                   IsColumnsEqual(objName, dstChanges, sourceColumnsList, destColumnsList, saveIncoherence) And _
                   IsKeysEqual(objName, dstChanges, sourcePKeyList, destPKeyList, KeyType.All, saveIncoherence))
        Else
            If Not IsIndexesEqual(objName, dstChanges, sourceIndexList, destIndexList, True, saveIncoherence) Then
                Return False
            End If

            If Not IsTriggersEqual(objName, dstChanges, sourceTriggerList, destTriggerList, True, saveIncoherence) Then
                Return False
            End If

            If Not IsChecksEqual(objName, dstChanges, sourceCheckList, destCheckList, saveIncoherence) Then
                Return False
            End If

            If Not IsColumnsEqual(objName, dstChanges, sourceColumnsList, destColumnsList, saveIncoherence) Then
                Return False
            End If

            If Not IsKeysEqual(objName, dstChanges, sourcePKeyList, destPKeyList, KeyType.All, saveIncoherence) Then
                Return False
            End If

            Return True
        End If
    End Function
#End Region

    '-COMPARE IN TERNI DI OBJ STANDARD (indici, triggers, etc)------------------------------
#Region "Compare di obj generici"

    ''' <summary>
    ''' Each flag tested below must be set in both indexes or in neither of them. For example, a
    ''' clustered unique source index against a nonclustered unique destination index fails the
    ''' first test. Bits of Type that are not tested here are not compared.
    ''' </summary>
    Friend Shared Function IsIndexTypeEqual(ByVal index1 As SQLDMO.Index2, ByVal index2 As SQLDMO.Index2) As Boolean
        If (index1.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Clustered) <> 0 Then
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Clustered) = 0 Then Return False
        Else
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Clustered) <> 0 Then Return False
        End If
        If (index1.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Default) <> 0 Then
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Default) = 0 Then Return False
        Else
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Default) <> 0 Then Return False
        End If
        If (index1.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIIndex) <> 0 Then
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIIndex) = 0 Then Return False
        Else
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIIndex) <> 0 Then Return False
        End If
        If (index1.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIPrimaryKey) <> 0 Then
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIPrimaryKey) = 0 Then Return False
        Else
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIPrimaryKey) <> 0 Then Return False
        End If
        If (index1.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIUniqueKey) <> 0 Then
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIUniqueKey) = 0 Then Return False
        Else
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIUniqueKey) <> 0 Then Return False
        End If
        If (index1.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DropExist) <> 0 Then
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DropExist) = 0 Then Return False
        Else
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DropExist) <> 0 Then Return False
        End If
        If (index1.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Hypothetical) <> 0 Then
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Hypothetical) = 0 Then Return False
        Else
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Hypothetical) <> 0 Then Return False
        End If
        If (index1.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_IgnoreDupKey) <> 0 Then
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_IgnoreDupKey) = 0 Then Return False
        Else
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_IgnoreDupKey) <> 0 Then Return False
        End If
        If (index1.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_NoRecompute) <> 0 Then
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_NoRecompute) = 0 Then Return False
        Else
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_NoRecompute) <> 0 Then Return False
        End If
        If (index1.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_PadIndex) <> 0 Then
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_PadIndex) = 0 Then Return False
        Else
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_PadIndex) <> 0 Then Return False
        End If
        If (index1.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_SortedData) <> 0 Then
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_SortedData) = 0 Then Return False
        Else
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_SortedData) <> 0 Then Return False
        End If
        If (index1.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_SortedDataReorg) <> 0 Then
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_SortedDataReorg) = 0 Then Return False
        Else
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_SortedDataReorg) <> 0 Then Return False
        End If
        If (index1.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Unique) <> 0 Then
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Unique) = 0 Then Return False
        Else
            If (index2.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Unique) <> 0 Then Return False
        End If

        Return True
    End Function


    ''' <summary>
    ''' Writes into TableIndexes or ViewIndexes, depending on checkTablesIndexes. When saving, it
    ''' first deletes objName's earlier rows in that table, so a repeated call replaces those rows
    ''' instead of duplicating them. Only indexes whose IndexOnTable matches the mode are compared,
    ''' in both passes. Rows are added as arrays of owner name, index name and change type, so the
    ''' target tables' columns must come in that order.
    ''' </summary>
    Friend Shared Function IsIndexesEqual(ByVal objName As String, _
                                            ByVal dstChanges As AdChangesList, _
                                            ByVal indexList1 As Hashtable, _
                                            ByVal indexList2 As Hashtable, _
                                            ByVal checkTablesIndexes As Boolean, _
                                            Optional ByVal saveIncoherence As Boolean = False) As Boolean
        Dim checkedObjects As New Collections.Specialized.StringCollection()

        Dim ok As Boolean = True
        Dim changesTable As DataTable

        If checkTablesIndexes Then
            changesTable = dstChanges.TableIndexes
            If saveIncoherence Then DeleteTableChangesRelatedObjs(objName, dstChanges.TableIndexes)
        Else
            changesTable = dstChanges.ViewIndexes
            If saveIncoherence Then DeleteViewChangesRelatedObjs(objName, dstChanges.ViewIndexes)
        End If

        '------------------------------------------
        For Each indxName As String In indexList1.Keys

            If indexList2.ContainsKey(indxName) Then
                Dim indx1, indx2 As SQLDMO.Index2
                indx1 = CType(indexList1(indxName), SQLDMO.Index2)
                indx2 = CType(indexList2(indxName), SQLDMO.Index2)

                'checkTabellaIndx = True se sto comparando gli indici di tabella
                If (checkTablesIndexes AndAlso indx1.IndexOnTable) OrElse _
                        (Not checkTablesIndexes AndAlso Not indx1.IndexOnTable) Then
                    ' Properties are compared first: FileGroup ignoring case, the type flags, and
                    ' the full-text key, statistics and computed-column flags. The indexed columns
                    ' are compared only when all of these match, so one index yields at most one
                    ' Changed row.
                    If String.Compare(indx1.FileGroup, indx2.FileGroup, True) <> 0 OrElse _
                        IsIndexTypeEqual(indx1, indx2) = False OrElse _
                        indx1.IsFullTextKey <> indx2.IsFullTextKey OrElse _
                        indx1.StatisticsIndex <> indx2.StatisticsIndex OrElse _
                        indx1.IsOnComputed <> indx2.IsOnComputed Then

                        ok = False
                        If saveIncoherence Then
                            changesTable.Rows.Add(New Object() {objName, indxName, ChangeType.Changed})
                        Else
                            Return False
                        End If

                    Else
                        'COLONNE di indice
                        Dim columnSource As New Collections.Specialized.StringCollection()
                        'colonne della destinazione non contenute nell'indice sorgente
                        Dim columnDstMancante As New Collections.Specialized.StringCollection()
                        Dim indSe As SQLDMO.Column2
                        ' Indexed columns are compared as a set of names, ignoring order. Each
                        ' destination column removes its match from the source list, and names
                        ' left over on either side mean a change. Source (A, B) against
                        ' destination (B, A) is equal; (A, B) against (A, C) leaves B and C, so
                        ' the index is Changed. Column names are compared case-sensitively here.
                        For Each indSe In indx1.ListIndexedColumns

                            columnSource.Add(indSe.Name)
                        Next
                        For Each indSe In indx2.ListIndexedColumns
                            'se è contenuta nel sorgente
                            If columnSource.Contains(indSe.Name) Then
                                columnSource.Remove(indSe.Name)
                            Else
                                columnDstMancante.Add(indSe.Name)
                            End If
                        Next
                        If columnSource.Count <> 0 OrElse columnDstMancante.Count <> 0 Then
                            ok = False
                            If saveIncoherence Then
                                changesTable.Rows.Add(New Object() {objName, indxName, ChangeType.Changed})
                            Else
                                Return False
                            End If
                        End If
                    End If
                End If
            Else
                ' An index found only in the source is recorded as Added, but only if it belongs
                ' to the kind being compared (table or view).
                Dim indx1 As SQLDMO.Index2 = CType(indexList1(indxName), SQLDMO.Index2)
                'checkTabellaIndx = True se sto comparando gli indici di tabella
                If (checkTablesIndexes AndAlso indx1.IndexOnTable) OrElse _
                (Not checkTablesIndexes AndAlso Not indx1.IndexOnTable) Then
                    ok = False
                    If saveIncoherence Then
                        ' Destination Server doesn't contain this index.
                        changesTable.Rows.Add(New Object() {objName, indxName, ChangeType.Added})
                    Else
                        Return False
                    End If
                End If
            End If

            checkedObjects.Add(indxName.ToLower())
        Next indxName

        ' In the destination pass the IndexOnTable test comes before the lookup, so an index of
        ' the other kind is never reported. Destination names not visited in the first pass are
        ' recorded as Removed.
        For Each indxName As String In indexList2.Keys
            Dim indx2 As SQLDMO.Index2 = CType(indexList2(indxName), SQLDMO.Index2)
            'checkTabellaIndx = True se sto comparando gli indici di tabella
            If (checkTablesIndexes AndAlso indx2.IndexOnTable) OrElse _
                        (Not checkTablesIndexes AndAlso Not indx2.IndexOnTable) Then
                If Not checkedObjects.Contains(indxName.ToLower()) Then
                    If saveIncoherence Then
                        ' Destination Server contains an index which isn't
                        ' contained in the source sever.
                        changesTable.Rows.Add(New Object() {objName, indxName, ChangeType.Removed})
                        ok = False
                    Else
                        Return False
                    End If
                End If
            End If
        Next indxName

        Return ok
    End Function

    ''' <summary>
    ''' Follows the same two-pass shape as IsIndexesEqual and writes into TableTriggers or
    ''' ViewTriggers. Matched triggers are compared on their PurgeString text, ignoring case, and on
    ''' the INSTEAD OF, AFTER, Type, ANSI_NULLS, Enabled and Encrypted properties. Any difference
    ''' gives one Changed row for that trigger.
    ''' </summary>
    Friend Shared Function IsTriggersEqual(ByVal objName As String, _
                                           ByVal dstChanges As AdChangesList, _
                                           ByVal triggerList1 As Hashtable, _
                                           ByVal triggerList2 As Hashtable, _
                                           ByVal checkTablesTriggers As Boolean, _
                                           Optional ByVal saveIncoherence As Boolean = False) As Boolean
        Dim checkedObjects As New Collections.Specialized.StringCollection()

        Dim ok As Boolean = True
        Dim changesTable As DataTable
        If checkTablesTriggers Then
            changesTable = dstChanges.TableTriggers
            If saveIncoherence Then DeleteTableChangesRelatedObjs(objName, dstChanges.TableTriggers)
        Else
            changesTable = dstChanges.ViewTriggers
            If saveIncoherence Then DeleteViewChangesRelatedObjs(objName, dstChanges.ViewTriggers)
        End If


        For Each triggerName As String In triggerList1.Keys
            If triggerList2.ContainsKey(triggerName) Then

                Dim t1 As SQLDMO.Trigger2 = CType(triggerList1(triggerName), SQLDMO.Trigger2)
                Dim t2 As SQLDMO.Trigger2 = CType(triggerList2(triggerName), SQLDMO.Trigger2)

                If String.Compare(PurgeString(t1.Text.Trim()), PurgeString(t2.Text.Trim()), True) <> 0 OrElse _
                    t1.InsteadOfTrigger <> t2.InsteadOfTrigger OrElse _
                    t1.Type <> t2.Type OrElse _
                    t1.AfterTrigger <> t2.AfterTrigger OrElse _
                    t1.AnsiNullsStatus <> t2.AnsiNullsStatus OrElse _
                    t1.Enabled <> t2.Enabled OrElse _
                    t1.Encrypted <> t2.Encrypted Then

                    ok = False
                    If saveIncoherence Then
                        changesTable.Rows.Add(New Object() {objName, triggerName, ChangeType.Changed})
                    Else
                        Return False
                    End If
                End If

            Else
                ok = False
                If saveIncoherence Then
                    ' Destination Server doesn't contain this trigger.
                    changesTable.Rows.Add(New Object() {objName, triggerName, ChangeType.Added})
                Else
                    Return False
                End If
            End If

            checkedObjects.Add(triggerName.ToLower())
        Next triggerName

        For Each triggerName As String In triggerList2.Keys
            If Not checkedObjects.Contains(triggerName.ToLower()) Then
                If saveIncoherence Then
                    ' Destination Server contains a trigger which isn't
                    ' contained in the source sever.
                    changesTable.Rows.Add(New Object() {objName, triggerName, ChangeType.Removed})
                    ok = False
                Else
                    Return False
                End If
            End If
        Next triggerName

        Return ok
    End Function

    ''' <summary>
    ''' Always writes to TableChecks, because only tables are passed checks here. Matched checks
    ''' compare their trimmed text ignoring case, without PurgeString, together with
    ''' ExcludeReplication, Checked and TypeOf. The second pass records destination-only checks as
    ''' Removed; its loop variable is named triggerName but holds check names.
    ''' </summary>
    Friend Shared Function IsChecksEqual(ByVal objName As String, _
                                         ByVal dstChanges As AdChangesList, _
                                         ByVal checkList1 As Hashtable, _
                                         ByVal checkList2 As Hashtable, _
                                         Optional ByVal saveIncoherence As Boolean = False) As Boolean
        Dim checkedObjects As New Collections.Specialized.StringCollection()

        Dim ok As Boolean = True

        If saveIncoherence Then DeleteTableChangesRelatedObjs(objName, dstChanges.TableChecks)

        For Each ckName As String In checkList1.Keys
            If checkList2.ContainsKey(ckName) Then

                Dim t1 As SQLDMO.Check = CType(checkList1(ckName), SQLDMO.Check)
                Dim t2 As SQLDMO.Check = CType(checkList2(ckName), SQLDMO.Check)

                If String.Compare(t1.Text.Trim(), t2.Text.Trim(), True) <> 0 OrElse _
                    t1.ExcludeReplication <> t2.ExcludeReplication OrElse _
                    t1.Checked <> t2.Checked OrElse _
                    t1.TypeOf <> t2.TypeOf Then

                    ok = False
                    If saveIncoherence Then
                        dstChanges.TableChecks.AddTableChecksRow(objName, ckName, ChangeType.Changed)
                    Else
                        Return False
                    End If
                End If

            Else
                ok = False
                If saveIncoherence Then
                    ' Destination Server doesn't contain this check.
                    dstChanges.TableChecks.AddTableChecksRow(objName, ckName, ChangeType.Added)
                Else
                    Return False
                End If
            End If

            checkedObjects.Add(ckName.ToLower())
        Next ckName

        For Each triggerName As String In checkList2.Keys
            If Not checkedObjects.Contains(triggerName.ToLower()) Then
                If saveIncoherence Then
                    ' Destination Server contains a check which isn't
                    ' contained in the source sever.
                    dstChanges.TableChecks.AddTableChecksRow(objName, triggerName, ChangeType.Removed)
                    ok = False
                Else
                    Return False
                End If
            End If
        Next triggerName

        Return ok
    End Function
#End Region
#Region "Table columns compare"

    ''' <summary>
    ''' Serves table columns and view columns alike, always writing to TableColumns under the table
    ''' or view name, after deleting that name's earlier rows when saving. The detailed comparison
    ''' of each matched pair is left to HasColumnChanges, which also receives objName for its
    ''' collation message.
    ''' </summary>
    Friend Shared Function IsColumnsEqual(ByVal objName As String, _
                                          ByVal dstChanges As AdChangesList, _
                                          ByVal colList1 As Hashtable, _
                                          ByVal colList2 As Hashtable, _
                                          Optional ByVal saveIncoherence As Boolean = False) As Boolean
        Dim checkedObjects As New Collections.Specialized.StringCollection()

        Dim ok As Boolean = True

        If saveIncoherence Then
            DeleteTableChangesRelatedObjs(objName, dstChanges.TableColumns)
        End If

        ' Source-server columns.
        For Each colName As String In colList1.Keys
            Dim col1 As SQLDMO.Column2 = CType(colList1(colName), Column2)

            If colList2.ContainsKey(colName) Then

                Dim col2 As SQLDMO.Column2 = CType(colList2(colName), SQLDMO.Column2)
                If HasColumnChanges(col1, col2, objName) Then
                    ok = False
                    If saveIncoherence Then
                        dstChanges.TableColumns.AddTableColumnsRow(objName, colName, ChangeType.Changed)
                    Else
                        Return False
                    End If
                End If
            Else
                ' Destination server doesn't contain specified source column.
                ok = False
                If saveIncoherence Then
                    dstChanges.TableColumns.AddTableColumnsRow(objName, colName, ChangeType.Added)
                Else
                    Return False
                End If
            End If

            checkedObjects.Add(colName.ToLower())
        Next colName

        ' Second pass: columns found only in the destination are recorded as Removed. Without
        ' saving, the method returns at the first such column.
        For Each colName As String In colList2.Keys
            If Not checkedObjects.Contains(colName.ToLower()) Then
                'destination server contains specified column.
                ok = False

                If saveIncoherence Then
                    dstChanges.TableColumns.AddTableColumnsRow(objName, colName, ChangeType.Removed)

                Else
                    Return False
                End If
            End If
        Next colName

        Return ok
    End Function

    ''' <summary>
    ''' Checks containment in both directions, so the two lists must hold the same names in any
    ''' order; SQL-DMO Names collections are 1-based. FindName returning 0 or throwing a
    ''' COMException counts as not found. An empty list therefore matches only another empty list.
    ''' </summary>
    Friend Shared Function IsColumnNamesEqual(ByVal list1 As SQLDMO.Names, ByVal list2 As SQLDMO.Names) As Boolean
        Dim i As Integer
        For i = 1 To list1.Count
            Try
                If list2.FindName(list1.Item(i)) = 0 Then
                    Return False
                End If
            Catch e As System.Runtime.InteropServices.COMException
                Return False
            End Try
        Next

        For i = 1 To list2.Count
            Try
                If list1.FindName(list2.Item(i)) = 0 Then
                    Return False
                End If
            Catch e As System.Runtime.InteropServices.COMException
                Return False
            End Try
        Next

        Return True
    End Function

#End Region

#Region "Key compare "
    ''' <summary>
    ''' When saving, deletes objName's earlier rows from the key tables chosen by kType, or from all
    ''' three when kType is All. Keys are matched by lowercased name and matched pairs go through
    ''' HasKeyChanges. AddKeyChange routes every change to the primary, foreign or unique key table
    ''' according to the key's own type, not kType.
    ''' </summary>
    Friend Shared Function IsKeysEqual(ByVal objName As String, _
                                       ByVal dstChanges As AdChangesList, _
                                       ByVal keyList1 As Hashtable, _
                                       ByVal keyList2 As Hashtable, _
                                       ByVal kType As KeyType, _
                                       Optional ByVal saveIncoherence As Boolean = False) As Boolean
        Dim checkedObjects As New Collections.Specialized.StringCollection()

        Dim ok As Boolean = True

        If saveIncoherence Then
            If kType = KeyType.All Then
                DeleteTableChangesRelatedObjs(objName, dstChanges.TablePKeys)
                DeleteTableChangesRelatedObjs(objName, dstChanges.TableFKeys)
                DeleteTableChangesRelatedObjs(objName, dstChanges.TableUKeys)
            ElseIf kType = KeyType.Foreign Then
                DeleteTableChangesRelatedObjs(objName, dstChanges.TableFKeys)
            ElseIf kType = KeyType.Primary Then
                DeleteTableChangesRelatedObjs(objName, dstChanges.TablePKeys)
            ElseIf kType = KeyType.Unique Then
                DeleteTableChangesRelatedObjs(objName, dstChanges.TableUKeys)
            End If
        End If

        ' Source-server keys.
        For Each keyName As String In keyList1.Keys
            If keyList2.ContainsKey(keyName) Then

                Dim key1 As SQLDMO.Key = CType(keyList1(keyName), SQLDMO.Key)
                Dim key2 As SQLDMO.Key = CType(keyList2(keyName), SQLDMO.Key)

                If HasKeyChanges(key1, key2) Then
                    ok = False
                    If saveIncoherence Then
                        AddKeyChange(objName, key1, dstChanges, ChangeType.Changed)
                    Else
                        Return False
                    End If
                End If
            Else
                ' Destination server doesn't contain specified source key.
                ok = False

                If saveIncoherence Then
                    AddKeyChange(objName, CType(keyList1(keyName), SQLDMO.Key), dstChanges, ChangeType.Added)
                Else
                    Return False
                End If
            End If

            checkedObjects.Add(keyName.ToLower())
        Next keyName

        For Each keyName As String In keyList2.Keys
            If Not checkedObjects.Contains(keyName.ToLower()) Then
                'destination server contains specified key.
                ok = False

                If saveIncoherence Then
                    AddKeyChange(objName, CType(keyList2(keyName), SQLDMO.Key), dstChanges, ChangeType.Removed)
                Else
                    Return False
                End If
            End If
        Next keyName

        Return ok
    End Function

    ''' <summary>
    ''' Only primary, foreign and unique keys produce a row, and foreign-key rows also carry the
    ''' referenced table. For Removed changes the key passed is the destination key, otherwise the
    ''' source key, so ReferencedTable comes from that side.
    ''' </summary>
    Private Shared Sub AddKeyChange(ByVal tableName As String, _
                                    ByVal key As SQLDMO.Key, _
                                    ByVal dstChanges As AdChangesList, _
                                    ByVal change As ChangeType)
        If key.Type = SQLDMO_KEY_TYPE.SQLDMOKey_Primary Then
            dstChanges.TablePKeys.AddTablePKeysRow(tableName, key.Name, change)
        End If

        If key.Type = SQLDMO_KEY_TYPE.SQLDMOKey_Foreign Then
            dstChanges.TableFKeys.AddTableFKeysRow(tableName, key.Name, change, key.ReferencedTable)
        End If

        If key.Type = SQLDMO_KEY_TYPE.SQLDMOKey_Unique Then
            dstChanges.TableUKeys.AddTableUKeysRow(tableName, key.Name, change)
        End If
    End Sub

    ''' <summary>Confronta la sintassi delle colonne, la collation e il tipo di dato.</summary>
    Private Shared Function HasColumnChanges(ByVal col1 As SQLDMO.Column2, _
                                             ByVal col2 As SQLDMO.Column2, _
                                             ByVal sourceTableName As String) As Boolean
        ''se Text è nothing allora il valore dell'oggetto comparato è un valore di
        ''testo impostato a nessun valore (ad es. proprieta di default)
        Dim default1 As String
        ' The newsequentialid default is rewritten to the newid form on each side, so a column
        ' using one of these on one side and the other on the other side is not reported as
        ' changed by its default.
        If col1.DRIDefault.Text Is Nothing Then
            default1 = String.Empty
        Else
            default1 = col1.DRIDefault.Text
            If default1 = "(newsequentialid())" Then
                default1 = "(newid())"
            End If
        End If

        Dim default2 As String
        If col2.DRIDefault.Text Is Nothing Then
            default2 = String.Empty
        Else
            default2 = col2.DRIDefault.Text
            If default2 = "(newsequentialid())" Then
                default2 = "(newid())"
            End If
        End If

        ''CONTROLLO PER DEFAULT SQL2005 vs SQL2000
        If default1.StartsWith("((") And default1.EndsWith("))") Then
            ' One outer pair of parentheses is removed from a default wrapped in double
            ' parentheses. For example, "((0))" becomes "(0)" and then matches a default stored as
            ' "(0)".
            default1 = default1.Substring(1, default1.Length - 2)
        End If

        If default2.StartsWith("((") And default2.EndsWith("))") Then
            default2 = default2.Substring(1, default2.Length - 2)
        End If

        'Se NON è settato il flag che indica la comparazione delle utility di replica
        If Not _checkTriggerReplicaEAutonodo Then
            'se si tratta di colonna __autonodo (che ha default NULL vs 0), ponendoli=""
            'vengono testati uguali
            Dim col1Tmp, col2Tmp As Boolean
            ' While the replication flag is off, a column named __autonodo (in any case) on both
            ' sides has both defaults blanked, so a different default on that column is ignored.
            ' Its other properties are still compared.
            col1Tmp = col1.Name.ToLower = "__autonodo"
            col2Tmp = col2.Name.ToLower = "__autonodo"
            If col1Tmp And col2Tmp Then
                default1 = ""
                default2 = ""
            End If
        End If

        Dim retColumnChanges As Boolean

        ' Every listed property must match, including Collation, whatever the collation flag says.
        ' Length is left out here and tested below only for columns that are not image columns.
        If col1.AllowNulls <> col2.AllowNulls OrElse _
             col1.AnsiPaddingStatus <> col2.AnsiPaddingStatus OrElse _
             col1.ComputedText <> col2.ComputedText OrElse _
             col1.Datatype <> col2.Datatype OrElse _
             col1.Default <> col2.Default OrElse _
             col1.DefaultOwner <> col2.DefaultOwner OrElse _
             col1.FullTextIndex <> col2.FullTextIndex OrElse _
             col1.Identity <> col2.Identity OrElse _
             col1.IdentityIncrement <> col2.IdentityIncrement OrElse _
             col1.IdentitySeed <> col2.IdentitySeed OrElse _
             col1.IsComputed <> col2.IsComputed OrElse _
             col1.IsRowGuidCol <> col2.IsRowGuidCol OrElse _
             col1.NotForRepl <> col2.NotForRepl OrElse _
             col1.NumericPrecision <> col2.NumericPrecision OrElse _
             col1.NumericScale <> col2.NumericScale OrElse _
             col1.PhysicalDatatype <> col2.PhysicalDatatype OrElse _
             col1.Rule <> col2.Rule OrElse _
             col1.RuleOwner <> col2.RuleOwner OrElse _
             col1.TypeOf <> col2.TypeOf OrElse _
             default2 <> default1 OrElse _
             col1.Collation <> col2.Collation Then


            retColumnChanges = True

        Else
            retColumnChanges = False
        End If

        If Not _checkNonControllareLaCollation Then
            If Not col1.Collation Is Nothing Then
                ' The message box appears for each compared source column that has a collation
                ' other than Latin1_General_CI_AS, every time a comparison reaches it. It does not
                ' affect the result.
                If col1.Collation <> "Latin1_General_CI_AS" Then FdMsgBox.Information("Colonna con 'Collation' diversa da 'Latin1_General_CI_AS'. Tabella: " & sourceTableName & " Colonna: " & col1.Name & " Collation:" & col1.Collation)

            End If
        End If
        'se gli attributi (eccetto la lunghezza) sono uguali verifico la lunghezza - per campi lob tipo image non va testata
        If Not retColumnChanges AndAlso col1.Datatype <> "image" Then
            ' Length is checked only when nothing else differed and the source type is not image,
            ' so an image column is never reported as changed by length alone. Since
            ' retColumnChanges is False at this point, the Or comes down to the length test.
            retColumnChanges = retColumnChanges Or (col1.Length <> col2.Length)
        End If

        'Fra Versione e Versione la posizione delle colonne puo' cambiare e non ha senso comparare.
        If _checkColumnsPosition AndAlso Not col1.Name = "__AutoNodo" Then
            ' Column ordinals are compared only when the position flag is set. A column named
            ' exactly __AutoNodo is exempt, and this name test is case-sensitive, unlike the
            ' lowercase test above.
            retColumnChanges = retColumnChanges Or (col1.ID <> col2.ID)
        End If
        Return retColumnChanges

    End Function

    ''' <summary>
    ''' A key differs when its type, Checked, Clustered, ExcludeReplication or TypeOf values differ,
    ''' or when the referenced key or table names differ ignoring case. Otherwise the referenced
    ''' columns and then the key columns are compared as unordered name sets.
    ''' </summary>
    Private Shared Function HasKeyChanges(ByVal key1 As SQLDMO.Key, _
                                          ByVal key2 As SQLDMO.Key) As Boolean

        Dim result As Boolean = False
        Dim keyName As String
        If key1.Name.ToLower = "fk_listini_listini1" Then
            keyName = key1.Name
        End If

        If key1.Type = key2.Type AndAlso _
             key1.Checked = key2.Checked AndAlso _
             key1.Clustered = key2.Clustered AndAlso _
             key1.ExcludeReplication = key2.ExcludeReplication AndAlso _
             String.Compare(key1.ReferencedKey, key2.ReferencedKey, True) = 0 AndAlso _
             String.Compare(key1.ReferencedTable, key2.ReferencedTable, True) = 0 AndAlso _
                key1.TypeOf = key2.TypeOf Then
            'confronto le colonne delle chiave e se differenti la chiave è differente

            result = Not IsColumnNamesEqual(key1.ReferencedColumns, key2.ReferencedColumns)
            If Not result Then
                result = Not IsColumnNamesEqual(key1.KeyColumns, key2.KeyColumns)
            End If
        Else
            result = True
        End If

        If Not result Then
            ' Enabled foreign keys that still look equal get one last test: their generated
            ' scripts, trimmed and compared ignoring case, must match. This test catches any
            ' difference that shows in the script but in none of the properties read above.
            ' Unchecked foreign keys and all primary and unique keys skip it.
            If key1.Type = SQLDMO_KEY_TYPE.SQLDMOKey_Foreign AndAlso key1.Checked Then
                result = String.Compare(key1.Script().Trim(), key2.Script().Trim(), True) <> 0
            End If
        End If


        Return result
    End Function

#End Region

#Region "Indice compare"

    ''' <summary>
    ''' A view given as Nothing yields an empty Hashtable, which is how the one-sided comparisons
    ''' report every index as Added or Removed. IsValidIndex drops primary-key and hypothetical
    ''' indexes.
    ''' </summary>
    Friend Shared Function GetIndexes(ByVal view As SQLDMO.View2, ByVal refreshCollection As Boolean) As Hashtable
        Dim list As New Hashtable()

        If Not (view Is Nothing) Then
            If refreshCollection Then view.Indexes.Refresh()

            Dim indx As SQLDMO.Index2
            For Each indx In view.Indexes
                If IsObjectToCheck(indx.Name) AndAlso IsValidIndex(indx) Then
                    list.Add(indx.Name.ToLower(), indx)
                End If
            Next indx
        End If

        Return list
    End Function

    ''' <summary>
    ''' Works like the view overload. Primary-key indexes excluded here are still compared, as keys,
    ''' through IsKeysEqual.
    ''' </summary>
    Friend Shared Function GetIndexes(ByVal tbl As SQLDMO.Table2, ByVal refreshCollection As Boolean) As Hashtable
        Dim list As New Hashtable()

        If Not (tbl Is Nothing) Then
            If refreshCollection Then tbl.Indexes.Refresh()

            Dim indx As SQLDMO.Index2
            For Each indx In tbl.Indexes
                If IsObjectToCheck(indx.Name) AndAlso IsValidIndex(indx) Then
                    list.Add(indx.Name.ToLower(), indx)
                End If
            Next indx
        End If

        Return list
    End Function
    ''' <summary>Controllo se l'indice è un indice da non controllare</summary>
    ''' <param name="index">SQLDMO.Index2</param>    
    Friend Shared Function IsValidIndex(ByVal index As SQLDMO.Index2) As Boolean
        ' Indexes that back a primary key and hypothetical indexes are excluded from the index
        ' comparison. Indexes that back a unique key pass this test, and because GetKeys with All
        ' also returns unique keys, a unique constraint is compared both as an index and as a key.
        If (index.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIPrimaryKey) <> 0 Then
            Return False
        End If
        If (index.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Hypothetical) <> 0 Then
            Return False
        End If
        Return True
    End Function
#End Region

#Region "Trigger compare"

    ''' <summary>
    ''' Names starting with msmerge_ are always skipped. The autonodo and storico suffixes are
    ''' skipped only while their flags are False. Each test only sets ignoraTrigger, so a single
    ''' match is enough to exclude a trigger.
    ''' </summary>
    Friend Shared Function GetTriggers(ByVal tbl As SQLDMO.Table2, _
                                       ByVal refreshCollection As Boolean) As Hashtable
        Dim list As New Hashtable()

        If Not (tbl Is Nothing) Then
            If refreshCollection Then tbl.Triggers.Refresh()
            Dim trigger As SQLDMO.Trigger2
            For Each trigger In tbl.Triggers

                'ignoraTrigger = true indica che è stato richiesto di non comparare il trigger
                Dim ignoraTrigger As Boolean = False

                If Not trigger.SystemObject AndAlso IsObjectToCheck(trigger.Name) Then


                    If trigger.Name.ToLower().StartsWith("msmerge_") Then ignoraTrigger = True

                    If Not _checkTriggerReplicaEAutonodo Then
                        If trigger.Name.ToLower().EndsWith("_delete__autonodo") Or
                            trigger.Name.ToLower().EndsWith("_insert__autonodo") Or
                            trigger.Name.ToLower().EndsWith("_update__autonodo") Then ignoraTrigger = True
                    End If
                    If Not _checkTriggerStorico Then
                        If trigger.Name.ToLower().EndsWith("__storico_aggiorna") Or
                            trigger.Name.ToLower().EndsWith("__storico_cancella") Or
                            trigger.Name.ToLower().EndsWith("__storico_inserisci") Then ignoraTrigger = True

                    End If

                    If Not ignoraTrigger Then list.Add(trigger.Name.ToLower(), trigger)

                End If
            Next trigger
        End If

        Return list
    End Function
    ''' <summary>
    ''' None of the name-based exclusions of the table overload apply here; only system triggers and
    ''' names removed by the prefix filter are dropped.
    ''' </summary>
    Friend Shared Function GetTriggers(ByVal view As SQLDMO.View2, _
                                   ByVal refreshCollection As Boolean) As Hashtable
        Dim list As New Hashtable()

        If Not (view Is Nothing) Then
            If refreshCollection Then view.Triggers.Refresh()

            Dim trigg As SQLDMO.Trigger2
            For Each trigg In view.Triggers
                If Not trigg.SystemObject AndAlso IsObjectToCheck(trigg.Name) Then
                    list.Add(trigg.Name.ToLower(), trigg)
                End If
            Next trigg
        End If

        Return list
    End Function
#End Region

    ''' <summary>
    ''' Unlike the other collectors there is no SystemObject test. Every check whose name passes
    ''' IsObjectToCheck is kept, keyed by lowercased name.
    ''' </summary>
    Friend Shared Function GetChecks(ByVal tbl As SQLDMO.Table2, ByVal refreshCollection As Boolean) As Hashtable
        Dim list As New Hashtable()

        If Not (tbl Is Nothing) Then
            If refreshCollection Then tbl.Checks.Refresh()

            Dim check As SQLDMO.Check
            For Each check In tbl.Checks
                If IsObjectToCheck(check.Name) Then
                    list.Add(check.Name.ToLower(), check)
                End If
            Next check
        End If

        Return list
    End Function

    ''' <summary>
    ''' Columns are not passed through IsObjectToCheck; every column of the table is listed, keyed
    ''' by lowercased name. A table given as Nothing yields an empty Hashtable.
    ''' </summary>
    Friend Shared Function GetColumns(ByVal tbl As SQLDMO.Table2, ByVal refreshCollection As Boolean) As Hashtable
        Dim list As New Hashtable()

        If Not (tbl Is Nothing) Then
            If refreshCollection Then tbl.Columns.Refresh()

            Dim col As SQLDMO.Column2
            For Each col In tbl.Columns
                list.Add(col.Name.ToLower(), col)
            Next col
        End If

        Return list
    End Function

    ''' <summary>
    ''' For views the columns come from ListColumns. As in the table overload, Nothing yields an
    ''' empty Hashtable and no name filter applies.
    ''' </summary>
    Friend Shared Function GetColumns(ByVal view As SQLDMO.View2, ByVal refreshCollection As Boolean) As Hashtable
        Dim list As New Hashtable()

        If Not (view Is Nothing) Then
            If refreshCollection Then view.ListColumns().Refresh()

            Dim col As SQLDMO.Column2
            For Each col In view.ListColumns()
                list.Add(col.Name.ToLower(), col)
            Next col
        End If

        Return list
    End Function

    ''' <summary>
    ''' Filters keys by type. All keeps every key, including any type other than primary, foreign or
    ''' unique, which AddKeyChange would then not record.
    ''' </summary>
    Public Shared Function GetKeys(ByVal tbl As SQLDMO.Table2, ByVal ktype As KeyType, ByVal refreshCollection As Boolean) As Hashtable
        Dim list As New Hashtable()
        Dim key As SQLDMO.Key

        If Not (tbl Is Nothing) Then
            If refreshCollection Then tbl.Keys.Refresh()

            For Each key In tbl.Keys
                If IsObjectToCheck(key.Name) Then

                    If ktype = KeyType.Primary Then
                        If key.Type = SQLDMO.SQLDMO_KEY_TYPE.SQLDMOKey_Primary Then
                            list.Add(key.Name.ToLower(), key)
                        End If
                    ElseIf ktype = KeyType.Foreign Then
                        If key.Type = SQLDMO.SQLDMO_KEY_TYPE.SQLDMOKey_Foreign Then
                            list.Add(key.Name.ToLower(), key)
                        End If
                    ElseIf ktype = KeyType.Unique Then

                        If key.Type = SQLDMO.SQLDMO_KEY_TYPE.SQLDMOKey_Unique Then
                            list.Add(key.Name.ToLower(), key)
                        End If
                    ElseIf ktype = KeyType.All Then
                        list.Add(key.Name.ToLower(), key)
                    End If
                End If
            Next key
        End If

        Return list
    End Function

    ''' <summary>Cancella le modifiche del tipo (Added, Changed, Removed) per 
    ''' tabella (tblName). Viene applicato sulle telle "PK, FK, UK, Triggers, 
    ''' Checks, Columns, Indexes" 
    ''' </summary>
    ''' <param name="tblName"></param>
    ''' <param name="table"></param>
    ''' <remarks></remarks>
    Private Shared Sub DeleteTableChangesRelatedObjs(ByVal tblName As String, _
                                                     ByVal table As DataTable)
        ' Selects the rows whose TableName equals tblName, with single quotes doubled so a name
        ' containing one does not break the filter expression. Delete followed by AcceptChanges
        ' removes those rows from the table outright instead of leaving them in Deleted state.
        ' AcceptChanges applies to the whole table, so every other pending row change in it is
        ' committed as well.
        Dim ch As Boolean = False
        For Each row As DataRow In table.Select("TableName = '" + tblName.Replace("'", "''") + "'")
            row.Delete()
            ch = True
        Next row

        If ch Then table.AcceptChanges()
    End Sub

    ''' <summary>Cancella le modifiche del tipo (Added, Changed, Removed) per 
    ''' vista (vwName). Viene applicato sulle telle "Indexes, Triggers"
    ''' </summary>
    ''' <param name="vwName"></param>
    ''' <param name="table"></param>
    ''' <remarks></remarks>
    Private Shared Sub DeleteViewChangesRelatedObjs(ByVal vwName As String, _
                                                    ByVal table As DataTable)
        ' Does the same for view detail rows, filtering on ViewName; the view index and view
        ' trigger comparisons use it before writing new rows.
        Dim ch As Boolean = False
        For Each row As DataRow In table.Select("ViewName = '" + vwName.Replace("'", "''") + "'")
            row.Delete()
            ch = True
        Next row

        If ch Then table.AcceptChanges()
    End Sub

    ''' <summary>Gestione della Stringa di testo da comparare
    ''' Elimina le informazioni testo Dal testo da comparare tipo \r\n or spazi multipli
    ''' </summary>
    ''' <param name="stringIn">Stringa di testo iniziale.</param>
    ''' <returns>String</returns>
    ''' <remarks></remarks>
    Private Shared Function PurgeString(ByVal stringIn As String) As String
        ' The order matters: " dbo." is replaced before the spaces are removed, because the match
        ' needs the leading space. Then CR LF pairs and tabs are removed, so "SELECT a FROM dbo.T"
        ' becomes "SELECTaFROMT". Only the two-character CR LF pair is removed, so a lone LF stays
        ' in the text. An input of Nothing throws on the first Replace.
        Dim tmpString As String

        tmpString = stringIn.Replace(" dbo.", " ")
        tmpString = tmpString.Replace(" ", "")
        tmpString = tmpString.Replace(ControlChars.CrLf, "")
        tmpString = tmpString.Replace(ControlChars.Tab, "")
        Return tmpString
    End Function

    ''' <summary>Controlla se la variazione della tabella contempla solo i vincoli di FK, FKe
    ''' campi replica (utility replica microsoft e autonodo), ovvero non si applica la struttura
    ''' sql DDL.
    ''' </summary>
    ''' <param name="row"></param>        
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function AdIsOnlyRelationChanged(ByVal row As AdChangesList._TablesRow, _
                                          ByVal dstChanges As AdChangesList) As Boolean
        ' Returns True when the table has no rows in the index, primary-key, trigger, unique-key,
        ' check or column change tables. Any difference left for it can then only be a foreign-key
        ' row or the table-level row itself. All six Selects run, because a plain And does not
        ' short-circuit. The name comes from the row's Name column and has its quotes doubled for
        ' the filter.
        Dim ret As Boolean = False
        Dim [select] As String = "TableName = '" & row("Name").ToString.Replace("'", "''") & "'"
        ret = dstChanges.TableIndexes.Select([select]).Length = 0 And _
              dstChanges.TablePKeys.Select([select]).Length = 0 And _
              dstChanges.TableTriggers.Select([select]).Length = 0 And _
              dstChanges.TableUKeys.Select([select]).Length = 0 And _
              dstChanges.TableChecks.Select([select]).Length = 0 And _
              dstChanges.TableColumns.Select([select]).Length = 0
        Return ret
    End Function


End Class
