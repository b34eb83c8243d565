' Checks SQL Server databases before a data update and prepares them for it. CheckSerie and
' CheckArticoliScortaMinimaInventario read the target database, raise MsgBox.Stop when series
' numbering or inventory rows are out of step with a source or backup database, and then call
' FdSQLDMO.ProcessKill on that database's connection string. SvuotaTabelle drops listed foreign
' keys and empties listed tables between two steps it undoes in its Finally: renaming a key table
' and, optionally, switching constraints off. It reports errors either in message boxes or, in
' silent mode, as its return value. CambiaStringheDiConnessione rewrites server and catalog names
' inside the stored connection strings.
Imports Vellelio.UI.Common
Imports SelveLia
Imports Vellelio.Data
Imports Vellelio.DBComparer

''' <summary>
''' Has only Shared members and the parameter structures they take, so no state is kept between
''' calls.
''' </summary>
Public Class DatabaseDataElaborationClass

    ''' <summary>
    ''' A foreign key name and the table that owns it; SvuotaTabelle puts both as they stand into
    ''' OBJECT_ID and ALTER TABLE ... DROP CONSTRAINT.
    ''' </summary>
    Public Structure RelationToDeleteStructure
        Public table, relation As String
    End Structure

    ''' <summary>
    ''' One table for SvuotaTabelle to empty. With join1TableName empty, tableWhere is raw SQL for a
    ''' DELETE, or the table is truncated when tableWhere is empty too. Otherwise rows are deleted
    ''' by matching two columns of tableName to two columns of join1TableName; join1FieldsName0 and
    ''' join1FieldsName1 are ';'-separated lists, and each must hold at least two names.
    ''' </summary>
    Public Structure TablesToDeleteStructure
        Public tableName, tableWhere As String
        Public join1TableName, join1TableWhere, join1FieldsName0, join1FieldsName1 As String
    End Structure

    ''' <summary>
    ''' Old and new server names. CambiaStringheDiConnessione reads entry i of this array together
    ''' with entry i of the database changes.
    ''' </summary>
    Public Structure ServerChangesStructure
        Public oldServer, newServer As String
    End Structure

    ''' <summary>
    ''' Old and new catalog names; the length of this array sets how many change pairs
    ''' CambiaStringheDiConnessione applies.
    ''' </summary>
    Public Structure DatabaseChangesStructure
        Public oldDatabase, newDatabase As String
    End Structure

    ''' <summary>
    ''' For each series, takes every Progressivo row on the destination and compares its last used
    ''' number with the same row on the source and, if given, on the temporary backup database. A
    ''' missing row or a mismatch raises MsgBox.Stop.
    ''' </summary>
    Public Shared Sub CheckSerie(ByVal dbSource As DB.AdDBSelveLia, ByVal dbDestination As DB.AdDBSelveLia, ByVal dbTemporaneo As DB.AdDBSelveLia, ByVal seriesToCheck_Serie() As String)
        ' Runs before the Try, so a failure reading the name is not caught by the handler below.
        Dim databaseDestinationName As String = FdSQLDMO.GetDatabaseName(dbDestination.Database.ConnectionString)
        Try
            Dim qDest As FdQuery = New FdQuery(dbDestination.Database, 30)
            Dim qSorg As FdQuery = New FdQuery(dbSource.Database, 30)

            ' An empty series array skips everything, including closing the queries and
            ' ProcessKill.
            If seriesToCheck_Serie.Length <> 0 Then
                For j As Integer = 0 To seriesToCheck_Serie.Length - 1
                    ' The IF EXISTS guard runs the SELECT only when the SerieDettaglio table
                    ' exists on the destination.
                    qDest.CommandText = " IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[SerieDettaglio]') AND type in (N'U')) "
                    qDest.CommandText &= " SELECT UltimoNumeroUsato, Progressivo FROM SerieDettaglio "
                    qDest.CommandText &= " WHERE "
                    qDest.CommandText &= " Serie = " & TraApici(seriesToCheck_Serie(j), "'", "'", True)
                    qDest.Execute()
                    Dim ultimoNumeroUsatoDest As Integer, ultimoNumeroUsatoSorg As Integer, ultimoNumeroUsatoTmp As Integer

                    For jUltimoNumero As Integer = 0 To qDest.Count - 1
                        qDest.MoveAt(jUltimoNumero)
                        ' A NULL last number counts as 0, so a series that has never been used
                        ' compares as 0.
                        If qDest.Row("UltimoNumeroUsato") Is DBNull.Value Then
                            ultimoNumeroUsatoDest = 0
                        Else
                            ultimoNumeroUsatoDest = CInt(qDest.Row("UltimoNumeroUsato"))
                        End If
                        qSorg.CommandText = "SELECT UltimoNumeroUsato FROM SerieDettaglio "
                        qSorg.CommandText &= " WHERE "
                        qSorg.CommandText &= " Serie = " & TraApici(seriesToCheck_Serie(j), "'", "'", True)
                        ' Progressivo goes into the SQL unquoted, through ToString.
                        qSorg.CommandText &= " AND Progressivo = " & qDest.Row("Progressivo").ToString
                        qSorg.Execute()
                        If qSorg.Count = 0 Then
                            MsgBox.Stop(Nothing, "Numerazione serie presente sul database di destinazione ma mancante sul database sorgente." & CrLfDoppio() & "Serie: " & seriesToCheck_Serie(j) & CrLf() & "Progressivo: " & qDest.Row("Progressivo").ToString, True)
                        End If
                        qSorg.MoveAt(0)
                        If qSorg.Row("UltimoNumeroUsato") Is DBNull.Value Then ultimoNumeroUsatoSorg = 0 Else ultimoNumeroUsatoSorg = CInt(qSorg.Row("UltimoNumeroUsato"))
                        ' Only a destination ahead of the source stops the update: destination 120
                        ' with source 118 stops it, while destination 118 with source 120 passes.
                        If ultimoNumeroUsatoDest > ultimoNumeroUsatoSorg Then
                            MsgBox.Stop(Nothing, "Numerazione sul database di sorgente maggiore di quella sul database destinazione." & CrLfDoppio() & "Serie: " & seriesToCheck_Serie(j) & CrLf() & "Progressivo: " & qDest.Row("Progressivo").ToString & CrLfDoppio() & "Ultimo numero sul database di sorgente: " & ultimoNumeroUsatoDest.ToString & CrLf() & "Ultimo numero sul database destinazione: " & ultimoNumeroUsatoSorg.ToString & "." & CrLfDoppio() & "Prima di eseguire questo aggiornamento, effettuare il trasferimento dei dati dal database locale sul server centrale.", True)
                        End If
                        ' controllo sul db temporaneo
                        If Not dbTemporaneo Is Nothing Then
                            ' Unlike the source check, the backup must match exactly: destination
                            ' 120 against backup 119 or 121 both stop the update.
                            Dim qTmp As FdQuery = New FdQuery(dbTemporaneo.Database, 30)
                            qTmp.CommandText = "SELECT UltimoNumeroUsato FROM SerieDettaglio "
                            qTmp.CommandText &= " WHERE "
                            qTmp.CommandText &= " Serie = " & TraApici(seriesToCheck_Serie(j), "'", "'", True)
                            qTmp.CommandText &= " AND Progressivo = " & qDest.Row("Progressivo").ToString
                            qTmp.Execute()
                            If qTmp.Count = 0 Then
                                MsgBox.Stop(Nothing, "Numerazione serie presente sul database di destinazione ma mancante sul database temporaneo usato per il backup." & CrLfDoppio() & "Serie: " & seriesToCheck_Serie(j) & CrLf() & "Progressivo: " & qDest.Row("Progressivo").ToString, True)
                            End If
                            qTmp.MoveAt(0)
                            If qTmp.Row("UltimoNumeroUsato") Is DBNull.Value Then ultimoNumeroUsatoTmp = 0 Else ultimoNumeroUsatoTmp = CInt(qTmp.Row("UltimoNumeroUsato"))
                            If ultimoNumeroUsatoDest <> ultimoNumeroUsatoTmp Then MsgBox_Fatto.AutoSize = True : MsgBox.Stop(Nothing, "Numerazione sul database di destinazione diversa di quella sul database temporaneo usato per il backup." & CrLfDoppio() & "Serie: " & seriesToCheck_Serie(j) & CrLf() & "Progressivo: " & qDest.Row("Progressivo").ToString & CrLfDoppio() & "Ultimo numero sul database di destinazione: " & ultimoNumeroUsatoDest.ToString & CrLf() & "Ultimo numero sul database temporaneo usato per il backup: " & ultimoNumeroUsatoTmp.ToString & "." & CrLfDoppio() & "Si sta tentando di eseguire un aggiornamento dei dati da un backup non aggiornato." & CrLf() & "Prima di eseguire questo aggiornamento, effettuare il backup del database sul server centrale.", True)
                        End If
                    Next

                Next
                ' Both queries are closed only after every series has been checked.
                qDest.Database.ConnectionClose() : qDest.Dispose() : qDest = Nothing
                qSorg.Database.ConnectionClose() : qSorg.Dispose() : qSorg = Nothing
                ' The pause after ProcessKill comes from AttesaInThreadSeparato.Wait(3000).
                FdSQLDMO.ProcessKill(dbDestination.Database.ConnectionString)
                AttesaInThreadSeparato.Wait(3000)
            End If

        Catch ex As Exception
            ' Any exception from the checks above lands here and shows the quoted destination name
            ' with the exception message.
            MsgBox.Stop(Nothing, "Errore nel controllo delle serie sul database" & TraApici(databaseDestinationName, "'", "'", True) & vbCrLf & vbCrLf & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Stops the update if any ArticoliScortaMinimaInventario row still has a NULL
    ''' DataImportazione, then calls ProcessKill on the database.
    ''' </summary>
    Public Shared Sub CheckArticoliScortaMinimaInventario(ByVal db As DB.AdDBSelveLia)
        ' prima della 1.0.5496.17810 la query dell'UPDATE non metteva a null il campo DataImportazione
        Try
            Dim ns As FdQuery = New FdQuery(db.Database, 30)
            ns.CommandText = "SELECT * FROM ArticoliScortaMinimaInventario WHERE DataImportazione IS null"
            ns.Execute()
            ' The rows themselves are not read; only their count matters, and one row is enough to
            ' stop.
            If ns.Count > 0 Then MsgBox.Stop(Nothing, "Sono presenti degli articoli inventariati e non ancora trasferiti sul server centrale." & CrLfDoppio() & "Prima di eseguire questo aggiornamento, effettuare il trasferimento dei dati dal database locale sul server centrale.", True)
        Catch ex As Exception
            ' tabella non esistente prima della 1.0.5496.17810
        End Try

        ' A separate Try, so ProcessKill still runs when the table check failed, and its own
        ' exception is ignored.
        Try
            FdSQLDMO.ProcessKill(db.Database.ConnectionString)
        Catch ex As Exception
            ' quando il nome del database non esiste SDMO genera un eccezzione
        End Try
    End Sub

    ''' <summary>
    ''' Passes the wrapped FdDatabase to the overload below, with every other argument unchanged.
    ''' </summary>
    Public Shared Function SvuotaTabelle(ByVal db As DB.AdDBSelveLia, ByVal relationsToDelete_TableAndRelation() As String, ByVal relationsToDelete_TableAndRelationStruct() As RelationToDeleteStructure, ByVal tablesToDelete_TableAndWhereStruct() As TablesToDeleteStructure, ByVal databaseChanges_KeyTableName As String, ByVal silentMode As Boolean, ByVal disableConstraints As Boolean) As String
        Return SvuotaTabelle(db.Database, relationsToDelete_TableAndRelation, relationsToDelete_TableAndRelationStruct, tablesToDelete_TableAndWhereStruct, databaseChanges_KeyTableName, silentMode, disableConstraints)
    End Function

    ''' <summary>
    ''' Runs in a fixed order: rename the key table, disable constraints, drop relations, empty
    ''' tables, then restore the name and re-enable constraints. The rename back uses the fixed
    ''' name 'VellelioChiavi'. An exception or an early Return while dropping or emptying still
    ''' re-enables the table's triggers, renames the key table back and re-enables constraints.
    ''' </summary>
    Public Shared Function SvuotaTabelle(ByVal database As Data.FdDatabase, ByVal relationsToDelete_TableAndRelation() As String, ByVal relationsToDelete_TableAndRelationStruct() As RelationToDeleteStructure, ByVal tablesToDelete_TableAndWhereStruct() As TablesToDeleteStructure, ByVal databaseChanges_KeyTableName As String, ByVal silentMode As Boolean, ByVal disableConstraints As Boolean) As String
        ' A single FdNonQuery runs every statement here, including the renames and constraint
        ' switches in the Finally.
        Dim db As FdNonQuery = New FdNonQuery(database, 30)
        If databaseChanges_KeyTableName <> "" Then
            ' The rename and the NOCHECK step run before the Try, so the Finally restores them
            ' only once both have succeeded.
            db.CommandText = "EXEC sp_rename " & TraApici(databaseChanges_KeyTableName, "'", "'", True) & " , 'VellelioChiavi'"
            db.Execute()
        End If

        If disableConstraints = True Then
            ' sp_MSForEachTable runs the statement once per user table, with ? replaced by the
            ' table name.
            db.CommandText = "EXEC sp_MSForEachTable 'ALTER TABLE ? NOCHECK CONSTRAINT ALL'"
            db.Execute()
        End If

        Try
            ' Or evaluates both operands, so neither array may be Nothing. When both are empty,
            ' only the rename and the constraint steps run.
            If relationsToDelete_TableAndRelationStruct.Length <> 0 Or tablesToDelete_TableAndWhereStruct.Length <> 0 Then
                If True Then
                    Dim rs As FdQuery = New FdQuery(database, 30)
                    ' The later statements on db, including those in the Finally, use this timeout
                    ' once this line has run.
                    db.CommandTimeout = 3600

                    ' elimino le relazioni
                    For i As Integer = 0 To relationsToDelete_TableAndRelationStruct.Length - 1
                        ' Matches the key by object id within its own table, so a key that is
                        ' already gone is skipped without error.
                        Dim condition As String = " (SELECT * FROM sys.foreign_keys "
                        condition &= " WHERE object_id = OBJECT_ID('" & relationsToDelete_TableAndRelationStruct(i).relation & "')"
                        condition &= " AND parent_object_id = OBJECT_ID('" & relationsToDelete_TableAndRelationStruct(i).table & "'))"
                        db.CommandText = "  IF EXISTS "
                        db.CommandText &= condition
                        db.CommandText &= " ALTER TABLE " & relationsToDelete_TableAndRelationStruct(i).table
                        db.CommandText &= " DROP CONSTRAINT " & relationsToDelete_TableAndRelationStruct(i).relation

                        Try
                            db.Execute()
                        Catch ex As Exception
                            ' Outside silent mode the error is shown and the loop goes on to the
                            ' name check and the next relation.
                            If silentMode = False Then
                                MsgBox.Stop(Nothing, ex.Message, True)
                            Else
                                ' In silent mode any failure returns its message (the database is restored below).
                                Return ex.Message
                            End If
                        End Try

                        ' Checks by name alone that the constraint is gone. In silent mode a
                        ' survivor returns its message at once, skipping the later drops and
                        ' deletes (the database is restored below).
                        rs.CommandText = "SELECT * FROM sys.foreign_keys "
                        ' Searches sys.foreign_keys by name across all tables, so a key with the
                        ' same name on another table also counts as surviving.
                        rs.CommandText &= " WHERE name = " & TraApici(relationsToDelete_TableAndRelationStruct(i).relation, "'", "'", True)
                        rs.Execute()
                        If rs.Count <> 0 Then
                            Dim tmpMsg As String = "Il vincolo" & TraApici(relationsToDelete_TableAndRelationStruct(i).table & "," & relationsToDelete_TableAndRelationStruct(i).relation, "'", "'", True) & "non è stato cancellato"
                            If silentMode = False Then
                                MsgBox.Warning(Nothing, tmpMsg, False)
                            Else
                                Return tmpMsg
                            End If
                        End If

                    Next

                    ' svuoto le tabelle
                    For i As Integer = 0 To tablesToDelete_TableAndWhereStruct.Length - 1
                        Dim fieldsName0(), fieldsName1() As String
                        ' Triggers are switched off before the Try so that the Finally can turn
                        ' them back on for this table even on a Return.
                        DatabaseFunctions.TriggersDisable(database, tablesToDelete_TableAndWhereStruct(i).tableName, False)
                        Try
                            ' In VB a Nothing string equals "", so a join name left as Nothing
                            ' takes the Else branch.
                            If tablesToDelete_TableAndWhereStruct(i).join1TableName <> "" Then
                                rs.CommandText = "SELECT * FROM " & tablesToDelete_TableAndWhereStruct(i).join1TableName
                                If tablesToDelete_TableAndWhereStruct(i).join1TableWhere <> String.Empty Then rs.CommandText &= " WHERE " & tablesToDelete_TableAndWhereStruct(i).join1TableWhere
                                rs.Execute()

                                ' Only indexes 0 and 1 of each list are read; any extra names are
                                ' ignored.
                                fieldsName0 = tablesToDelete_TableAndWhereStruct(i).join1FieldsName0.Split(";"c)
                                fieldsName1 = tablesToDelete_TableAndWhereStruct(i).join1FieldsName1.Split(";"c)
                                db.CommandText = "DELETE " & CrLf()
                                db.CommandText &= "FROM " & tablesToDelete_TableAndWhereStruct(i).tableName & CrLf()
                                db.CommandText &= "WHERE " & CrLf()
                                ' Builds a two-column key as text. Join rows (1,'A') and (2,'B')
                                ' give CONVERT(varchar,t.f0a) + '#' + CONVERT(varchar,t.f0b) IN
                                ' ('1#A','2#B').
                                db.CommandText &= "CONVERT(varchar," & tablesToDelete_TableAndWhereStruct(i).tableName & "." & fieldsName0(0).Trim & ") + '#' + CONVERT(varchar," & tablesToDelete_TableAndWhereStruct(i).tableName & "." & fieldsName0(1).Trim & ")" & CrLf()
                                db.CommandText &= "IN ( "

                                Dim sb As New System.Text.StringBuilder
                                ' Appends all rows but the last with a trailing comma; the last is
                                ' added below without one. With one row this loop does not run.
                                For j As Integer = 0 To rs.Count - 2
                                    rs.MoveAt(j)
                                    sb.Append(TraApici(rs.Row(fieldsName1(0).Trim).ToString & "#" & rs.Row(fieldsName1(1).Trim).ToString, "'", "'", True) & ",")
                                Next
                                ' An empty join table matches no row: nothing to delete.
                                If rs.Count <> 0 Then
                                    db.CommandText &= sb.ToString
                                    rs.MoveAt(rs.Count - 1)
                                    db.CommandText &= TraApici(rs.Row(fieldsName1(0).Trim).ToString & "#" & rs.Row(fieldsName1(1).Trim).ToString, "'", "'", True)
                                    db.CommandText &= ")"
                                    ' This DELETE has no Catch of its own, so its error leaves the
                                    ' method once the Finally blocks have run, even in silent
                                    ' mode.
                                    db.Execute()
                                End If

                            Else
                                ' tableWhere is inserted as raw SQL text after WHERE.
                                If tablesToDelete_TableAndWhereStruct(i).tableWhere <> "" Then
                                    db.CommandText = " DELETE "
                                    db.CommandText &= " FROM " & tablesToDelete_TableAndWhereStruct(i).tableName
                                    db.CommandText &= " WHERE " & tablesToDelete_TableAndWhereStruct(i).tableWhere

                                    Try
                                        db.Execute()
                                    Catch ex As Exception
                                        If silentMode = False Then
                                            MsgBox.Stop(Nothing, ex.Message, True)
                                        Else
                                            Return ex.Message
                                        End If
                                    End Try
                                Else
                                    ' SQL Server refuses to TRUNCATE a table that a foreign key
                                    ' references, even a disabled one, so any such key must be
                                    ' among the relations dropped above.
                                    db.CommandText = " TRUNCATE TABLE " & tablesToDelete_TableAndWhereStruct(i).tableName
                                    Try
                                        db.Execute()
                                    Catch ex As Exception
                                        If silentMode = False Then
                                            MsgBox.Stop(Nothing, ex.Message, True)
                                        Else
                                            Return ex.Message
                                        End If
                                    End Try
                                End If
                            End If
                        Finally
                            DatabaseFunctions.TriggersEnable(database, tablesToDelete_TableAndWhereStruct(i).tableName, False)
                        End Try
                    Next
                End If
            End If
        Finally
            If databaseChanges_KeyTableName <> "" Then
                ' Renames the table back to its caller-given name using the fixed 'VellelioChiavi'
                ' set above.
                db.CommandText = "EXEC sp_rename 'VellelioChiavi' , " & TraApici(databaseChanges_KeyTableName, "'", "'", True)
                db.Execute()
            End If

            If disableConstraints = True Then
                ' CHECK CONSTRAINT ALL without WITH CHECK turns checking back on without
                ' validating the rows already present.
                db.CommandText = "EXEC sp_MSForEachTable 'ALTER TABLE ? CHECK CONSTRAINT ALL'"
                db.Execute()
            End If
        End Try
        ' An empty string means no error was returned. Outside silent mode errors are only shown,
        ' so the result is always "" there.
        Return ""
    End Function

    ''' <summary>
    ''' For each database change i, rewrites every stored connection string with server pair i and
    ''' catalog pair i, then commits.
    ''' </summary>
    Public Shared Sub CambiaStringheDiConnessione(ByVal db As DB.AdDBSelveLia, ByVal serverChanges_ServerStruct() As ServerChangesStructure, ByVal databaseChanges_DatabaseStruct() As DatabaseChangesStructure)
        Dim newStringaDiConnessione As String
        ' An empty database array changes nothing, even when server changes are given.
        If databaseChanges_DatabaseStruct.Length <> 0 Then
            For i As Integer = 0 To databaseChanges_DatabaseStruct.Length - 1
                ' Reloads before each pair, so pair i works on the strings committed by pair i-1.
                db.CfgMnemoniciDatabases.Load()
                For j As Integer = 0 To db.CfgMnemoniciDatabases.Table.Rows.Count - 1
                    db.CfgMnemoniciDatabases.MoveAt(j)
                    ' Case-sensitive, and only the whole value up to its ';' or the end: old server
                    ' "SRV" leaves "Data Source=SRV2" as it is.
                    newStringaDiConnessione = System.Text.RegularExpressions.Regex.Replace(db.CfgMnemoniciDatabases.Row.StringaDiConnessione, "Data Source=" & System.Text.RegularExpressions.Regex.Escape(serverChanges_ServerStruct(i).oldServer) & "(?=;|$)", "Data Source=" & serverChanges_ServerStruct(i).newServer.Replace("$", "$$"))
                    ' Same rule for the catalog: "Initial Catalog=DB1" becomes "Initial
                    ' Catalog=DB2" only when the whole value is DB1.
                    newStringaDiConnessione = System.Text.RegularExpressions.Regex.Replace(newStringaDiConnessione, "Initial Catalog=" & System.Text.RegularExpressions.Regex.Escape(databaseChanges_DatabaseStruct(i).oldDatabase) & "(?=;|$)", "Initial Catalog=" & databaseChanges_DatabaseStruct(i).newDatabase.Replace("$", "$$"))
                    db.CfgMnemoniciDatabases.Row.StringaDiConnessione = newStringaDiConnessione
                Next
                ' Commits once per pair, after all rows have been rewritten.
                db.CfgMnemoniciDatabases.Commit()
            Next
        End If
    End Sub

End Class
