' Shared routines that inspect and reshape a SQL Server database: emptying test databases,
' recompiling views, forcing varchar collation, comparing the schema with a DataSet, moving menu
' package rows, and creating or checking rowguid, __AutoNodo with its default and triggers, and
' audit columns. Most of them read system catalogs through FdQuery, build SQL by concatenating
' names and values, run it through FdNonQuery and report through message boxes. Triggers from
' FdTriggerCrea need the __AutoNodo column from FdAutonodoCrea and row Chiave 1 of
' VellelioNodoGeograficoLocale. FdRowguideCheck looks for the default and index names that
' FdRowguideCrea creates, and stores its verdict in the shared FdRowguideCheckOK.
Imports Vellelio
Imports Vellelio.Data
Imports Vellelio.Configuration
Imports SelveLia.DB

Imports SQLDMO
Imports Vellelio.DBComparer

Public Class DatabaseControlloCaratteristicheClass
    ''' <summary>
    ''' Verdict of the last FdRowguideCheck run. That routine sets it to False on entry and to True
    ''' only at the very end of its last check, so it must be read after the check returns. Being
    ''' Shared, it holds one value for the whole process, and a later run overwrites it.
    ''' </summary>
    Public Shared FdRowguideCheckOK As Boolean

#Region " Cancellazione dei dati su un database "

    ''' <summary>
    ''' Deletes rows from every user table of the given database, either all rows or only those
    ''' whose __Autonodo equals nodo1 or nodo2. It returns True once the passes finish, and False
    ''' when the name check fails, the user declines, or an exception escapes the pass loop. In
    ''' silent mode no confirmation or final success box is shown, but error boxes still are.
    ''' </summary>
    Public Shared Function FdDatabaseSvuota(ByVal database As FdDatabase, ByVal nomeDatabase As String, ByVal nodo1 As String, ByVal nodo2 As String, _
                            ByVal svuotaTabelleVellelioDataset As Boolean, Optional ByVal silentMode As Boolean = False, Optional ByVal parentForm As System.Windows.Forms.Form = Nothing) As Boolean
        ' Starts True, so silent mode counts as consent. Only the confirmation answer can turn it
        ' False.
        Dim DBOK As Boolean = True

        ' The name suffix is the only guard against wiping a real database. For example
        ' 'Ditta_Skeleton' and 'Ditta_SenzaDati' pass, while 'Ditta' goes to the warning at the
        ' bottom and nothing is deleted. The test is case-sensitive, so '_skeleton' is refused.
        If nomeDatabase.EndsWith("_SenzaDati") Or nomeDatabase.EndsWith("_Skeleton") Then
            If silentMode = False Then
                If MsgBox_Fatto.Question(parentForm, Shortcut.Traduci("Vuoi cancellare tutti i dati sul database") & _
                            Shortcut.TraApici(nomeDatabase) & "?") = Windows.Forms.DialogResult.Yes Then
                    DBOK = True
                Else
                    DBOK = False
                End If
            End If

            ' DBOK is False only when the user answered anything but Yes to the question. That
            ' case returns False without opening the wait dialog.
            If DBOK = True Then
                ' The wait dialog is refreshed once per table and pass, and it is closed on both
                ' the success and the exception path.
                Dim fdWait As New UI.WaitStandaloneClass
                fdWait.Show(parentForm, Shortcut.Traduci("Svuotamento database"), Shortcut.Traduci("Cancellazione dei dati dal database") & _
                            Shortcut.TraApici(nomeDatabase) & Shortcut.Traduci("in corso..."), 500, False, False, False, False)
                Try
                    Dim ciclo As Integer
                    ' Both commands are bound to the same FdDatabase with the same timeout
                    ' argument, and they are reused for every table and pass.
                    Dim query As New FdQuery(database, 30)
                    Dim nonquery As New FdNonQuery(database, 30)

                    ' The table list is read once, from sysobjects rows of xtype 'U', and the same
                    ' result set is walked in all three passes. Tables created meanwhile are not
                    ' seen.
                    query.CommandText = "SELECT name FROM sysobjects "
                    query.CommandText &= " WHERE xtype = 'U'"
                    query.Execute()

                    ' Three passes over the same tables. A DELETE that fails in one pass, for
                    ' example because other rows still depend on the rows it removes, can succeed
                    ' in a later pass once those rows are gone. Errors are swallowed in passes 0
                    ' and 1 and shown only in pass 2, so a table that never empties produces one
                    ' box.
                    For ciclo = 0 To 2
                        ' The list is walked from the last name to the first. Combined with the
                        ' repeated passes, the order only changes how many passes a dependent
                        ' table needs.
                        For pointer As Integer = query.Count - 1 To 0 Step -1
                            query.MoveAt(pointer)
                            ' The VellelioDataset tables are kept unless
                            ' svuotaTabelleVellelioDataset is True.
                            If svuotaTabelleVellelioDataset = True Or (query.Row(0).ToString <> SelveLia.DB.FdVellelioDatasetSchema.GetTableName() _
                                        And query.Row(0).ToString <> SelveLia.DB.FdVellelioDatasetDettaglioSchema.GetTableName()) Then

                                ' Examples: nodo1 '3' with nodo2 '' gives DELETE FROM T WHERE
                                ' __Autonodo = 3. Both given gives WHERE __Autonodo = 3 OR
                                ' __Autonodo = 5, nodo1 '' with nodo2 '5' gives WHERE __Autonodo =
                                ' 5, and both empty deletes every row. The values are placed
                                ' without quotes, so they are expected as numbers.
                                nonquery.CommandText = "DELETE FROM " & query.Row(0).ToString & CrLf()
                                If nodo1 <> String.Empty Then
                                    nonquery.CommandText &= " WHERE __Autonodo = " & nodo1
                                    If nodo2 <> String.Empty Then
                                        nonquery.CommandText &= " OR __Autonodo = " & nodo2
                                    End If
                                Else
                                    If nodo2 <> String.Empty Then
                                        nonquery.CommandText &= " WHERE __Autonodo = " & nodo2
                                    End If
                                End If
                                ' Each table's DELETE has its own Try, so one failing table does
                                ' not stop the others. A table without an __Autonodo column fails
                                ' in every pass once a node filter is given.
                                Try
                                    nonquery.Execute()
                                Catch ex As Exception
                                    If ciclo = 2 Then
                                        FdMsgBox.Exclamation(ex.Message)
                                    End If
                                End Try
                            End If

                            fdWait.Refresh(True, True)
                        Next
                    Next
                    ' Success path: the dialog is closed first, then the optional confirmation is
                    ' shown. True is returned even if some DELETEs still failed in the last pass,
                    ' since those failures were only reported.
                    fdWait.Close(True)
                    If silentMode = False Then
                        MsgBox_Fatto.Information(parentForm, Shortcut.Traduci("Svuotamento del database") & _
                                    Shortcut.TraApici(nomeDatabase) & Shortcut.Traduci("eseguito con successo"))
                    End If
                    Return True
                Catch ex As Exception
                    fdWait.Close(True)
                    MsgBox_Fatto.Error(parentForm, Shortcut.Traduci("Errore nello svuotamento del database") & _
                                Shortcut.TraApici(nomeDatabase) & Shortcut.CrLfDoppio & ex.Message, False)
                    ' Reached only for exceptions outside the per-table Try, such as the
                    ' table-list query failing. The error box appears even in silent mode.
                    Return False
                End Try
            Else
                ' Reached when the user declined the confirmation. Nothing was deleted.
                Return False
            End If
        Else
            ' The wrong-suffix warning is shown regardless of silentMode, and no confirmation is
            ' asked.
            MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Il nome del database da svuotare non finisce con il suffisso '_SenzaDati' o '_Skeleton'.") & Shortcut.CrLf() & _
                        Shortcut.Traduci("Impossibile eseguire la cancellazione dei dati."), False)
            Return False
        End If

    End Function

#End Region

#Region " Rigenerazione delle viste "

    ''' <summary>
    ''' Recompiles each non-system view through the SQL-DMO objects in connectionInfo by altering it
    ''' with its own current text. Views whose ALTER throws are gathered by name and shown in a log
    ''' dialog. When none fail, a success message appears. The cursor is passed ByRef so the
    ''' caller's variable holds the wait cursor during the loop and the default one afterwards.
    ''' </summary>
    Public Shared Sub FdDatabaseRigeneraViste(ByVal connectionInfo As Vellelio.DBComparer.DataAccessInfo, ByRef cursor As System.Windows.Forms.Cursor)
        ' Created lazily. Nothing after the loop means that no view failed, and that state picks
        ' the success branch below.
        Dim visteConErrori As System.Text.StringBuilder = Nothing
        cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim dbs As Database2
        ' The database is looked up by the name in connectionInfo.Info and cast to Database2, so
        ' the view collection can be enumerated as View2 objects.
        dbs = CType(connectionInfo.Server.Databases.Item(connectionInfo.Info.DatabaseName), Database2)
        ' The view collection is refreshed from the server before enumeration, so the loop works
        ' on the current set of views.
        dbs.Views.Refresh(True)

        ' System views are excluded through their SystemObject flag. Only user views are altered.
        For Each vista As View2 In dbs.Views
            If Not vista.SystemObject Then
                Dim testo As String = vista.Text
                Try
                    ' Running ALTER with the unchanged definition makes the server compile the
                    ' view again against the current tables. A view that references a dropped or
                    ' renamed column throws here and is listed.
                    vista.Alter(testo)
                Catch ex As Exception
                    If visteConErrori Is Nothing Then visteConErrori = New System.Text.StringBuilder
                    visteConErrori.Append(vista.Name)
                    visteConErrori.Append(vbCrLf)
                End Try
            End If
        Next
        cursor = System.Windows.Forms.Cursors.Default

        ' The log text has one failed view name per line, each followed by vbCrLf.
        If visteConErrori IsNot Nothing Then
            Dim logDialog As New UI.FdLogDialog
            logDialog.FdTitle = Shortcut.Traduci("Elenco viste contenenti errori.")
            logDialog.FdText = visteConErrori.ToString
            logDialog.FdShowDialog()
        Else
            MsgBox_Fatto.Information(Nothing, Shortcut.Traduci("Operazione avvenuta con successo."))
        End If
    End Sub

#End Region

#Region " Allineamento collation su un database "

    ''' <summary>
    ''' Shows a fixed notice of columns the routine cannot handle, then alters every varchar column
    ''' whose collation is not Latin1_General_CI_AS, skipping tables whose names start with vw. The
    ''' first failed ALTER stops the run with an error naming the column and table. Columns altered
    ''' before it keep the new collation, so a second run only touches the rest.
    ''' </summary>
    Public Shared Sub FdDatabaseAggiornaCollation(ByVal stringaDiConnessione As String)
        Dim message As String
        message = Traduci("La seguente procedura non è in grado di settare la collation su") & CrLf() & _
        Traduci("'Latin1_General_CI_AS' sulle seguenti colonne:") & CrLfDoppio() & _
        "TABELLA                                                COLONNA" & CrLf() & _
        "Parametri                                               Parametro" & CrLf() & _
        "                                                            Categoria" & CrLfDoppio() & _
        "FornitoriProfessionisti                              QuadroInail" & CrLf() & _
        "                                                            QuadroInps" & CrLf() & _
        "                                                            QuadroIrpef" & CrLf() & _
        "                                                            QuadroEnasarco" & CrLfDoppio() & _
        "FornitoriProfessionistiDocumenti                Serie" & CrLf() & _
        "                                                            Numero" & CrLfDoppio() & _
        "FornitoriProfessionistiTributiTipo               TributoTipo" & CrLfDoppio() & _
        "FornitoriProfessionistiTributiTipoDettaglio  TributoTipo" & CrLf() & _
        "                                                            TributoSottoTipo"

        Dim dimensione As Size
        dimensione = New Size(460, 380)
        MsgBox_Fatto.DefaultDialogSize = dimensione
        ' The notice is shown before the connection string is tested, so it also appears when the
        ' user is not connected.
        MsgBox_Fatto.Information(Nothing, message)

        ' An empty connection string ends the routine after the 'Non sei connesso' message. No
        ' database object is created.
        If stringaDiConnessione = "" Then
            MsgBox.Information(Nothing, "Non sei connesso")
            Exit Sub
        End If

        Dim dbOrg As SelveLia.DB.AdDBSelveLia
        dbOrg = New SelveLia.DB.AdDBSelveLia
        ' A fresh AdDBSelveLia is built from the connection string for each call, and both
        ' commands below use its Database.
        dbOrg.InitializeWithConnectionString(stringaDiConnessione)

        Dim query As Vellelio.Data.FdQuery
        query = New Vellelio.Data.FdQuery(dbOrg.Database, 30)
        Dim nonquery As Vellelio.Data.FdNonQuery
        nonquery = New Vellelio.Data.FdNonQuery(dbOrg.Database, 30)

        ' information_schema.columns lists columns of tables and views alike. Columns already in
        ' Latin1_General_CI_AS and non-varchar types are excluded on the server, and the rows come
        ' ordered by table name.
        query.CommandText = "SELECT * "
        query.CommandText &= " FROM information_schema.columns "
        query.CommandText &= " WHERE DATA_TYPE  = 'varchar' "
        query.CommandText &= " AND collation_name <> 'Latin1_General_CI_AS' "
        query.CommandText &= " AND substring(TABLE_NAME,1,2) <> 'vw' "
        query.CommandText &= " order by table_name "
        query.Execute()

        ' No row means every varchar column already has the target collation, so no ALTER is
        ' issued.
        If query.Count = 0 Then
            MsgBox_Fatto.Information(Nothing, Traduci("La Collation è già corretta su tutti i campi del database"))
            Exit Sub
        End If

        For pointer As Integer = 0 To query.Count - 1

            query.MoveAt(pointer)
            ' The vw prefix is tested again after upper-casing, so 'VW' and 'Vw' names are skipped
            ' too, whatever case rule the server comparison applied.
            If Not query.Row("TABLE_NAME").ToString.ToUpper.StartsWith("VW") Then
                nonquery.CommandText = "alter table " & query.Row("TABLE_NAME").ToString
                nonquery.CommandText &= " alter column " & query.Row("COLUMN_NAME").ToString
                ' CHARACTER_MAXIMUM_LENGTH is -1 for varchar(max), which becomes VARCHAR(MAX).
                ' Other values are reused as they are. For a non-nullable varchar(50) column C of
                ' table T the command reads: alter table T alter column C VARCHAR( 50 ) collate
                ' Latin1_General_CI_AS NOT NULL.
                If query.Row("CHARACTER_MAXIMUM_LENGTH").ToString = "-1" Then
                    nonquery.CommandText &= " VARCHAR(MAX) "
                Else
                    nonquery.CommandText &= " VARCHAR( " & query.Row("CHARACTER_MAXIMUM_LENGTH").ToString & " ) "
                End If
                nonquery.CommandText &= " collate Latin1_General_CI_AS "
                ' ALTER COLUMN restates the whole column definition, so nullability is written
                ' out. Columns reported with IS_NULLABLE 'NO' get NOT NULL and keep rejecting
                ' NULL, while nullable ones are left without a clause.
                If query.Row("IS_NULLABLE").ToString.ToUpper = "NO" Then
                    nonquery.CommandText &= " NOT NULL "
                End If
                Try
                    nonquery.Execute()
                Catch ex As Exception
                    MsgBox_Fatto.Error(Nothing, Traduci("La collation della colonna") _
                    & Shortcut.TraApici(query.Row("COLUMN_NAME").ToString) & Traduci("della tabella") & Shortcut.TraApici(query.Row("TABLE_NAME").ToString) _
                    & Traduci("non è stata aggiornata."), False)
                    ' Exit Sub after the first failure: later columns are not tried, and the final
                    ' success message is skipped.
                    Exit Sub
                End Try
            End If
        Next
        ' Reached only when every selected column was altered without an exception.
        MsgBox_Fatto.Information(Nothing, Traduci("Aggiornamento della Collation eseguito"))
    End Sub

#End Region

#Region " Controllo che il database sia coerente con il dataset "

    ''' <summary>
    ''' Walks the DataSet tables and compares each with the database table of the same name, column
    ''' by column in physical order: name, type, length or precision, and nullability. Each mismatch
    ''' asks whether to stop, and Yes ends the process through Environment.Exit(0). Any mismatch
    ''' also sets Controlla, and the closing question lets No end the process too. When it returns,
    ''' the result is True.
    ''' </summary>
    Public Shared Function FdCheckCoerenzaDatabaseDataset(ByVal DataBase As Data.FdDatabase, ByVal DataSet As System.Data.DataSet) As Boolean

        Dim DBOK As Boolean = True
        Dim tableName As String
        Dim queryTabelle As New Data.FdQuery(DataBase, 30)
        Dim queryColonne As New Data.FdQuery(DataBase, 30)
        Dim Controlla As Boolean
        Dim maxlengthDB As Decimal
        Dim nullableDB As Boolean
        Dim decimalDB As Integer
        ' One connection is opened for all catalog queries and closed after the loop. An exception
        ' inside the loop leaves the function without reaching the close.
        DataBase.ConnectionOpen()

        ' Controlla records that at least one mismatch was accepted by the user. Only the final
        ' prompt reads it.
        Controlla = False

        For j As Integer = 0 To DataSet.Tables.Count - 1

            tableName = DataSet.Tables(j).TableName
            ' sysdiagrams is skipped by name, even if the DataSet holds a table with that name.
            If tableName = "sysdiagrams" Then
                Continue For
            End If
            ' The table name is matched exactly against sysobjects entries of type 'U' (user
            ' table) or 'V' (view). Views are skipped further down, so only user tables get column
            ' checks.
            queryTabelle.CommandText = "SELECT * " & _
                    "FROM SYSOBJECTS " & _
                    "WHERE SYSOBJECTS.TYPE IN ( 'U', 'V' ) " & _
                    "AND SYSOBJECTS.NAME = '" & tableName & "' "
            ' When Execute reports True, MoveNext moves to the first matching row before its type
            ' and id are read. Otherwise the missing-table prompt in the Else branch runs.
            If queryTabelle.Execute = True Then
                queryTabelle.MoveNext()

                '-- Se si tratta di una view, vedi se sistemare la query "SP_COLUMNS"
                If queryTabelle.Row("type").ToString.StartsWith("V") Then
                    Continue For
                End If

                ' SYSCOLUMNS is joined with SYSTYPES on XTYPE. Both have a 'name' column, so in
                ' the result 'name' is the column name and the duplicate type name arrives as
                ' 'name1'. COLORDER ordering lets the i-th DataColumn be paired with the i-th
                ' physical column.
                queryColonne.CommandText = "SELECT * FROM SYSCOLUMNS, SYSTYPES WHERE ID = '" & _
                            queryTabelle.Row("id").ToString & "' AND SYSCOLUMNS.XTYPE = SYSTYPES.XTYPE ORDER BY SYSCOLUMNS.COLORDER"
                queryColonne.Execute()

                ' Each DataColumn consumes one physical row through MoveNext, so position, not
                ' name, pairs the two sides. A column inserted in the middle on one side makes the
                ' name check prompt at that position.
                For i As Integer = 0 To DataSet.Tables(j).Columns.Count - 1

                    '-------------------------------------------------
                    ' L'insediamento per vera coerenza del database, 
                    ' non dovrebbe ammettere differenze sulle colonne
                    '-------------------------------------------------

                    If queryColonne.MoveNext = False Then
                        'manca la colonna sulla tabella del database
                        If MsgBox.Question(Nothing, "Sul database mancano colonne alla tabella: " & tableName & vbCrLf + vbCrLf _
                        + "Vuoi interrompere il programma di controllo ?") = Windows.Forms.DialogResult.Yes Then
                            System.Environment.Exit(0)
                        End If
                        ' Exit For leaves the column loop when the database runs out of columns.
                        ' The extra-columns test after the loop then finds no further row.
                        Exit For
                    End If

                    '-- devono avere lo stesso nome sia le colonne delle tabelle, sia il loro ordine
                    If queryColonne.Row("name").ToString <> DataSet.Tables(j).Columns(i).ColumnName Then
                        ' A name mismatch is reported, but the type, length and nullability checks
                        ' still run for the same position.
                        Controlla = True
                        If MsgBox.Question(Nothing, "Sulla tabella: " & tableName & " i nomi di una colonna non coincidono:" & vbCrLf _
                        & "Nome sul database: " & queryColonne.Row("name").ToString & vbCrLf _
                        & "Nome sul dataset del programma: " & DataSet.Tables(j).Columns(i).ColumnName & vbCrLf + vbCrLf _
                        + "Vuoi interrompere il programma di controllo ?") = Windows.Forms.DialogResult.Yes Then
                            System.Environment.Exit(0)
                        End If
                    End If

                    '-------------------------------------------------
                    ' ...una cosa utile da controllare è inoltre il 
                    ' tipo e la lunghezza dei campi
                    '-------------------------------------------------

                    If queryColonne.Row("name1").ToString = "int" And DataSet.Tables(j).Columns(i).DataType.Name = "Int32" Then
                        'ok
                    ElseIf queryColonne.Row("name1").ToString = "datetime" And DataSet.Tables(j).Columns(i).DataType.Name = "DateTime" Then
                        'ok
                    ElseIf queryColonne.Row("name1").ToString = "varchar" And DataSet.Tables(j).Columns(i).DataType.Name = "String" Then
                        'ok
                    ElseIf queryColonne.Row("name1").ToString = "nchar" And DataSet.Tables(j).Columns(i).DataType.Name = "String" Then
                        'ok
                        Continue For
                    ElseIf queryColonne.Row("name1").ToString = "ntext" And DataSet.Tables(j).Columns(i).DataType.Name = "String" Then
                        'ok
                        Continue For
                    ElseIf queryColonne.Row("name1").ToString = "bit" And DataSet.Tables(j).Columns(i).DataType.Name = "Boolean" Then
                        'ok
                    ElseIf queryColonne.Row("name1").ToString = "decimal" And DataSet.Tables(j).Columns(i).DataType.Name = "Decimal" Then
                        'ok
                    ElseIf queryColonne.Row("name1").ToString = "image" And DataSet.Tables(j).Columns(i).DataType.Name = "Byte[]" Then
                        'ok
                    ElseIf queryColonne.Row("name1").ToString = "uniqueidentifier" And DataSet.Tables(j).Columns(i).DataType.Name = "Guid" Then
                        'ok
                    ElseIf queryColonne.Row("name1").ToString = "varbinary" And DataSet.Tables(j).Columns(i).DataType.Name = "Byte[]" Then
                        'ok


                    ElseIf queryColonne.Row("name1").ToString <> DataSet.Tables(j).Columns(i).DataType.Name Then
                        ' Reached only when no accepted pairing matched and the raw type names
                        ' differ. Accepted pairs are int/Int32, datetime/DateTime, varchar, nchar
                        ' or ntext with String, bit/Boolean, decimal/Decimal, image or varbinary
                        ' with Byte[], and uniqueidentifier/Guid. The nchar and ntext pairs use
                        ' Continue For, so those columns skip the length and nullability checks.
                        ' An int column mapped to String ends up here.
                        Controlla = True
                        If MsgBox.Question(Nothing, "Sulla tabella: " & tableName & " il tipo di dato di una colonna non coincide:" & vbCrLf _
                        & "Nome colonna: " & queryColonne.Row("name").ToString & vbCrLf _
                        & "Tipo sul database: " & queryColonne.Row("name1").ToString & vbCrLf _
                        & "Tipo sul dataset del programma: " & DataSet.Tables(j).Columns(i).DataType.Name & vbCrLf + vbCrLf _
                        + "Vuoi interrompere il programma di controllo ?") = Windows.Forms.DialogResult.Yes Then
                            System.Environment.Exit(0)
                        End If
                    End If

                    '-- la lunghezza del campo
                    maxlengthDB = CType(queryColonne.Row("xprec"), Integer)
                    ' The size comes from xprec, and for types whose xprec is 0, such as varchar,
                    ' the stored length is used instead. For example varchar(50) gives xprec 0 and
                    ' length 50, so maxlengthDB is 50.
                    If maxlengthDB = 0 Then
                        maxlengthDB = CType(queryColonne.Row("length"), Integer)
                    End If
                    decimalDB = 0
                    If CType(queryColonne.Row("xscale"), Integer) <> 0 Then
                        decimalDB = CType(queryColonne.Row("xscale"), Integer)
                    End If
                    ' isnullable 0 means NOT NULL on the database side. Any other value counts as
                    ' nullable.
                    nullableDB = True
                    If CType(queryColonne.Row("isnullable"), Integer) = 0 Then
                        nullableDB = False
                    End If

                    '-- Controllo lunghezza (colonne numeriche)
                    If queryColonne.Row("name1").ToString = "int" Then
                        ' A fixed-size type is accepted when the database figure is the expected
                        ' one and the DataColumn has MaxLength -1, the DataColumn value for no
                        ' limit. The expected figures are 10 for int, 23 for datetime, 1 for bit,
                        ' and 16 for image and uniqueidentifier. A match jumps to dopo2 and skips
                        ' the generic length test.
                        If maxlengthDB = 10 And DataSet.Tables(j).Columns(i).MaxLength = -1 Then
                            'ok
                            GoTo dopo2
                        End If
                    End If
                    If queryColonne.Row("name1").ToString = "datetime" Then
                        If maxlengthDB = 23 And DataSet.Tables(j).Columns(i).MaxLength = -1 Then
                            'ok
                            GoTo dopo2
                        End If
                    End If
                    If queryColonne.Row("name1").ToString = "bit" Then
                        If maxlengthDB = 1 And DataSet.Tables(j).Columns(i).MaxLength = -1 Then
                            'ok
                            GoTo dopo2
                        End If
                    End If
                    ' decimal accepts any precision as long as the DataColumn has MaxLength -1.
                    If queryColonne.Row("name1").ToString = "decimal" Then
                        If DataSet.Tables(j).Columns(i).MaxLength = -1 Then
                            'ok
                            GoTo dopo2
                        End If
                    End If
                    If queryColonne.Row("name1").ToString = "image" Then
                        If maxlengthDB = 16 And DataSet.Tables(j).Columns(i).MaxLength = -1 Then
                            'ok
                            GoTo dopo2
                        End If
                    End If
                    If queryColonne.Row("name1").ToString = "uniqueidentifier" Then
                        If maxlengthDB = 16 And DataSet.Tables(j).Columns(i).MaxLength = -1 Then
                            'ok
                            GoTo dopo2
                        End If
                    End If
                    '-- Controllo lunghezza (colonne alfanumeriche)
                    If queryColonne.Row("name1").ToString = "varchar" Then
                        ' varchar(max) reports -1. Mapping it to Int32.MaxValue makes the generic
                        ' test pass only when the DataColumn's MaxLength is Int32.MaxValue.
                        If maxlengthDB = -1 Then
                            maxlengthDB = Int32.MaxValue
                        End If
                    End If
                    '-- Test generico
                    If maxlengthDB <> DataSet.Tables(j).Columns(i).MaxLength Then
                        ' Generic length test. For example, varchar(50) against a DataColumn
                        ' MaxLength of 40 prompts with 50 and 40. An int whose DataColumn
                        ' MaxLength is not -1 also lands here.
                        Controlla = True
                        If MsgBox.Question(Nothing, "Sulla tabella: " & tableName & " la lunghezza ammessa di una colonna non coincide:" & vbCrLf _
                        & "Nome colonna: " & queryColonne.Row("name").ToString & vbCrLf _
                        & "Sul database: " & maxlengthDB.ToString & vbCrLf _
                        & "Sul dataset del programma: " & DataSet.Tables(j).Columns(i).MaxLength.ToString & vbCrLf + vbCrLf _
                        + "Vuoi interrompere il programma di controllo ?") = Windows.Forms.DialogResult.Yes Then
                            System.Environment.Exit(0)
                        End If
                    End If

' For uniqueidentifier columns only the DataSet side is checked: AllowDBNull False prompts, except
' in table Cappario (case-insensitive). The database nullability is not compared for them.
dopo2:              'devono coincidere anche il tipo di dato (sintetico)
                    If queryColonne.Row("name1").ToString = "uniqueidentifier" Then
                        If DataSet.Tables(j).Columns(i).AllowDBNull = False Then
                            If tableName.ToLower <> "cappario" Then
                                Controlla = True
                                If MsgBox.Question(Nothing, "Sulla tabella: " & tableName & " la colonna uniqueidentifier nel dataset non ammette NULL" & vbCrLf _
                                + "Vuoi interrompere il programma di controllo ?") = Windows.Forms.DialogResult.Yes Then
                                    System.Environment.Exit(0)
                                End If
                            End If
                        End If
                    Else
                        '-- i nomi devono coincidere piu gli attributi della 
                        '   colonna che sono bianco, nero, tipo dato e allow null
                        If nullableDB = True And DataSet.Tables(j).Columns(i).AllowDBNull = False _
                        Or nullableDB = False And DataSet.Tables(j).Columns(i).AllowDBNull = True Then
                            ' And binds tighter than Or, so the test reads (database nullable and
                            ' DataSet not) or (database not nullable and DataSet nullable). In
                            ' other words, it prompts whenever the two nullability flags differ.
                            Controlla = True
                            If MsgBox.Question(Nothing, "Sulla tabella: " & tableName & " il parametro 'AllowDBNull' di una colonna non coincide:" & vbCrLf _
                            & "Nome colonna: " & queryColonne.Row("name").ToString & vbCrLf _
                            & "Sul database: " & nullableDB.ToString & vbCrLf _
                            & "Sul dataset del programma: " & DataSet.Tables(j).Columns(i).AllowDBNull.ToString & vbCrLf + vbCrLf _
                            + "Vuoi interrompere il programma di controllo ?") = Windows.Forms.DialogResult.Yes Then
                                System.Environment.Exit(0)
                            End If
                        End If
                    End If


                Next
                ' One more MoveNext that still finds a row means the database table has more
                ' columns than the DataSet table.
                If queryColonne.MoveNext() = True Then
                    'non va bene: è un errore visto che tutti i campi del database devono essere previsti nel dataset
                    Controlla = True
                    If MsgBox.Question(Nothing, "Sul database ci sono più colonne alla tabella: " & tableName & vbCrLf + vbCrLf _
                    + "Vuoi interrompere il programma di controllo ?") = Windows.Forms.DialogResult.Yes Then
                        System.Environment.Exit(0)
                    End If
                End If

            Else
                ' A DataSet table with no matching user table or view is reported here. This case
                ' does not set Controlla.
                If MsgBox.Question(Nothing, "Sul database manca la tabella: " & tableName + vbCrLf + vbCrLf + "Vuoi interrompere il programma di controllo ?") = Windows.Forms.DialogResult.Yes Then
                    System.Environment.Exit(0)
                End If
            End If

        Next

        DataBase.ConnectionClose()

        ' Final decision. With any recorded mismatch, answering No ends the process and Yes lets
        ' the function return True.
        If Controlla = True Then
            If MsgBox.Question(Nothing, "Il database ed il dataset non sono coerenti. Vuoi proseguire comunque ?") = Windows.Forms.DialogResult.No Then
                System.Environment.Exit(0)
            End If
        End If
        DataBase.ConnectionClose()
        Return DBOK
    End Function

#End Region

#Region " Funzione che sposta il Package del Menu dall'installazione / Applicazioni ai System del Menu"

    ''' <summary>
    ''' Moves the menu package. The install's Vellelio310.System.Menu rows are removed from the
    ''' deploy and binary tables, and Vellelio310.Menu.Applications is created or repointed to
    ''' Vellelio310.System\Bin.Applications_Menu.
    ''' </summary>
    Public Shared Sub FdDatabaseSpostaPackageMenuDaInstallazioneASystem(ByVal db As SelveLia.DB.AdDBSelveLia)
        ' Works through the typed table wrappers of db. Each block loads rows by partial primary
        ' key, with Nothing for the unspecified key parts, edits or deletes them, and commits
        ' before the next block starts. A failure midway therefore leaves the earlier commits in
        ' place, and the catch only shows the error.
        With db
            Dim i As Integer
            Dim intRecordLoaded As Integer
            Dim _MnemonicoDatabase As String
            Dim pointerVellelioPackagesDeployDettaglio As Integer
            Dim pointerVellelioPackagesBinaryDettaglio As Integer
            Dim pointerVellelioPackagesBinary As Integer

            Try
                '-- Lettura delle info per il caricamento (partendo dalla Install)
                _MnemonicoDatabase = ""

                ' Loads every deploy detail row of package Vellelio310.System.Menu. These rows are
                ' deleted and committed before the new package is written.
                intRecordLoaded = .PackagesDeployDettaglio.LoadByPrimaryKeys(Nothing, "Vellelio310.System.Menu", Nothing)

                For pointerVellelioPackagesDeployDettaglio = 0 To intRecordLoaded - 1
                    .PackagesDeployDettaglio.MoveAt(pointerVellelioPackagesDeployDettaglio)
                    ' Keeps the first non-empty MnemonicoDatabase met, for example '' then 'DbA'
                    ' keeps 'DbA'. It is reused for the detail row created later.
                    If _MnemonicoDatabase = "" Then _MnemonicoDatabase = .PackagesDeployDettaglio.Row.MnemonicoDatabase
                    .PackagesDeployDettaglio.Row.Delete()
                Next
                .PackagesDeployDettaglio.Commit()

                'Aggiornamento della tabella VellelioPackagesDeploy
                intRecordLoaded = .PackagesDeploy.LoadByPrimaryKeys(Nothing, "Vellelio310.Menu.Applications")
                ' When Vellelio310.Menu.Applications already exists, all its loaded master rows
                ' are repointed and their detail rows are left untouched. Otherwise a master row
                ' is created, and a detail row is created too if none exists.
                If intRecordLoaded > 0 Then
                    'Esiste il package 'Vellelio310.Menu.Applications': modifica del 'PathCache'
                    For i = 0 To intRecordLoaded - 1
                        ' Both path fields get the same folder, and the modification stamp uses
                        ' the current time and Env.User.Name.
                        .PackagesDeploy.MoveAt(i)
                        .PackagesDeploy.Row.PathCache = "Vellelio310.System\Bin.Applications_Menu"
                        .PackagesDeploy.Row.ProvenienzaPath = "Vellelio310.System\Bin.Applications_Menu"
                        .PackagesDeploy.Row.DataModifica = Now
                        .PackagesDeploy.Row.UtenteModifica = Env.User.Name
                    Next
                    .PackagesDeploy.Commit()
                Else
                    'Aggiunta del package 'Vellelio310.Menu.Applications' nella tabella VellelioPackagesDeploy
                    .PackagesDeploy.NewRow(False, True)
                    .PackagesDeploy.Row.Utilizzo = "SelveLia"
                    .PackagesDeploy.Row.Package = "Vellelio310.Menu.Applications"
                    .PackagesDeploy.Row.PathCache = "Vellelio310.System\Bin.Applications_Menu"
                    .PackagesDeploy.Row.ProvenienzaPath = "Vellelio310.System\Bin.Applications_Menu"
                    .PackagesDeploy.Row.DataCreazione = Now
                    .PackagesDeploy.Row.UtenteCreazione = Env.User.Name
                    ' Add puts the new row into the wrapper and Commit writes it. The detail
                    ' lookup that follows runs after the master row is stored.
                    .PackagesDeploy.Add()
                    .PackagesDeploy.Commit()

                    'Aggiunta del package 'Vellelio310.Menu.Applications' nella tabella VellelioPackagesDeployDettaglio
                    intRecordLoaded = .PackagesDeployDettaglio.LoadByPrimaryKeys(Nothing, "Vellelio310.Menu.Applications", Nothing)
                    ' A detail row is added only when the new package has none, so rerunning the
                    ' routine does not duplicate it.
                    If intRecordLoaded <= 0 Then
                        .PackagesDeployDettaglio.NewRow(False, True)
                        .PackagesDeployDettaglio.Row.Utilizzo = "SelveLia"
                        .PackagesDeployDettaglio.Row.Package = "Vellelio310.Menu.Applications"
                        ' No System.Menu detail row was found, so the value falls back to
                        ' SelveLia.
                        If _MnemonicoDatabase = "" Then
                            .PackagesDeployDettaglio.Row.MnemonicoDatabase = "SelveLia"
                        Else
                            .PackagesDeployDettaglio.Row.MnemonicoDatabase = _MnemonicoDatabase
                        End If
                        .PackagesDeployDettaglio.Row.DataCreazione = Now
                        .PackagesDeployDettaglio.Row.UtenteCreazione = Env.User.Name
                        .PackagesDeployDettaglio.Add()
                        .PackagesDeployDettaglio.Commit()
                    End If
                End If

                'Cancellazione del package 'Vellelio310.System.Menu' dell'Install nella tabella VellelioPackagesDeploy
                intRecordLoaded = .PackagesDeploy.LoadByPrimaryKeys(Nothing, "Vellelio310.System.Menu")

                ' Deletes every master deploy row of Vellelio310.System.Menu. The loop reuses the
                ' detail pointer variable only as an index.
                For pointerVellelioPackagesDeployDettaglio = 0 To intRecordLoaded - 1
                    .PackagesDeploy.MoveAt(pointerVellelioPackagesDeployDettaglio)
                    .PackagesDeploy.Row.Delete()
                Next
                .PackagesDeploy.Commit()

                'Cancellazione del package 'Vellelio310.System.Menu' dell'Install nella tabella VellelioPackagesBinaryDettaglio
                intRecordLoaded = .VellelioPackagesBinaryDettaglio.LoadByPrimaryKeys(Nothing, "Vellelio310.System.Menu", Nothing)

                ' Detail rows are removed and committed before the VellelioPackagesBinary master
                ' rows.
                For pointerVellelioPackagesBinaryDettaglio = 0 To intRecordLoaded - 1
                    ' Binary detail rows of the old package are deleted, then committed as one
                    ' batch.
                    .VellelioPackagesBinaryDettaglio.MoveAt(pointerVellelioPackagesBinaryDettaglio)
                    .VellelioPackagesBinaryDettaglio.Row.Delete()
                Next
                .VellelioPackagesBinaryDettaglio.Commit()

                'Cancellazione del package 'Vellelio310.System.Menu' dell'Install nella tabella VellelioPackagesBinary
                intRecordLoaded = .VellelioPackagesBinary.LoadByPrimaryKeys(Nothing, "Vellelio310.System.Menu")

                ' Last step: the binary master rows go, after their detail rows were committed.
                For pointerVellelioPackagesBinary = 0 To intRecordLoaded - 1
                    .VellelioPackagesBinary.MoveAt(pointerVellelioPackagesBinary)
                    .VellelioPackagesBinary.Row.Delete()
                Next
                .VellelioPackagesBinary.Commit()

                ' Shown only when every block committed without an exception.
                MsgBox.Information(Nothing, "Spostamento del package del menù terminato con successo.")
            Catch ex As Exception
                ' Any exception from loading, editing or committing ends the routine here. Commits
                ' already made stay.
                MsgBox.Error(Nothing, "Errore nello spostamento del package del menù." & Shortcut.CrLfDoppio & ex.Message, False)
            End Try
        End With
    End Sub

#End Region

#Region " Rowguid "

    ''' <summary>
    ''' Reads the source connection from the comparer control and checks the first column of each
    ''' user table, its rowguid index and its default. It then checks the required tables
    ''' VellelioVersione and VellelioNodoGeograficoLocale. FdRowguideCheckOK ends True only when every
    ''' check passes.
    ''' </summary>
    Public Shared Sub FdRowguideCheck(ByVal cntDatabaseConnectionControl As Vellelio.DBComparer.DatabaseConnectionControl, _
                ByVal database As FdDatabase)
        ' Reset on entry, so every early exit leaves the verdict False: a process exit, an
        ' exception, or a failed check.
        FdRowguideCheckOK = False
        Dim connectionArgs As New Vellelio.DBComparer.ConnectionArgs()

        ' Connection details come from the source side of the comparer control.
        connectionArgs.ServerName = cntDatabaseConnectionControl.cmbServerSource.Text
        connectionArgs.DatabaseName = cntDatabaseConnectionControl.cmbDatabaseSource.Text
        ' Windows authentication is the default, and choosing SQL authentication turns it off and
        ' makes the user and password fields matter.
        connectionArgs.IsConnectionTrust = True
        If cntDatabaseConnectionControl.rdbSQLAutSource.Checked = True Then
            connectionArgs.IsConnectionTrust = False
        End If
        connectionArgs.User = cntDatabaseConnectionControl.txtUserSource.Text
        connectionArgs.Password = cntDatabaseConnectionControl.txtPasswordSource.Text

        Dim queryCtrlRowguide As Vellelio.Data.FdQuery
        queryCtrlRowguide = New Vellelio.Data.FdQuery(database, 30)

        ' A new SQL-DMO server object is wrapped for this check only.
        Dim ci As New Vellelio.DBComparer.DataAccessInfo(New SQLDMO.SQLServer2Class())
        Dim LastErr As String = ""
        ' A failed connection shows LastErr and ends the whole process, not just this routine.
        If Vellelio.DBComparer.Connection.ConnectionVerify(ci, connectionArgs, LastErr, False) = False Then
            FdMsgBox.Exclamation(LastErr)
            System.Environment.Exit(0)
        End If

        Dim errori As Boolean = False
        ' Tables are read through SQL-DMO for the column properties, while indexes and defaults
        ' are queried through database, the FdDatabase argument.
        Dim dbs As Database2 = Vellelio.DBComparer.Connection.GetDatabaseByName(ci.Server, ci.Info.DatabaseName)
        dbs.Tables.Refresh(True)
        ' SQL-DMO collections are 1-based, hence the loop from 1 to Count.
        For ii As Integer = 1 To dbs.Tables.Count
            Dim okRowGuide As Boolean = True
            Dim t As Table2 = dbs.Tables.Item(ii)

            ' Only the first enumerated column is examined. Every path through the body, passing
            ' or failing, ends in Exit For during the first iteration. A table without columns is
            ' not checked at all.
            For Each c As SQLDMO.Column2 In t.Columns
                ' dtproperties, sys* tables and VellelioNodoGeograficoLocale are exempt from the
                ' rowguid rule.
                If t.Name = "dtproperties" Or t.Name.StartsWith("sys") Or t.Name = "VellelioNodoGeograficoLocale" Then Exit For
                If t.SystemObject = True Then
                    Exit For
                Else
                    ' The ElseIf chain reports only the first broken rule. For example, a first
                    ' column named 'ID' gets just the missing-rowguid warning, and its type is not
                    ' looked at.
                    If c.Name <> "rowguid" Then
                        MsgBox.Warning(Nothing, "Nella tabella:" & TraApici(t.Name) & "manca la colonna 'rowguid' in prima posizione", False)
                        okRowGuide = False
                    ElseIf c.Datatype <> "uniqueidentifier" Then
                        MsgBox.Warning(Nothing, "Nella tabella:" & TraApici(t.Name) & "la prima colonna 'rowguid' non è del tipo 'uniqueidentifier'", False)
                        okRowGuide = False
                    ElseIf c.AllowNulls = True Then
                        MsgBox.Warning(Nothing, "Nella tabella:" & TraApici(t.Name) & "la prima colonna 'rowguid' del tipo 'uniqueidentifier' ammette 'NULL'", False)
                        okRowGuide = False
                    ElseIf c.IsRowGuidCol = False Then
                        MsgBox.Warning(Nothing, "Nella tabella:" & TraApici(t.Name) & "la prima colonna 'rowguid' del tipo 'uniqueidentifier' ha la proprietà 'RowGuid' a Falso ", False)
                        okRowGuide = False
                    ElseIf c.ID <> 1 Then
                        MsgBox.Warning(Nothing, "Nella tabella:" & TraApici(t.Name) _
                                    & "la prima colonna 'rowguid' del tipo 'uniqueidentifier' non è in la prima della sequenza ma la " _
                                    & c.ID.ToString & "^", False)
                        okRowGuide = False
                    End If
                    ' A failed column rule marks the run as failed and skips the index and default
                    ' checks for this table. The outer loop goes on with the next table.
                    If okRowGuide = False Then
                        errori = True
                        Exit For
                    End If

                    '-- SQL 2005
                    '-- verifichiamo l'indice sulla colonna fisica rowguid attraverso la vista "sys.indexes"
                    '-- E' di tipo NonCLUSTERED : il contrario si riferisce solo a Tabelle, mentre gli indici possono valere sia per tabelle che view
                    'rowguid   NONCLUSTERED unique

                    queryCtrlRowguide.CommandText = "SELECT * "
                    ' Looks for an index named 'VellelioRowguid_' plus the table name. SUBSTRING
                    ' is 1-based and the prefix is 16 characters long, so character 16 is its
                    ' underscore. For table Clienti the name VellelioRowguid_Clienti gives the
                    ' tail '_Clienti', which matches.
                    queryCtrlRowguide.CommandText &= " FROM sys.indexes"
                    queryCtrlRowguide.CommandText &= " WHERE "
                    queryCtrlRowguide.CommandText &= " SUBSTRING(name, 1, 16) IN ( 'VellelioRowguid_' )"
                    queryCtrlRowguide.CommandText &= " AND SUBSTRING(name, 16, 999) = '_" & t.Name & "'"
                    queryCtrlRowguide.Execute()
                    If queryCtrlRowguide.Count = 0 Then
                        '-- non è possibile che non ci sia
                        MsgBox.Warning(Nothing, "Per la tabella:" & TraApici(t.Name) & "non esiste l'indice per la colonna 'rowguid' di nome: '" _
                                    & "VellelioRowguid_" & t.Name & "'", False)
                        okRowGuide = False
                        errori = True
                        Exit For
                    End If
                    ' Only the first matching index row is inspected, for its type, uniqueness and
                    ' identifiers.
                    If queryCtrlRowguide.Table.Rows(0)("type_desc").ToString <> "NONCLUSTERED" Then
                        MsgBox.Warning(Nothing, "Per la tabella:" & TraApici(t.Name) & "l'indice per la colonna 'rowguid' di nome: '" _
                                     & "VellelioRowguid_" & t.Name _
                                     & "' non è del tipo 'NONCLUSTERED'", False)
                        okRowGuide = False
                        errori = True
                        Exit For
                    End If

                    ' is_unique comes back as a Boolean, and its ToString is 'True' or 'False'.
                    If queryCtrlRowguide.Table.Rows(0)("is_unique").ToString <> "True" Then
                        MsgBox.Warning(Nothing, "Per la tabella:" & TraApici(t.Name) & "l'indice per la colonna 'rowguid' di nome: '" _
                                     & "VellelioRowguid_" & t.Name _
                                     & "' non è dichiarato 'unique'", False)
                        okRowGuide = False
                        errori = True
                        Exit For
                    End If

                    ' The found index's object_id and index_id select its key columns. Exactly one
                    ' key column is required, and its column_id must be 1, the position the checks
                    ' above require rowguid to have.
                    queryCtrlRowguide.CommandText = "SELECT * "
                    queryCtrlRowguide.CommandText &= " FROM sys.index_columns"
                    queryCtrlRowguide.CommandText &= " WHERE object_id = " & queryCtrlRowguide.Table.Rows(0)("object_id").ToString
                    queryCtrlRowguide.CommandText &= " AND index_id = " & queryCtrlRowguide.Table.Rows(0)("index_id").ToString

                    queryCtrlRowguide.Execute()

                    If queryCtrlRowguide.Count <> 1 Then
                        MsgBox.Warning(Nothing, "Per la tabella:" & TraApici(t.Name) & "l'indice per la colonna 'rowguid' di nome: '" _
                                     & "VellelioRowguid_" & t.Name _
                                     & "' ha più di una colonna", False)
                        okRowGuide = False
                        errori = True
                        Exit For
                    End If

                    If queryCtrlRowguide.Table.Rows(0)("column_id").ToString <> "1" Then
                        MsgBox.Warning(Nothing, "Per la tabella:" & TraApici(t.Name) & "l'indice per la colonna 'rowguid' di nome: '" _
                                     & "VellelioRowguid_" & t.Name _
                                     & "' non è dichiarato sul campo 'rowguid'", False)
                        okRowGuide = False
                        errori = True
                        Exit For
                    End If


                    ' The single key column must be ascending, matching the rowguid ASC used by
                    ' FdRowguideCrea.
                    If queryCtrlRowguide.Table.Rows(0)("is_descending_key").ToString <> "False" Then
                        MsgBox.Warning(Nothing, "Per la tabella:" & TraApici(t.Name) & "l'indice per la colonna 'rowguid' di nome: '" _
                                     & "VellelioRowguid_" & t.Name _
                                     & "' non è dichiarato ascendente", False)
                        okRowGuide = False
                        errori = True
                        Exit For
                    End If

                    '-- controlliamo anche che per la tabella ci sia il default con id predefinito
                    queryCtrlRowguide.CommandText = "SELECT Name "
                    ' The default must have the fixed name VellelioDeafultRowguid_<table>, as
                    ' FdRowguideCrea creates it. A default under another name does not count.
                    queryCtrlRowguide.CommandText &= " FROM sysobjects "
                    queryCtrlRowguide.CommandText &= " WHERE (xtype = 'D') "
                    queryCtrlRowguide.CommandText &= " AND parent_obj = " & t.ID.ToString.TraApici
                    queryCtrlRowguide.CommandText &= " AND name = " & TraApici("VellelioDeafultRowguid_" & t.Name)
                    queryCtrlRowguide.Execute()
                    ' Exactly one default with the fixed name must exist on the table. A default
                    ' with any other name is not counted.
                    If queryCtrlRowguide.Count <> 1 Then
                        MsgBox.Warning(Nothing, "Per la tabella:" & TraApici(t.Name) & "non è stato dichiarato il vincolo di default con nome" & TraApici("VellelioDeafultRowguid_" & t.Name), False)
                        okRowGuide = False
                        errori = True
                        Exit For
                    End If

                    'solo la prima colonna rowguid controlliamo
                    Exit For
                End If
            Next

        Next

        ' The required-table checks run only when no table failed. Each failing step shows a
        ' message and skips the following ones, so FdRowguideCheckOK stays False.
        If errori = True Then
            MsgBox.Warning(Nothing, "Fine del controllo delle caratteristiche della colonna 'rowguid' (errori presenti)", False)
        Else
            '-- questa e' fatta apposta.... meglio eseguire lo script a MS e in F.b.db fare un pack
            queryCtrlRowguide.CommandText = "SELECT * "
            ' VellelioVersione must exist as a user table and hold exactly one row with Chiave =
            ' 1.
            queryCtrlRowguide.CommandText &= " FROM SYSOBJECTS "
            queryCtrlRowguide.CommandText &= " WHERE SYSOBJECTS.TYPE = 'U' AND SYSOBJECTS.NAME = 'VellelioVersione'"
            queryCtrlRowguide.Execute()
            If queryCtrlRowguide.Count = 0 Then
                MsgBox_Fatto.Information(Nothing, Traduci("Manca la tabella obbligatoria 'VellelioVersione'"))
            Else
                queryCtrlRowguide.CommandText = "SELECT * "
                queryCtrlRowguide.CommandText &= " FROM VellelioVersione "
                queryCtrlRowguide.CommandText &= " WHERE Chiave = 1 "
                queryCtrlRowguide.Execute()
                If queryCtrlRowguide.Count <> 1 Then
                    MsgBox_Fatto.Warning(Nothing, Traduci("La tabella obbligatoria 'VellelioVersione' non contiene il record con chiave 1"), False)
                Else
                    queryCtrlRowguide.CommandText = "SELECT * "
                    ' VellelioNodoGeograficoLocale is required next. It is the same table the
                    ' generated triggers read their local node from.
                    queryCtrlRowguide.CommandText &= " FROM SYSOBJECTS "
                    queryCtrlRowguide.CommandText &= " WHERE SYSOBJECTS.TYPE = 'U' AND SYSOBJECTS.NAME = 'VellelioNodoGeograficoLocale'"
                    queryCtrlRowguide.Execute()
                    If queryCtrlRowguide.Count = 0 Then
                        MsgBox.Warning(Nothing, "Manca la tabella obbligatoria 'VellelioNodoGeograficoLocale'", False)
                    Else
                        queryCtrlRowguide.CommandText = "SELECT * "
                        queryCtrlRowguide.CommandText &= " FROM VellelioNodoGeograficoLocale "
                        queryCtrlRowguide.CommandText &= " WHERE Chiave = 1 "
                        queryCtrlRowguide.Execute()
                        If queryCtrlRowguide.Count <> 1 Then
                            MsgBox_Fatto.Warning(Nothing, Traduci("La tabella obbligatoria 'VellelioNodoGeograficoLocale' non contiene il record con chiave 1"), False)
                        Else
                            queryCtrlRowguide.CommandText = "SELECT * "
                            queryCtrlRowguide.CommandText &= " FROM VellelioNodoGeograficoLocale "
                            queryCtrlRowguide.Execute()
                            ' VellelioNodoGeograficoLocale must hold exactly one row, and it must
                            ' be the one with Chiave 1.
                            If queryCtrlRowguide.Count <> 1 Then
                                MsgBox_Fatto.Warning(Nothing, Traduci("La tabella obbligatoria 'VellelioNodoGeograficoLocale' deve contenere il solo record con chiave 1"), False)
                            Else
                                ' The only place the verdict becomes True, after every table
                                ' passed and all required rows were found.
                                FdRowguideCheckOK = True
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each user table of category 0 without a rowguid column, adds rowguid as NOT NULL
    ''' uniqueidentifier ROWGUIDCOL. It swaps the server-named default for the fixed
    ''' VellelioDeafultRowguid_&lt;table&gt; and adds the unique nonclustered index
    ''' VellelioRowguid_&lt;table&gt;. Tables that already have rowguid are not touched, even when
    ''' their default or index is missing. The new column is added last, hence the reminder in the
    ''' final message.
    ''' </summary>
    Public Shared Sub FdRowguideCrea(ByVal database As FdDatabase)
        Dim t As String = ""
        Dim queryTabelle As Vellelio.Data.FdQuery
        queryTabelle = New Vellelio.Data.FdQuery(database, 30)
        queryTabelle.CommandText = "SELECT * "
        queryTabelle.CommandText &= " FROM SYSOBJECTS "
        queryTabelle.CommandText &= " WHERE SYSOBJECTS.TYPE = 'U' "

        Dim queryCtrlRowguide As Vellelio.Data.FdQuery
        queryCtrlRowguide = New Vellelio.Data.FdQuery(database, 30)
        Dim nonQuery As Vellelio.Data.FdNonQuery
        nonQuery = New Vellelio.Data.FdNonQuery(database, 30)
        queryTabelle.Execute()
        For i As Integer = 0 To queryTabelle.Count - 1
            queryTabelle.MoveAt(i)
            ' Only category 0 passes here, while the trigger and __AutoNodo routines also accept
            ' category 32.
            If CInt(queryTabelle.Row("category")) <> 0 Then GoTo dopo '-- Evito le tabelle di sistema
            If queryTabelle.Row("name").ToString = "dtproperties" Or queryTabelle.Row("name").ToString.StartsWith("sys") Or queryTabelle.Row("name").ToString = "VellelioNodoGeograficoLocale" _
                        Then
                GoTo dopo
            End If
            ' SELECT TOP (0) returns no rows, but its DataTable still carries the column list, so
            ' Columns.Contains tests the column without reading data.
            queryCtrlRowguide.CommandText = "SELECT TOP (0) * FROM " & queryTabelle.Row("name").ToString
            queryCtrlRowguide.Execute()
            If queryCtrlRowguide.Table.Columns.Contains("rowguid") = False Then
                t &= queryTabelle.Row("name").ToString & Shortcut.CrLf
                nonQuery.CommandText = "ALTER TABLE " & queryTabelle.Row("name").ToString
                ' A NOT NULL column with a DEFAULT gets filled with newid() values in existing
                ' rows, so the ALTER succeeds on tables that already hold data.
                nonQuery.CommandText &= " ADD rowguid UNIQUEIDENTIFIER DEFAULT (newid()) ROWGUIDCOL NOT NULL "
                nonQuery.Execute()
                ' Lists the table's defaults (xtype 'D'). The inline DEFAULT above gets a
                ' server-generated name that contains '_rowgu', and it is dropped so the
                ' fixed-name default can take its place.
                queryCtrlRowguide.CommandText = "SELECT Name FROM sysobjects WHERE (xtype = 'D') AND parent_obj = " & queryTabelle.Row("id").ToString.TraApici
                queryCtrlRowguide.Execute()
                For ciclo As Integer = 0 To queryCtrlRowguide.Count - 1
                    queryCtrlRowguide.MoveAt(ciclo)
                    ' IndexOf is case-sensitive, and the fixed name holds 'Rowguid' without
                    ' '_rowgu', so a fixed-name default already present is never dropped here.
                    If queryCtrlRowguide.Row(0).ToString.IndexOf("_rowgu") <> -1 Then
                        nonQuery.CommandText = " ALTER TABLE " & queryTabelle.Row("name").ToString
                        nonQuery.CommandText &= " DROP CONSTRAINT " & queryCtrlRowguide.Row(0).ToString
                        nonQuery.Execute()
                    End If
                Next

                '-- Verifico se è stata inserita la constraint di default
                queryCtrlRowguide.CommandText = "SELECT Name FROM sysobjects WHERE (xtype = 'D') "
                queryCtrlRowguide.CommandText &= " AND parent_obj = " & queryTabelle.Row("id").ToString.TraApici
                '-- Su SqlServer 2000 la colonna 'Name' può contenere al massimo 30 caratteri
                queryCtrlRowguide.CommandText &= " AND name = " & TraApici("VellelioDeafultRowguid_" & queryTabelle.Row("name").ToString)
                queryCtrlRowguide.Execute()
                ' The named default VellelioDeafultRowguid_<table> is created only if absent.
                ' FdRowguideCheck looks for this exact name.
                If queryCtrlRowguide.Count < 1 Then
                    nonQuery.CommandText = "ALTER TABLE " & queryTabelle.Row("name").ToString
                    nonQuery.CommandText &= " ADD CONSTRAINT "
                    nonQuery.CommandText &= " VellelioDeafultRowguid_" & queryTabelle.Row("name").ToString
                    nonQuery.CommandText &= " DEFAULT newid() FOR rowguid "
                    nonQuery.Execute()
                End If


                '-- cerco se esiste la chiave unica NONCLUSTERED sull'indice
                queryCtrlRowguide.CommandText = "SELECT name "
                queryCtrlRowguide.CommandText &= " FROM sys.indexes"
                queryCtrlRowguide.CommandText &= " WHERE "
                queryCtrlRowguide.CommandText &= " SUBSTRING(name, 1, 16) IN ( 'VellelioRowguid_' )"
                queryCtrlRowguide.CommandText &= " AND SUBSTRING(name, 16, 999) = '_" & queryTabelle.Row("name").ToString & "'"
                queryCtrlRowguide.Execute()
                ' The index is created only when no index with the expected name exists, so a
                ' rerun does not fail on a duplicate.
                If queryCtrlRowguide.Count < 1 Then
                    '-- non c'è la chiave unica NonClustered sul rowguid e l'aggiungo
                    nonQuery.CommandText = "CREATE UNIQUE NONCLUSTERED INDEX "
                    nonQuery.CommandText &= " VellelioRowguid_" & queryTabelle.Row("name").ToString
                    nonQuery.CommandText &= " ON " & queryTabelle.Row("name").ToString
                    nonQuery.CommandText &= " (rowguid ASC) "
                    nonQuery.Execute()
                End If
            End If
dopo:
        Next
        ' t holds one table name per line for each table that received a rowguid. Empty means
        ' nothing was changed.
        If t = "" Then
            MsgBox.Information(Nothing, "Tutte le tabelle erano già allineate")
        Else
            MsgBox.Information(Nothing, "Tabelle che sono state allineate" & Shortcut.CrLf() & t & Shortcut.CrLfDoppio & "(Ricordarsi di portare 'rowguid' in prima posizione)")
        End If
    End Sub

#End Region

#Region " Creazione dei triggers "

    ''' <summary>
    ''' Drops the Insert, Update and Delete __AutoNodo triggers of each user table of category 0 or
    ''' 32, skipping dtproperties, sys* and VellelioNodoGeograficoLocale. IF EXISTS makes each drop
    ''' a no-op when the trigger is absent. message is set on both outcomes, and the silent flags
    ''' only suppress the boxes. The first exception stops the loop and returns False, with earlier
    ''' drops kept.
    ''' </summary>
    Public Shared Function FdTriggerCancella _
                    (ByVal database As FdDatabase, Optional ByVal silentModeOnOK As Boolean = False, Optional ByVal silentModeOnError As Boolean = False, Optional ByRef message As String = "") As Boolean

        Dim queryTabelle As New FdQuery(database, 30)
        queryTabelle.CommandText = "SELECT * "
        queryTabelle.CommandText &= " FROM SYSOBJECTS "
        queryTabelle.CommandText &= " WHERE SYSOBJECTS.TYPE = 'U' "

        Dim queryIndexCategory As New FdQuery(database, 30)
        Dim queryTabellaChiave As New FdQuery(database, 30)
        Dim queryTabellaChiavedettaglio As New FdQuery(database, 30)
        Dim nonQuery As New FdNonQuery(database, 30)
        nonQuery.CommandTimeout = 3000

        Try
            ' The catalog query is inside the Try, so its failure is also reported through message
            ' and False.
            queryTabelle.Execute()

            For pointerTabelle As Integer = 0 To queryTabelle.Count - 1
                queryTabelle.MoveAt(pointerTabelle)

                ' Tables of category 0 or 32 go on. Any other category jumps to dopo and is
                ' skipped.
                If CInt(queryTabelle.Row("category")) <> 0 And CInt(queryTabelle.Row("category")) <> 32 Then GoTo dopo '-- Evito le tabelle di sistema (9/9/2004)

                If queryTabelle.Row("name").ToString = "dtproperties" Or queryTabelle.Row("name").ToString.StartsWith("sys") _
                        Or queryTabelle.Row("name").ToString = "VellelioNodoGeograficoLocale" _
                        Then
                    GoTo dopo
                End If
                '-- Trigger per autonodo

                nonQuery.CommandText = "IF EXISTS "
                ' Trigger names follow the pattern <table>_Insert__AutoNodo,
                ' <table>_Update__AutoNodo and <table>_Delete__AutoNodo, the same names
                ' FdTriggerCrea creates.
                nonQuery.CommandText &= "(SELECT name FROM sysobjects WHERE name = '" & queryTabelle.Row("name").ToString & "_Insert__AutoNodo' AND type = 'TR')" & vbCrLf
                nonQuery.CommandText &= " DROP TRIGGER " & queryTabelle.Row("name").ToString & "_Insert__AutoNodo " & vbCrLf
                nonQuery.Execute()

                nonQuery.CommandText = "IF EXISTS "
                nonQuery.CommandText &= "(SELECT name FROM sysobjects WHERE name = '" & queryTabelle.Row("name").ToString & "_Update__AutoNodo' AND type = 'TR')" & vbCrLf
                nonQuery.CommandText &= " DROP TRIGGER " & queryTabelle.Row("name").ToString & "_Update__AutoNodo " & vbCrLf
                nonQuery.Execute()

                nonQuery.CommandText = "IF EXISTS "
                nonQuery.CommandText &= "(SELECT name FROM sysobjects WHERE name = '" & queryTabelle.Row("name").ToString & "_Delete__AutoNodo' AND type = 'TR')" & vbCrLf
                nonQuery.CommandText &= " DROP TRIGGER " & queryTabelle.Row("name").ToString & "_Delete__AutoNodo " & vbCrLf
                nonQuery.Execute()
dopo:
            Next
            message = "Tutti i triggers di replica sono stati cancellati correttamente"
            If silentModeOnOK = False Then
                MsgBox_Fatto.AutoSize = True
                MsgBox.Information(Nothing, message)
            End If
            Return True
        Catch ex As Exception
            ' The server message is appended after a blank line so the caller receives it in
            ' message, even in silent mode.
            message = "Errore nella cancellazione dei triggers di replica" & CrLfDoppio() & ex.Message
            If silentModeOnError = False Then
                MsgBox.Error(Nothing, message, False)
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Recreates the Insert, Update and Delete __AutoNodo triggers on each user table. Cappario,
    ''' VellelioNodoGeograficoLocale, dtproperties and sys* tables are skipped. Each trigger is
    ''' dropped first, so the routine can be run again.
    ''' </summary>
    Public Shared Function FdTriggerCrea _
                    (ByVal database As FdDatabase) As Boolean

        ' datiColonne carries the key column names of the current table into FdTriggerInsert.
        Dim queryTabelle As New FdQuery(database, 30)
        Dim datiColonne() As String = Nothing
        queryTabelle.CommandText = "SELECT * "
        queryTabelle.CommandText &= " FROM SYSOBJECTS "
        queryTabelle.CommandText &= " WHERE SYSOBJECTS.TYPE = 'U' "

        Dim queryIndexCategory As New FdQuery(database, 30)
        Dim queryTabellaChiave As New FdQuery(database, 30)
        Dim queryTabellaChiavedettaglio As New FdQuery(database, 30)
        Dim nonQuery As New FdNonQuery(database, 30)
        nonQuery.CommandTimeout = 3000

        Try
            queryTabelle.Execute()
            For pointerTabelle As Integer = 0 To queryTabelle.Count - 1
                queryTabelle.MoveAt(pointerTabelle)

                ' Same table filter as FdTriggerCancella, except that Cappario is also excluded
                ' below.
                If CInt(queryTabelle.Row("category")) <> 0 And CInt(queryTabelle.Row("category")) <> 32 Then GoTo dopo '-- Evito le tabelle di sistema (9/9/2004)

                If queryTabelle.Row("name").ToString = "dtproperties" Or queryTabelle.Row("name").ToString.StartsWith("sys") _
                            Or queryTabelle.Row("name").ToString = "Cappario" _
                            Or queryTabelle.Row("name").ToString = "VellelioNodoGeograficoLocale" _
                            Then
                    GoTo dopo
                End If

                ' INDID 1 in SYSINDEXES is the clustered index, and its key columns are used as
                ' the join key of the Insert trigger. Entries named _WA_Sys_ are statistics and
                ' are excluded.
                queryTabellaChiave.CommandText = "SELECT * FROM SYSINDEXES" & vbCrLf
                queryTabellaChiave.CommandText &= "WHERE ID = " & queryTabelle.Row("id").ToString & " AND SUBSTRING(name, 1, 8) <> '_WA_Sys_'" & vbCrLf
                queryTabellaChiave.CommandText &= "AND INDID = 1"

                If queryTabellaChiave.Execute() Then
                    '-- Lettura colonne indice Chiave primaria
                    Dim colonneChiave As Integer = 0
                    ' ReDim to -1 empties the array for each table, and the While loop grows it
                    ' one slot per key column in KEYNO order. For example, a key on (Anno, Numero)
                    ' gives {"Anno", "Numero"}.
                    ReDim datiColonne(-1)

                    queryTabellaChiavedettaglio.CommandText = "SELECT *" & vbCrLf
                    queryTabellaChiavedettaglio.CommandText &= "FROM SYSINDEXKEYS, SYSCOLUMNS" & vbCrLf
                    queryTabellaChiavedettaglio.CommandText &= "WHERE SYSINDEXKEYS.ID = " & queryTabelle.Row("id").ToString & vbCrLf
                    queryTabellaChiavedettaglio.CommandText &= "AND SYSINDEXKEYS.ID = SYSCOLUMNS.ID AND INDID = 1" & vbCrLf
                    queryTabellaChiavedettaglio.CommandText &= "AND SYSINDEXKEYS.COLID = SYSCOLUMNS.COLID " & vbCrLf
                    queryTabellaChiavedettaglio.CommandText &= "ORDER BY KEYNO"

                    queryTabellaChiavedettaglio.Execute()

                    While queryTabellaChiavedettaglio.MoveNext()
                        ReDim Preserve datiColonne(colonneChiave)
                        datiColonne(colonneChiave) = queryTabellaChiavedettaglio.Row("name").ToString
                        colonneChiave += 1
                    End While
                Else
                    MsgBox.Stop(Nothing, "Tabella senza chiave primaria" & TraApici(queryTabelle.Row("id").ToString) & "(Questo non è ammesso)", True)
                End If

                '-- Trigger per autonodo
                nonQuery.CommandText = "IF EXISTS "
                nonQuery.CommandText &= "(SELECT name FROM sysobjects WHERE name = '" & queryTabelle.Row("name").ToString & "_Insert__AutoNodo' AND type = 'TR')" & vbCrLf
                nonQuery.CommandText &= " DROP TRIGGER " & queryTabelle.Row("name").ToString & "_Insert__AutoNodo " & vbCrLf
                nonQuery.Execute()
                ' Each trigger is dropped if present and then created again, so the routine can be
                ' rerun. Its body starts with the FdTriggerCTRNodoGeografico header, which sets
                ' @@NodoGeografico.
                nonQuery.CommandText = "CREATE TRIGGER " & queryTabelle.Row("name").ToString & "_Insert__AutoNodo ON " & queryTabelle.Row("Name").ToString & vbCrLf
                nonQuery.CommandText &= "FOR INSERT " & vbCrLf
                ' NOT FOR REPLICATION keeps the triggers from firing when replication agents apply
                ' changes.
                nonQuery.CommandText &= "NOT FOR REPLICATION " & vbCrLf
                nonQuery.CommandText &= "AS " & vbCrLf
                nonQuery.CommandText &= FdTriggerCTRNodoGeografico()
                nonQuery.CommandText &= FdTriggerInsert(queryTabelle.Row("Name").ToString, datiColonne)
                nonQuery.Execute()


                nonQuery.CommandText = "IF EXISTS "
                nonQuery.CommandText &= "(SELECT name FROM sysobjects WHERE name = '" & queryTabelle.Row("name").ToString & "_Update__AutoNodo' AND type = 'TR')" & vbCrLf
                nonQuery.CommandText &= " DROP TRIGGER " & queryTabelle.Row("name").ToString & "_Update__AutoNodo " & vbCrLf
                nonQuery.Execute()
                ' The Update body spans several builders: FdTriggerUpdate opens an IF ... BEGIN,
                ' FdTriggerLetturePerErrore and FdTriggerErroreUpdate fill it, and the explicit
                ' END added here closes it.
                nonQuery.CommandText = "CREATE TRIGGER " & queryTabelle.Row("name").ToString & "_Update__AutoNodo ON " & queryTabelle.Row("Name").ToString & vbCrLf
                nonQuery.CommandText &= "FOR UPDATE " & vbCrLf
                nonQuery.CommandText &= "NOT FOR REPLICATION " & vbCrLf
                nonQuery.CommandText &= "AS " & vbCrLf
                nonQuery.CommandText &= FdTriggerCTRNodoGeografico()
                nonQuery.CommandText &= FdTriggerUpdate()
                nonQuery.CommandText &= FdTriggerLetturePerErrore()
                nonQuery.CommandText &= FdTriggerErroreUpdate()
                nonQuery.CommandText &= "END " & vbCrLf
                nonQuery.Execute()


                nonQuery.CommandText = "IF EXISTS "
                nonQuery.CommandText &= "(SELECT name FROM sysobjects WHERE name = '" & queryTabelle.Row("name").ToString & "_Delete__AutoNodo' AND type = 'TR')" & vbCrLf
                nonQuery.CommandText &= " DROP TRIGGER " & queryTabelle.Row("name").ToString & "_Delete__AutoNodo " & vbCrLf
                nonQuery.Execute()
                ' The Delete body has no open block, so no END is appended. The error check
                ' compares the deleted row's node with the local one.
                nonQuery.CommandText = "CREATE TRIGGER " & queryTabelle.Row("name").ToString & "_Delete__AutoNodo ON " & queryTabelle.Row("Name").ToString & vbCrLf
                nonQuery.CommandText &= "FOR DELETE " & vbCrLf
                nonQuery.CommandText &= "NOT FOR REPLICATION " & vbCrLf
                nonQuery.CommandText &= "AS " & vbCrLf
                nonQuery.CommandText &= FdTriggerCTRNodoGeografico()
                nonQuery.CommandText &= FdTriggerDelete()
                nonQuery.CommandText &= FdTriggerLetturePerErrore()
                nonQuery.CommandText &= FdTriggerErroreDelete()
                nonQuery.Execute()
dopo:
            Next
            MsgBox.Information(Nothing, "Trigger generati correttamente")
            Return True
        Catch ex As Exception
            MsgBox.Error(Nothing, "Errore nella generazione dei triggers" & CrLfDoppio() & ex.Message, False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Common trigger header. It declares the three node variables, loads the local node code from
    ''' row Chiave 1 of VellelioNodoGeograficoLocale, and when that value is NULL raises a
    ''' severity-16 error and rolls back. The @@ names are ordinary local variables, declared here
    ''' and used by the parts appended after it.
    ''' </summary>
    Private Shared Function FdTriggerCTRNodoGeografico() As String
        Dim totale As String = CrLf()
        totale &= "-- Definizione variabili " & vbCrLf
        totale &= "DECLARE @@NodoPrecedente Int " & vbCrLf
        totale &= "DECLARE @@NodoInserimento Int " & vbCrLf
        totale &= "DECLARE @@NodoGeografico Int " & vbCrLf
        totale &= " " & vbCrLf
        totale &= "-- Lettura del nodo geografico attuale (Chiave=1) " & vbCrLf
        totale &= "SELECT " & vbCrLf
        totale &= "           @@NodoGeografico = NodoLocaleCodice " & vbCrLf
        totale &= "     FROM  VellelioNodoGeograficoLocale " & vbCrLf
        totale &= "     WHERE Chiave = 1 " & vbCrLf
        totale &= " " & vbCrLf
        totale &= "-- Controllo che esista il nodo geografico attuale (Chiave=1) " & vbCrLf
        ' A missing row leaves the variable NULL, so a missing row and a NULL code both fail the
        ' same way.
        totale &= "IF   @@NodoGeografico IS NULL " & vbCrLf
        totale &= "     BEGIN " & vbCrLf
        totale &= "           DECLARE @@MancaNodoGeografico varchar(300) " & vbCrLf
        totale &= "           SET @@MancaNodoGeografico = " & vbCrLf
        totale &= "               CHAR(10) + " & vbCrLf
        totale &= "               'Trigger Vellelio (Controllo nodo geografico)' " & vbCrLf
        totale &= "               + CHAR(10) + " & vbCrLf
        totale &= "               'Non è stato dichiarato il nodo geografico' " & vbCrLf
        totale &= "           RAISERROR ( @@MancaNodoGeografico, 16, 1 ) " & vbCrLf
        totale &= "           ROLLBACK " & vbCrLf
        totale &= "     END " & vbCrLf
        totale &= " " & vbCrLf
        Return totale
    End Function

    Private Shared Function FdTriggerInsert _
                    (ByVal tabella As String, ByVal colonne() As String) As String
        Dim totale As String = Shortcut.CrLf
        totale &= "-- Aggiornamento automatico del campo '__AutoNodo'" & vbCrLf
        totale &= "-- con inserimento del nodo geografico attuale" & vbCrLf
        totale &= "UPDATE " & tabella & vbCrLf
        totale &= "SET    __AutoNodo = @@NodoGeografico " & vbCrLf
        totale &= "FROM   " & tabella & " JOIN Inserted " & vbCrLf
        totale &= "       ON " & vbCrLf
        For pointer As Integer = 0 To colonne.Length - 1
            totale &= "       "
            ' The first condition gets four spaces instead of 'AND ', so the conditions line up in
            ' the generated text.
            If pointer > 0 Then
                totale &= "AND "
            Else
                totale &= "    "
            End If
            totale &= tabella & "." & colonne(pointer) & " = " & "Inserted." & colonne(pointer) & vbCrLf
        Next
        totale &= " " & vbCrLf
        Return totale
    End Function

    ''' <summary>
    ''' Reads the old node from Deleted and the new one from Inserted, then opens an IF ... BEGIN
    ''' that is true when either error case holds. The BEGIN is left open, so the caller must append
    ''' the error blocks and an END. For example, old 2, new 2 and local 2 enters no block.
    ''' </summary>
    Private Shared Function FdTriggerUpdate _
                    () As String
        Dim totale As String = Shortcut.CrLf
        totale &= "-- Reperimento del valore '@@NodoPrecedente' " & vbCrLf
        totale &= "SELECT " & vbCrLf
        totale &= "           @@NodoPrecedente = Deleted.__AutoNodo " & vbCrLf
        totale &= "     FROM  Deleted " & vbCrLf
        totale &= " " & vbCrLf
        totale &= "-- Reperimento del valore '@@NodoInserimento' " & vbCrLf
        totale &= "SELECT " & vbCrLf
        totale &= "           @@NodoInserimento = Inserted.__AutoNodo " & vbCrLf
        totale &= "     FROM  Inserted " & vbCrLf
        totale &= " " & vbCrLf
        totale &= "-- Controllo se si verifica uno sei due errori possibili " & vbCrLf
        totale &= "IF   @@NodoInserimento <> @@NodoGeografico " & vbCrLf
        totale &= "     OR " & vbCrLf
        totale &= "     @@NodoInserimento <> @@NodoPrecedente " & vbCrLf
        totale &= "     BEGIN " & vbCrLf
        Return totale
    End Function

    Private Shared Function FdTriggerDelete _
                    () As String
        Dim totale As String = Shortcut.CrLf
        totale &= "-- Reperimento del valore del campo '__Autonodo'" & vbCrLf
        totale &= "-- presente sul record " & vbCrLf
        totale &= "SELECT " & vbCrLf
        totale &= "           @@NodoPrecedente = __Autonodo " & vbCrLf
        totale &= "     FROM  Deleted " & vbCrLf
        Return totale
    End Function

    ''' <summary>
    ''' Looks up the descriptions of the three nodes in VellelioNodiGeografici to fill the %s
    ''' placeholders of the messages. A description longer than 30 characters is cut to varchar(30).
    ''' </summary>
    Private Shared Function FdTriggerLetturePerErrore() As String
        Dim totale As String = Shortcut.CrLf
        totale &= "-- Dichiarazione variabili per la composizione dei messaggi di errore " & vbCrLf
        totale &= "DECLARE @@DescrizionePrecedente varchar(30) " & vbCrLf
        totale &= "DECLARE @@DescrizioneInserimento varchar(30) " & vbCrLf
        totale &= "DECLARE @@DescrizioneGeografico varchar(30) " & vbCrLf
        totale &= " " & vbCrLf
        totale &= "-- Lettura dei valori per la composizione dei messaggi di errore " & vbCrLf
        totale &= "SELECT       @@DescrizionePrecedente=Descrizione " & vbCrLf
        totale &= "       FROM  VellelioNodiGeografici " & vbCrLf
        totale &= "       WHERE NodoGeograficoCodice = @@NodoPrecedente " & vbCrLf
        totale &= " " & vbCrLf
        totale &= "SELECT       @@DescrizioneInserimento=Descrizione " & vbCrLf
        totale &= "       FROM  VellelioNodiGeografici " & vbCrLf
        totale &= "       WHERE NodoGeograficoCodice = @@NodoInserimento " & vbCrLf
        totale &= " " & vbCrLf
        totale &= "SELECT       @@DescrizioneGeografico=Descrizione " & vbCrLf
        totale &= "       FROM  VellelioNodiGeografici " & vbCrLf
        totale &= "       WHERE NodoGeograficoCodice = @@NodoGeografico " & vbCrLf
        totale &= " " & vbCrLf
        ' @@Messaggio is declared here because both error builders assign it, so this part must
        ' precede them in the trigger text.
        totale &= "DECLARE @@Messaggio varchar(300) " & vbCrLf
        Return totale
    End Function

    Private Shared Function FdTriggerErroreUpdate _
                    () As String
        Dim totale As String = Shortcut.CrLf
        totale &= "-- La variabile '@@Avvertito' serve per inviare un solo errore " & vbCrLf
        totale &= "DECLARE @@Avvertito bit " & vbCrLf
        totale &= "SET @@Avvertito = 0 " & vbCrLf
        totale &= " " & vbCrLf
        totale &= "-- ERRORE @@NodoInserimento <> @@NodoPrecedente " & vbCrLf
        ' Reported when the update tries to change __AutoNodo itself, with the new and old nodes
        ' and their descriptions.
        totale &= "IF    @@NodoInserimento <> @@NodoPrecedente " & vbCrLf
        totale &= "      BEGIN " & vbCrLf
        totale &= "           SET @@Messaggio = " & vbCrLf
        totale &= "               CHAR(10) + " & vbCrLf
        totale &= "               'Trigger Vellelio (UPDATE Cambio nodo)' " & vbCrLf
        totale &= "               + CHAR(10) + " & vbCrLf
        totale &= "               'Si tenta di modificare informazioni inserendo il nodo geografico %d (%s) ' " & vbCrLf
        totale &= "               + CHAR(10) + " & vbCrLf
        totale &= "               'Anzichè lasciare quello impostato %d (%s) ' " & vbCrLf
        totale &= "           RAISERROR ( @@Messaggio, 16, 1, " & vbCrLf
        totale &= "                     @@NodoInserimento, @@DescrizioneInserimento,  " & vbCrLf
        totale &= "                     @@NodoPrecedente, @@DescrizionePrecedente ) " & vbCrLf
        totale &= "           SET @@Avvertito = 1 " & vbCrLf
        totale &= "           ROLLBACK " & vbCrLf
        totale &= "      END " & vbCrLf
        totale &= " " & vbCrLf
        totale &= "-- ERRORE @@NodoInserimento <> @@NodoGeografico " & vbCrLf
        ' Skipped when the first check already raised. This guard keeps a second message from
        ' following the first.
        totale &= "IF    @@NodoInserimento <> @@NodoGeografico " & vbCrLf
        totale &= "  AND @@Avvertito = 0 " & vbCrLf
        totale &= "      BEGIN " & vbCrLf
        totale &= "           SET @@Messaggio = " & vbCrLf
        totale &= "               CHAR(10) + " & vbCrLf
        totale &= "               'Trigger Vellelio (UPDATE Record di altro nodo)' " & vbCrLf
        totale &= "               + CHAR(10) + " & vbCrLf
        totale &= "               'Si tenta di modificare informazioni aventi il nodo geografico %d (%s) ' " & vbCrLf
        totale &= "               + CHAR(10) + " & vbCrLf
        totale &= "               'Anzichè quello in uso, impostato sul Database %d (%s) ' " & vbCrLf
        totale &= "           RAISERROR ( @@Messaggio, 16, 1, " & vbCrLf
        totale &= "                     @@NodoInserimento, @@DescrizioneInserimento, " & vbCrLf
        totale &= "                     @@NodoGeografico, @@DescrizioneGeografico) " & vbCrLf
        totale &= "           ROLLBACK " & vbCrLf
        totale &= "      END " & vbCrLf
        Return totale
    End Function

    ''' <summary>
    ''' Rejects deleting a row whose __AutoNodo differs from the local node. For example, local 1
    ''' and a row of node 4 raise an error with 4 and 1, and the transaction is rolled back.
    ''' </summary>
    Private Shared Function FdTriggerErroreDelete _
                    () As String
        Dim totale As String = CrLf()
        totale &= "-- ERRORE @@NodoPrecedente <> @@NodoGeografico " & vbCrLf
        totale &= "IF    @@NodoPrecedente <> @@NodoGeografico " & vbCrLf
        totale &= "      BEGIN " & vbCrLf
        totale &= "           SET @@Messaggio = " & vbCrLf
        totale &= "               CHAR(10) + " & vbCrLf
        totale &= "               'Trigger Vellelio (DELETE)' " & vbCrLf
        totale &= "               + CHAR(10) + " & vbCrLf
        totale &= "               'Si tenta di cancellare informazioni aventi il nodo geografico %d (%s)' " & vbCrLf
        totale &= "               + CHAR(10) + " & vbCrLf
        totale &= "               'Ma quello in uso, impostato sul Database è %d (%s)' " & vbCrLf
        totale &= "           RAISERROR ( @@Messaggio, 16, 1, " & vbCrLf
        totale &= "                     @@NodoPrecedente, @@DescrizionePrecedente, " & vbCrLf
        totale &= "                     @@NodoGeografico, @@DescrizioneGeografico )" & vbCrLf
        totale &= "           ROLLBACK " & vbCrLf
        totale &= "      END " & vbCrLf
        Return totale
    End Function

#End Region

#Region " Funzioni per la gestione del campo '__Autonodo' "

    ''' <summary>
    ''' For each user table, first tries to drop the default VellelioDeafultAutoNodo_&lt;table&gt;,
    ''' ignoring any error, then drops the __AutoNodo column. A column that cannot be dropped shows
    ''' a warning with the server message, the loop moves on, and the final success message is
    ''' suppressed. The default goes first because SQL Server refuses to drop a column that still
    ''' has a default bound to it.
    ''' </summary>
    Public Shared Sub FdAutonodoCancella(ByVal database As FdDatabase)
        Dim colonneNonCancellate As Boolean = False
        Dim queryTabelle As New FdQuery(database, 30)
        queryTabelle.CommandText = "SELECT * "
        queryTabelle.CommandText &= " FROM SYSOBJECTS "
        queryTabelle.CommandText &= " WHERE SYSOBJECTS.TYPE = 'U' "

        Dim queryIndexCategory As New FdQuery(database, 30)
        Dim queryTabellaChiave As New FdQuery(database, 30)
        Dim queryTabellaChiavedettaglio As New FdQuery(database, 30)
        Dim nonQuery As New FdNonQuery(database, 30)
        nonQuery.CommandTimeout = 3000

        queryTabelle.Execute()
        For pointerTabelle As Integer = 0 To queryTabelle.Count - 1
            queryTabelle.MoveAt(pointerTabelle)

            If CInt(queryTabelle.Row("category")) <> 0 And CInt(queryTabelle.Row("category")) <> 32 Then GoTo dopo '-- Evito le tabelle di sistema (9/9/2004)

            If queryTabelle.Row("name").ToString = "dtproperties" Or queryTabelle.Row("name").ToString.StartsWith("sys") _
                    Or queryTabelle.Row("name").ToString = "VellelioNodoGeograficoLocale" _
                    Then
                GoTo dopo
            End If
            ' Any error from the default drop is treated as the constraint being absent and
            ' ignored.
            Try
                '-- al 16/10/2004 la verifica della presenza di autonodo era fatta con l'istruzione
                '   'IsNull(query, "")
                '   e quando la colonna non c'era allora andava in errore

                nonQuery.CommandText = "IF EXISTS "
                nonQuery.CommandText &= " (SELECT Name FROM SYSCOLUMNS WHERE ID = '" & queryTabelle.Row("id").ToString _
                        & "' "
                nonQuery.CommandText &= " AND Name = '__AutoNodo')"
                nonQuery.CommandText = "ALTER TABLE " & queryTabelle.Row("Name").ToString _
                        & " DROP CONSTRAINT " _
                        & " VellelioDeafultAutoNodo_" & queryTabelle.Row("name").ToString
                nonQuery.Execute()
            Catch ex As Exception
                '-- il fatto di andare in errore qui,significa che la constraint sulla tabella non c'è e va bene

            End Try

            ' The IF EXISTS on SYSCOLUMNS makes the column drop a no-op for tables without
            ' __AutoNodo, so those tables raise no warning.
            Try
                nonQuery.CommandText = "IF EXISTS "
                nonQuery.CommandText &= " (SELECT Name FROM SYSCOLUMNS WHERE ID = '" & queryTabelle.Row("id").ToString _
                        & "' "
                nonQuery.CommandText &= " AND Name = '__AutoNodo')"
                nonQuery.CommandText &= " ALTER TABLE " & queryTabelle.Row("Name").ToString & " DROP COLUMN __AutoNodo"
                nonQuery.Execute()
            Catch ex As Exception
                '-- l'errore qui indica che la colonna __autonodo non è stata cancellata
                colonneNonCancellate = True
                MsgBox.Warning(Nothing, "Colonna '__Autonodo' non cancellata sulla tabella" & Shortcut.TraApici(queryTabelle.Row("name").ToString) & Shortcut.CrLfDoppio() & ex.Message, False)
            End Try

dopo:
        Next

        ' The success message appears only when no column drop failed. Failures were already
        ' reported one by one.
        If colonneNonCancellate = False Then
            MsgBox.Information(Nothing, "Colonna '__Autonodo' cancellata correttamente")
        End If

    End Sub

    ''' <summary>
    ''' Reads the local node code, then adds __AutoNodo INT to each user table lacking it and fills
    ''' its NULLs with that code, counting the tables changed. For every table that passes the
    ''' filter it then counts rows carrying another node and warns with that count.
    ''' </summary>
    Public Shared Sub FdAutonodoCrea(ByVal database As FdDatabase)
        Dim queryTabelle As New FdQuery(database, 30)
        Dim queryEsistenzaColonna As New FdQuery(database, 30)
        Dim queryNodoGeografico As New FdQuery(database, 30)
        Dim nonQuery As New FdNonQuery(database, 30)
        Dim rs As New FdQuery(database, 30)
        Dim nodoLocale As String
        Dim Creati As Integer
        nonQuery.CommandTimeout = 3000

        queryTabelle.CommandText = "SELECT * "
        queryTabelle.CommandText &= " FROM SYSOBJECTS "
        queryTabelle.CommandText &= " WHERE SYSOBJECTS.TYPE = 'U' "

        '-- devo estrarre il nodo geografico locale
        queryNodoGeografico.CommandText = "SELECT nodolocalecodice FROM VellelioNodoGeograficoLocale"
        ' The local node query runs before any table is touched.
        queryNodoGeografico.Execute()
        Try
            ' With no row in VellelioNodoGeograficoLocale, MoveAt throws and the routine ends
            ' before any table is touched. The code comes from the first row returned.
            queryNodoGeografico.MoveAt(0)
            ' The code is kept as text and later placed unquoted into UPDATE and WHERE clauses.
            nodoLocale = queryNodoGeografico.Row("nodolocalecodice").ToString
        Catch
            MsgBox.Error(Nothing, "Non è impostato il nodo locale nella tabella 'VellelioNodoGeograficoLocale'" & CrLf() & "Operazione non eseguita", False)
            Exit Sub
        End Try

        queryTabelle.Execute()
        For pointerTabelle As Integer = 0 To queryTabelle.Count - 1
            queryTabelle.MoveAt(pointerTabelle)

            If CInt(queryTabelle.Row("category")) <> 0 And CInt(queryTabelle.Row("category")) <> 32 Then GoTo dopo '-- Evito le tabelle di sistema (9/9/2004)

            If queryTabelle.Row("name").ToString = "dtproperties" Or queryTabelle.Row("name").ToString.StartsWith("sys") _
                    Or queryTabelle.Row("name").ToString = "VellelioNodoGeograficoLocale" _
                    Then
                GoTo dopo
            End If

            '-- verifico se è già presente la colonna
            queryEsistenzaColonna.CommandText = " SELECT Name FROM SYSCOLUMNS WHERE ID = '" & queryTabelle.Row("id").ToString & "' "
            queryEsistenzaColonna.CommandText &= " AND Name = '__AutoNodo'"
            queryEsistenzaColonna.Execute()
            ' The column is added and filled only when SYSCOLUMNS has no __AutoNodo entry for the
            ' table. Existing columns keep their values.
            If queryEsistenzaColonna.Count = 0 Then
                '-- se non esiste la creo 
                nonQuery.CommandText = " ALTER TABLE " & queryTabelle.Row("name").ToString & " ADD __AutoNodo INT"
                nonQuery.Execute()

                Creati += 1
                ' Only NULLs are filled. For a new column that is every existing row, so with
                ' nodoLocale '2' they all become 2.
                nonQuery.CommandText = "UPDATE " & queryTabelle.Row("name").ToString
                nonQuery.CommandText &= " SET __AutoNodo = " & nodoLocale
                nonQuery.CommandText &= " WHERE __AutoNodo IS NULL "
                nonQuery.Execute()
            End If

            '-- verifico che tutti i record abbiano l'autonodo uguale al nodo geografico
            '   (questo controllo ha senzo solo dopo aver forzato la generazione dell'AutoNodo)
            'Consento gli autonodi diversi

            queryNodoGeografico.CommandText = "SELECT * "
            queryNodoGeografico.CommandText &= " FROM " & queryTabelle.Row("name").ToString
            ' NULL <> n is not true in SQL, so rows still NULL are not counted. For example, a
            ' table with one row of node 7 and nodoLocale 2 gives a warning with count 1.
            queryNodoGeografico.CommandText &= " WHERE __AutoNodo <> " & nodoLocale
            queryNodoGeografico.Execute()
            If Not queryNodoGeografico.Count = 0 Then
                MsgBox.Warning(Nothing, "La tabella" & Shortcut.TraApici(queryTabelle.Row("name").ToString) & "contiene " _
                & queryNodoGeografico.Count.ToString & " con __Autonodo diverso da " & nodoLocale, False)
            End If

dopo:
        Next

        ' Creati counts only tables where the column was added, not tables that got warnings.
        If Creati = 0 Then
            MsgBox.Information(Nothing, "Tutte le tabelle contengono già la colonna '__Autonodo'")
        Else
            MsgBox.Information(Nothing, "Colonna '__Autonodo' generata correttamente in " & Creati.ToString & " tabelle")
        End If
    End Sub


    ''' <summary>
    ''' Drops only defaults named VellelioDeafultAutoNodo_&lt;table&gt;, and other defaults stay. The
    ''' first error stops the loop, with the earlier drops already done.
    ''' </summary>
    Public Shared Function FdAutonodoEliminaDefault(ByVal database As FdDatabase) As Boolean
        ' Tables are read in name order, so the drops happen table by table alphabetically.
        Dim queryTabelle As New FdQuery(database, 30)
        queryTabelle.CommandText = "SELECT * "
        queryTabelle.CommandText &= " FROM SYSOBJECTS "
        queryTabelle.CommandText &= " WHERE SYSOBJECTS.TYPE = 'U' "
        queryTabelle.CommandText &= " ORDER BY name "

        Dim queryDefaultFromTabella As New FdQuery(database, 30)
        Dim queryRigaTabella As New FdQuery(database, 30)
        Dim queryNodoGeograficoLocale As New FdQuery(database, 30)
        Dim nonQuery As New FdNonQuery(database, 30)
        nonQuery.CommandTimeout = 3000

        Try
            queryTabelle.Execute()
            For pointerTabelle As Integer = 0 To queryTabelle.Count - 1
                queryTabelle.MoveAt(pointerTabelle)

                If CInt(queryTabelle.Row("category")) <> 0 And CInt(queryTabelle.Row("category")) <> 32 Then GoTo dopo '-- Evito le tabelle di sistema (9/9/2004)

                If queryTabelle.Row("name").ToString = "dtproperties" Or queryTabelle.Row("name").ToString.StartsWith("sys") _
                        Or queryTabelle.Row("name").ToString = "VellelioNodoGeograficoLocale" _
                        Then
                    GoTo dopo
                End If

                ' Lists the defaults (xtype 'D') whose parent_obj is the table, then compares each
                ' name exactly with the expected fixed name.
                queryDefaultFromTabella.CommandText = "SELECT Name FROM SYSOBJECTS WHERE XTYPE = 'D' AND PARENT_OBJ = " & TraApici(queryTabelle.Row("id").ToString)
                queryDefaultFromTabella.Execute()
                While queryDefaultFromTabella.MoveNext()
                    If queryDefaultFromTabella.Row(0).ToString = "VellelioDeafultAutoNodo_" & queryTabelle.Row("name").ToString Then
                        nonQuery.CommandText = "ALTER TABLE " & queryTabelle.Row("name").ToString & " DROP CONSTRAINT VellelioDeafultAutoNodo_" _
                                & queryTabelle.Row("name").ToString
                        nonQuery.Execute()
                    End If
                End While
dopo:
            Next
            MsgBox.Information(Nothing, "Eliminazione valore di default su '__Autonodo' eseguita correttamente")
            Return True
        Catch ex As Exception
            ' Reports the error with the server message and returns False.
            MsgBox.Error(Nothing, "Eliminazione valore di default su '__Autonodo' non eseguita correttamente" & CrLfDoppio() & ex.Message, False)
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Replaces the named default on __AutoNodo with the current local node on every user table.
    ''' The existing VellelioDeafultAutoNodo_ default is dropped first, so the ADD does not collide
    ''' with it.
    ''' </summary>
    Public Shared Function FdAutonodoImpostaDefault(ByVal database As FdDatabase) As Boolean
        ' nodoLocale starts empty, so the final messages show an empty code when no table passed
        ' the filter.
        Dim queryTabelle As New FdQuery(database, 30)
        Dim queryEsistenzaColonna As New FdQuery(database, 30)
        Dim queryDefaultFromTabella As New FdQuery(database, 30)
        Dim queryRigaTabella As New FdQuery(database, 30)
        Dim queryNodoGeograficoLocale As New FdQuery(database, 30)
        Dim nonQuery As New FdNonQuery(database, 30)
        Dim nodoLocale As String = ""
        nonQuery.CommandTimeout = 3000

        Try
            queryTabelle.CommandText = "SELECT * "
            queryTabelle.CommandText &= " FROM SYSOBJECTS "
            queryTabelle.CommandText &= " WHERE SYSOBJECTS.TYPE = 'U' "
            queryTabelle.Execute()
            For pointerTabelle As Integer = 0 To queryTabelle.Count - 1
                queryTabelle.MoveAt(pointerTabelle)

                If CInt(queryTabelle.Row("category")) <> 0 And CInt(queryTabelle.Row("category")) <> 32 Then GoTo dopo '-- Evito le tabelle di sistema (9/9/2004)

                If queryTabelle.Row("name").ToString = "dtproperties" Or queryTabelle.Row("name").ToString.StartsWith("sys") _
                        Or queryTabelle.Row("name").ToString = "VellelioNodoGeograficoLocale" _
                        Then
                    GoTo dopo
                End If

                '-- verifico che esista la colonna, altrimenti erorr
                queryEsistenzaColonna.CommandText = "SELECT Name FROM SYSCOLUMNS WHERE ID = '" & queryTabelle.Row("id").ToString & "' "
                queryEsistenzaColonna.CommandText &= " AND Name = '__Autonodo' "
                queryEsistenzaColonna.Execute()
                ' The existence test counts SYSCOLUMNS rows named __Autonodo for the table and
                ' expects exactly one.
                If queryEsistenzaColonna.Count <> 1 Then
                    MsgBox.Stop(Nothing, "Manca colonna __Autonodo sulla tabella" & Shortcut.TraApici(queryTabelle.Row("name").ToString), True)
                End If

                ' Dropping the fixed-name default first lets the ADD below succeed on a rerun.
                queryEsistenzaColonna.CommandText = "SELECT Name FROM SYSOBJECTS WHERE XTYPE = 'D' AND PARENT_OBJ = " & TraApici(queryTabelle.Row("id").ToString)
                queryEsistenzaColonna.Execute()
                While queryEsistenzaColonna.MoveNext()
                    If queryEsistenzaColonna.Row(0).ToString = "VellelioDeafultAutoNodo_" & queryTabelle.Row("name").ToString Then
                        nonQuery.CommandText = "ALTER TABLE " & queryTabelle.Row("name").ToString & " DROP CONSTRAINT VellelioDeafultAutoNodo_" _
                          & queryTabelle.Row("name").ToString
                        nonQuery.Execute()
                    End If
                End While

                ' The local node is read again for each table. With no row, MoveAt(0) throws and
                ' the function returns False, and tables already processed keep their new default.
                queryEsistenzaColonna.CommandText = "SELECT nodolocalecodice FROM VellelioNodoGeograficoLocale"
                queryEsistenzaColonna.Execute()
                Try
                    queryEsistenzaColonna.MoveAt(0)
                    nodoLocale = queryEsistenzaColonna.Row("nodolocalecodice").ToString
                Catch
                    MsgBox.Error(Nothing, "Non è impostato il nodo locale nella tabella 'VellelioNodoGeograficoLocale'" & CrLf() & "Operazione non eseguita", False)
                    Return False
                End Try

                ' The code is written unquoted after DEFAULT. For example, nodoLocale '5' on table
                ' T gives: ALTER TABLE T ADD CONSTRAINT VellelioDeafultAutoNodo_T DEFAULT 5 FOR
                ' __Autonodo.
                nonQuery.CommandText = "ALTER TABLE " & queryTabelle.Row("name").ToString
                nonQuery.CommandText &= " ADD CONSTRAINT VellelioDeafultAutoNodo_" & queryTabelle.Row("name").ToString
                nonQuery.CommandText &= " DEFAULT " & nodoLocale
                nonQuery.CommandText &= " FOR __Autonodo "
                ' ADD fails when a default under another name is already bound to the column. The
                ' warning names that case and the function stops with False.
                Try
                    nonQuery.Execute()
                Catch ex As Exception
                    MsgBox.Warning(Nothing, "Nella tabella" & _
                     Shortcut.TraApici(queryTabelle.Row("name").ToString) & _
                     "è già presente un vincolo sulla colonna '__AutoNodo'" & Shortcut.CrLf & "(Forse era stato creato manualmente nel qual caso cancellarlo)" & Shortcut.CrLfDoppio() & ex.Message, False)
                    Return False
                End Try

                ' The count of rows differing from 0 is reported only when the local node is '0'.
                ' Other node codes skip it.
                If nodoLocale = "0" Then
                    queryDefaultFromTabella.CommandText = "SELECT * "
                    queryDefaultFromTabella.CommandText &= " FROM " & queryTabelle.Row("name").ToString
                    queryDefaultFromTabella.CommandText &= " WHERE __AutoNodo <> 0 "
                    queryDefaultFromTabella.Execute()
                    If Not queryDefaultFromTabella.Count = 0 Then
                        MsgBox.Warning(Nothing, "La tabella" _
                        & Shortcut.TraApici(queryTabelle.Row("name").ToString) & "contiene " & queryDefaultFromTabella.Count.ToString _
                        & " record con __Autonodo diverso da 0", False)
                    End If
                End If

dopo:
            Next
            ' The message shows the code read for the last processed table.
            MsgBox.Information(Nothing, "Impostazione valore di default:" & Shortcut.TraApici(nodoLocale) & "su '__Autonodo' eseguita correttamente")
            Return True
        Catch ex As Exception
            MsgBox.Error(Nothing, "Impostazione valore di default:" & _
                 Shortcut.TraApici(nodoLocale) & "su '__Autonodo' non eseguita correttamente" & Shortcut.CrLfDoppio() & ex.Message, False)
            Return False
        End Try

    End Function

#End Region

#Region " Funzione di aggiunta dei campi 'UtenteCreazione', 'DataCreazione', 'UtenteModifica', 'DataModifica' "

    ''' <summary>
    ''' Adds the nullable audit columns UtenteCreazione, DataCreazione, UtenteModifica and
    ''' DataModifica to user tables of category 0. VellelioNodoGeograficoLocale and
    ''' VellelioNodiGeografici are skipped too. Returns the altered tables one per line, or empty
    ''' when nothing changed.
    ''' </summary>
    Public Shared Function FdUtentiEDateCrea(ByVal database As FdDatabase) As String
        ' t collects the names of altered tables, one per line, and is both shown and returned.
        Dim t As String = ""
        Dim queryTabelle As Vellelio.Data.FdQuery
        queryTabelle = New Vellelio.Data.FdQuery(database, 30)
        queryTabelle.CommandText = "SELECT * "
        queryTabelle.CommandText &= " FROM SYSOBJECTS "
        queryTabelle.CommandText &= " WHERE SYSOBJECTS.TYPE = 'U' "

        Dim queryColonneEsiste As Vellelio.Data.FdQuery
        queryColonneEsiste = New Vellelio.Data.FdQuery(database, 30)
        Dim nonQuery As Vellelio.Data.FdNonQuery
        nonQuery = New Vellelio.Data.FdNonQuery(database, 30)

        queryTabelle.Execute()
        For i As Integer = 0 To queryTabelle.Count - 1
            queryTabelle.MoveAt(i)
            ' Only category 0 tables are handled, and the name test inside excludes the system and
            ' node tables.
            If CInt(queryTabelle.Row("category")) = 0 Then
                If Not (queryTabelle.Row("name").ToString = "dtproperties" _
                    Or queryTabelle.Row("name").ToString.StartsWith("sys") Or queryTabelle.Row("name").ToString = "VellelioNodoGeograficoLocale" _
                    Or queryTabelle.Row("name").ToString = "VellelioNodiGeografici") Then
                    ' TOP (0) reads only the column list, so each Contains below checks the
                    ' current shape of the table.
                    queryColonneEsiste.CommandText = "SELECT TOP (0) * FROM " & queryTabelle.Row("name").ToString
                    queryColonneEsiste.Execute()

                    ' Each missing column is added as nullable, so existing rows get NULL and no
                    ' default is needed. The two user columns use the same collation the collation
                    ' routine enforces.
                    If queryColonneEsiste.Table.Columns.Contains("UtenteCreazione") = False Then
                        t &= queryTabelle.Row("name").ToString & Shortcut.CrLf
                        nonQuery.CommandText = "ALTER TABLE " & queryTabelle.Row("name").ToString
                        nonQuery.CommandText &= " ADD UtenteCreazione varchar (30) COLLATE Latin1_General_CI_AS NULL "
                        nonQuery.Execute()
                        ' The column list is read again after each ALTER, so the following
                        ' Contains tests see the table as it now is.
                        queryColonneEsiste.CommandText = "SELECT TOP (0) * FROM " & queryTabelle.Row("name").ToString
                        queryColonneEsiste.Execute()
                    End If
                    If queryColonneEsiste.Table.Columns.Contains("DataCreazione") = False Then
                        ' A table is appended to t only if its name is not already in the text, so
                        ' it is listed once even when several columns were added.
                        If t.IndexOf(queryTabelle.Row("name").ToString) = -1 Then t &= queryTabelle.Row("name").ToString & Shortcut.CrLf
                        nonQuery.CommandText = "ALTER TABLE " & queryTabelle.Row("name").ToString
                        nonQuery.CommandText &= " ADD DataCreazione datetime NULL "
                        nonQuery.Execute()
                        queryColonneEsiste.CommandText = "SELECT TOP (0) * FROM " & queryTabelle.Row("name").ToString
                        queryColonneEsiste.Execute()
                    End If
                    If queryColonneEsiste.Table.Columns.Contains("UtenteModifica") = False Then
                        If t.IndexOf(queryTabelle.Row("name").ToString) = -1 Then t &= queryTabelle.Row("name").ToString & Shortcut.CrLf
                        nonQuery.CommandText = "ALTER TABLE " & queryTabelle.Row("name").ToString
                        nonQuery.CommandText &= " ADD UtenteModifica varchar (30) COLLATE Latin1_General_CI_AS NULL "
                        nonQuery.Execute()
                        queryColonneEsiste.CommandText = "SELECT TOP (0) * FROM " & queryTabelle.Row("name").ToString
                        queryColonneEsiste.Execute()
                    End If
                    If queryColonneEsiste.Table.Columns.Contains("DataModifica") = False Then
                        If t.IndexOf(queryTabelle.Row("name").ToString) = -1 Then t &= queryTabelle.Row("name").ToString & Shortcut.CrLf
                        nonQuery.CommandText = "ALTER TABLE " & queryTabelle.Row("name").ToString
                        nonQuery.CommandText &= " ADD DataModifica datetime NULL "
                        nonQuery.Execute()
                        queryColonneEsiste.CommandText = "SELECT Name FROM sysobjects WHERE (xtype = 'D') AND parent_obj = " & queryTabelle.Row("id").ToString.TraApici
                        queryColonneEsiste.Execute()
                    End If
                End If
            End If
        Next
        ' An empty t means every table already had all four columns, and the returned value is
        ' also empty.
        If t = "" Then
            MsgBox.Information(Nothing, "Tutte le tabelle contengono già le colonne:" & Shortcut.CrLf() & "'UtenteCreazione', 'DataCrezione', 'UtenteModifica' e 'DataModifica'")
        Else
            MsgBox.Information(Nothing, "Tabelle che sono state allineate:" & Shortcut.CrLf() & t)
        End If
        Return t
    End Function

#End Region

End Class
