' Builds a text file of Visual Basic statements that drop and recreate objects in a destination
' SQL Server database, using SQL-DMO to script definitions from the source and destination
' databases. Generate connects both servers and hands the change list to CreateScripts, which
' passes every row to CreateGenericScript in a fixed order. Depending on its difference type, each
' row adds a drop section, a create section, both or nothing. Every section is raw SQL framed by
' the marker constants below. WriteScript then rewrites the whole buffer so each SQL line becomes
' a StringaComando assignment ending in an EsecuzioneComando call, prepends a header and saves the
' file.
Imports SQLDMO
Imports System.IO
Imports System.Text
Imports System.Reflection
Imports System.Reflection.Missing
Imports System.Runtime.InteropServices

Public Class ScriptClass
    ''' <summary>
    ''' Marker placed before the opening assignment and before the command call. WriteScript turns
    ''' it into indentation or blank lines, so any SQL text containing twelve hashes would be
    ''' reshaped as well.
    ''' </summary>
    Const _notReplacingString As String = "############"
    ''' <summary>
    ''' Twelve spaces, the same width as the marker, used as indentation for the generated
    ''' assignment and call lines.
    ''' </summary>
    Const _spacingReplacingString As String = "            "
    ''' <summary>
    ''' Appended right after each section title. The marker later splits the title from the
    ''' assignment, and the trailing line break makes the first SQL line start a new StringaComando
    ''' line.
    ''' </summary>
    Const _firstRow As String = "############StringaComando = """ & vbCrLf
    ''' <summary>
    ''' Every section title starts with this text. WriteScript looks for it directly after a command
    ''' call to insert spacing between sections.
    ''' </summary>
    Const _intestazioneString As String = "' Script "
    ''' <summary>
    ''' Closes every section that scripted without a COM error. Sections that fail end with an error
    ''' text instead.
    ''' </summary>
    Const _commandString As String = "FunzioniFisseClass.EsecuzioneComando(StringaComando)"

    ''' <summary>
    ''' Entry point: connects, collects all sections into one buffer, then builds a header naming
    ''' both databases and servers and writes everything to a fixed path.
    ''' </summary>
    Public Shared Sub Generate(ByVal sourceDAInfo As DataAccessInfo, _
                               ByVal destinationDAInfo As DataAccessInfo, _
                               ByVal datasetChanges As AdChangesList, _
                               ByVal datasetCompareObjectList As AdCompareObjectList)
        Dim aScript As StringBuilder
        Dim intestazione As String

        Connection.ConnectServers(sourceDAInfo, destinationDAInfo)
        Dim dbDest As Database2 = Connection.GetDatabaseByName(destinationDAInfo.Server, _
                                                               destinationDAInfo.Info.DatabaseName)
        Dim dbSource As Database2 = Connection.GetDatabaseByName(sourceDAInfo.Server, _
                                                               sourceDAInfo.Info.DatabaseName)

        aScript = New StringBuilder
        CreateScripts(dbSource, dbDest, datasetChanges, aScript)
        intestazione = "'************************************************************************************************************" & vbCrLf & vbCrLf
        intestazione &= "' Script generati automaticamente:" & vbCrLf
        intestazione &= "' Database Sorgente:     '" & dbSource.Name & "' su server: '" & sourceDAInfo.Server.Name & "'" & vbCrLf
        intestazione &= "' Database Destinazione: '" & dbDest.Name & "' su server: '" & destinationDAInfo.Server.Name & "'" & vbCrLf & vbCrLf
        intestazione &= "'************************************************************************************************************" & vbCrLf & vbCrLf
        ' The header is passed separately so that WriteScript adds it after the quote and
        ' line-break conversion, leaving its comment lines untouched.
        WriteScript(aScript, "C:\Temp\AllineamentoAutomaticoDatabaseScripts.txt", intestazione)

    End Sub

    Private Shared Sub CreateScripts(ByVal dbSource As Database2, _
                                     ByVal dbDestination As Database2, _
                                     ByVal datasetChanges As AdChangesList, _
                                     ByVal script As StringBuilder)

        ' Sections land in the file in this order: functions, procedures, tables, foreign keys,
        ' views. A drop or create of one kind therefore always comes before every section of the
        ' next kind.
        For Each aFunctionRow As AdChangesList.FunctionsRow In datasetChanges.Functions
            CreateGenericScript(Common.SqlDmoObjects.Functions, dbSource, dbDestination, _
                                script, Nothing, aFunctionRow.Name, aFunctionRow.DiffType)
        Next

        For Each aProcedureRow As AdChangesList.ProceduresRow In datasetChanges.Procedures
            CreateGenericScript(Common.SqlDmoObjects.Procedures, dbSource, dbDestination, _
                                script, Nothing, aProcedureRow.Name, aProcedureRow.DiffType)
        Next

        ' A table row for which AdIsOnlyRelationChanged is true gets no section of its own. Only
        ' the TableFKeys rows below contribute for it.
        For Each aDatasetObjectRow As AdChangesList._TablesRow In datasetChanges._Tables
            'Se le tabelle non sono state modificate ignoro il codice
            If Not Comparer.AdIsOnlyRelationChanged(aDatasetObjectRow, datasetChanges) Then
                CreateGenericScript(Common.SqlDmoObjects.Tables, dbSource, dbDestination, _
                                    script, Nothing, aDatasetObjectRow.Name, aDatasetObjectRow.DiffType)
            End If
        Next

        For Each fkRow As AdChangesList.TableFKeysRow In datasetChanges.TableFKeys
            CreateGenericScript(Common.SqlDmoObjects.Relations, dbSource, dbDestination, _
                                script, fkRow.TableName, fkRow.Name, fkRow.DiffType)
        Next

        For Each aViewRow As AdChangesList.ViewsRow In datasetChanges.Views
            CreateGenericScript(Common.SqlDmoObjects.Views, dbSource, dbDestination, _
                                script, Nothing, aViewRow.Name, aViewRow.DiffType)
        Next

    End Sub

    ''' <summary>
    ''' Appends up to two sections for one object. LocalOnly produces only a drop taken from the
    ''' destination, while Different drops from the destination and then creates from the source.
    ''' RemoteOnly scripts both its drop and its create from the source object. Any other difference
    ''' type appends nothing. rowTableName is read only for relations.
    ''' </summary>
    Private Shared Sub CreateGenericScript(ByVal rowType As Common.SqlDmoObjects, _
                                           ByVal dbSource As Database2, _
                                           ByVal dbDestination As Database2, _
                                           ByVal script As StringBuilder, _
                                           ByVal rowTableName As String, _
                                           ByVal rowName As String, _
                                           ByVal rowDiffType As Integer)

        Dim partialDropTableScript As Table2
        Dim partialDropKeyScript As Table2

        'Prima di ricreare lo script dell'oggetto è necessario creare lo script per la cancellazione di tutte le relazioni di dipendenza
        If rowDiffType = Comparer.DiffType.LocalOnly OrElse rowDiffType = Comparer.DiffType.Different OrElse rowDiffType = Comparer.DiffType.RemoteOnly Then
            'Lo script di cancellazione lo genero solo nel caso in cui l'elemento abbia una differenza di tipo "LocalOnly", "Different" o "RemoteOnly" ignoro qualsiasi altro script
            Try
                ' The title comes from the enum name with trailing s removed. Procedures, for
                ' example, gives "' Script la cancellazione della PROCEDURE: " followed by the
                ' object name.
                script.Append("' Script la cancellazione della " & CType(rowType, Common.SqlDmoObjects).ToString.TrimEnd("s"c).ToUpper & ": ")
                script.Append(rowName)
                script.Append(_firstRow)

                Select Case rowType
                    Case Common.SqlDmoObjects.Functions
                        If rowDiffType = Comparer.DiffType.LocalOnly OrElse rowDiffType = Comparer.DiffType.Different Then
                            script.Append(CType(dbDestination.UserDefinedFunctions.Item(rowName), _UserDefinedFunction).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops))
                        ElseIf rowDiffType = Comparer.DiffType.RemoteOnly Then
                            script.Append(CType(dbSource.UserDefinedFunctions.Item(rowName), _UserDefinedFunction).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops))
                        End If

                    Case Common.SqlDmoObjects.Procedures
                        If rowDiffType = Comparer.DiffType.LocalOnly OrElse rowDiffType = Comparer.DiffType.Different Then
                            script.Append(dbDestination.StoredProcedures.Item(rowName).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops))
                        ElseIf rowDiffType = Comparer.DiffType.RemoteOnly Then
                            script.Append(dbSource.StoredProcedures.Item(rowName).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops))
                        End If

                    Case Common.SqlDmoObjects.Tables
                        If rowDiffType = Comparer.DiffType.LocalOnly Then
                            partialDropTableScript = CType(dbDestination.Tables.Item(rowName), Table2)
                            ' Drops of dependent views and referencing foreign keys are appended
                            ' inside the same section, ahead of the table's own drop statement.
                            RemoveTableDependency(dbDestination, partialDropTableScript, script)
                            script.Append(dbDestination.Tables.Item(rowName).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops))
                        ElseIf rowDiffType = Comparer.DiffType.RemoteOnly Then
                            partialDropTableScript = CType(dbSource.Tables.Item(rowName), Table2)
                            RemoveTableDependency(dbSource, partialDropTableScript, script)
                            script.Append(dbSource.Tables.Item(rowName).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops))
                        ElseIf rowDiffType = Comparer.DiffType.Different Then
                            partialDropTableScript = CType(dbDestination.Tables.Item(rowName), Table2)
                            RemoveTableDependency(dbDestination, partialDropTableScript, script)
                            script.Append(dbDestination.Tables.Item(rowName).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops))
                            ' For Different, the destination table collection is reloaded after
                            ' scripting the drop.
                            dbDestination.Tables.Refresh(Type.Missing)
                        End If

                    Case Common.SqlDmoObjects.Relations
                        If rowDiffType = Comparer.DiffType.LocalOnly OrElse rowDiffType = Comparer.DiffType.Different Then
                            partialDropKeyScript = CType(dbDestination.Tables.Item(rowTableName), Table2)
                            script.Append(CType(partialDropKeyScript.Keys.Item(rowName), Key).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops))
                        ElseIf rowDiffType = Comparer.DiffType.RemoteOnly Then
                            partialDropKeyScript = CType(dbSource.Tables.Item(rowTableName), Table2)
                            ' This drop is scripted from the source table's key. The IF EXISTS
                            ' guard makes it do nothing when no key with that name exists on that
                            ' table in the database where the script runs.
                            script.Append("IF  EXISTS (SELECT * FROM sys.foreign_keys WHERE object_id = OBJECT_ID(N'[dbo].[" & _
                                          rowName & "]') AND parent_object_id = OBJECT_ID(N'[dbo].[" & _
                                          rowTableName & "]'))" & vbCrLf)
                            script.Append(CType(partialDropKeyScript.Keys.Item(rowName), Key).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops))
                        End If

                    Case Common.SqlDmoObjects.Views
                        If rowDiffType = Comparer.DiffType.LocalOnly OrElse rowDiffType = Comparer.DiffType.Different Then
                            script.Append(dbDestination.Views.Item(rowName).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops))
                        ElseIf rowDiffType = Comparer.DiffType.RemoteOnly Then
                            script.Append(dbSource.Views.Item(rowName).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops))
                        End If
                End Select
                script.Append(_notReplacingString & _commandString)

            Catch ex As COMException
                ' On a COM error the partial section stays in the buffer, and this message takes
                ' the place of the command call. Processing continues, so a failed drop does not
                ' stop the create section from being attempted.
                script.Append("Errore nella creazione dello script per la " & _
                              CType(rowType, Common.SqlDmoObjects).ToString.TrimEnd("s"c).ToUpper & ": '" & _
                              rowName & "'." & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf)
            End Try
        End If

        If rowDiffType = Comparer.DiffType.RemoteOnly OrElse rowDiffType = Comparer.DiffType.Different Then
            'Ricreo lo script dell'elemento solamente nel caso in cui e` stato richiesto per la sua creazione il tipo RemoteOnly o Different ignoro qualsiasi altro script
            If rowDiffType = Comparer.DiffType.Different Then
                ' Before a Different object is recreated, the destination's user-defined function
                ' collection is reloaded. This happens whatever rowType is.
                dbDestination.UserDefinedFunctions.Refresh(True)
            End If
            Try
                script.Append("' Script la creazione della " & CType(rowType, Common.SqlDmoObjects).ToString.TrimEnd("s"c).ToUpper & ": ")
                script.Append(rowName)
                script.Append(_firstRow)

                Select Case rowType
                    Case Common.SqlDmoObjects.Functions
                        script.Append(CType(dbSource.UserDefinedFunctions.Item(rowName), _UserDefinedFunction).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default))
                    Case Common.SqlDmoObjects.Procedures
                        script.Append(dbSource.StoredProcedures.Item(rowName).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default))
                    Case Common.SqlDmoObjects.Tables
                        ' RemoteOnly and Different script the table the same way: the table itself
                        ' plus its primary key, unique keys, defaults, checks, indexes and
                        ' triggers, all taken from the source.
                        If rowDiffType = Comparer.DiffType.RemoteOnly Then
                            script.Append(dbSource.Tables.Item(rowName).Script( _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_PrimaryKey + _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_UniqueKeys + _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_Defaults + _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_Checks + _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_Indexes + _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_Triggers + _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_PrimaryObject))
                            ' SQL-DMO writes max-length types with a length of -1. These
                            ' replacements act on the whole buffer, not only on the text just
                            ' appended, so earlier sections are rewritten too.
                            script.Replace("[varchar] (-1)", "[varchar] (max)")
                            script.Replace("[nvarchar] (-1)", "[nvarchar] (max)")
                            script.Replace("[varbinary] (-1)", "[varbinary] (max)")
                        ElseIf rowDiffType = Comparer.DiffType.Different Then
                            script.Append(dbSource.Tables.Item(rowName).Script( _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_PrimaryKey + _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_UniqueKeys + _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_Defaults + _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_Checks + _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_Indexes + _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_Triggers + _
                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_PrimaryObject))
                            script.Replace("[varchar] (-1)", "[varchar] (max)")
                            script.Replace("[nvarchar] (-1)", "[nvarchar] (max)")
                            script.Replace("[varbinary] (-1)", "[varbinary] (max)")
                        End If
                    Case Common.SqlDmoObjects.Relations
                        partialDropKeyScript = CType(dbSource.Tables.Item(rowTableName), Table2)
                        ' The source key is scripted with Script's default options, and no
                        ' existence guard is added.
                        script.Append(CType(partialDropKeyScript.Keys.Item(rowName), Key).Script())
                    Case Common.SqlDmoObjects.Views
                        ' Views are scripted with all DRI options plus indexes, triggers and the
                        ' view itself.
                        script.Append(dbSource.Views.Item(rowName).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_All + _
                                                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_Indexes + _
                                                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_Triggers + _
                                                                          SQLDMO_SCRIPT_TYPE.SQLDMOScript_PrimaryObject))
                End Select
                ' The marker before the call lets WriteScript place the call on its own indented
                ' line.
                script.Append(_notReplacingString & _commandString)

            Catch ex As COMException
                script.Append("Errore nella creazione dello script per la " & _
                              CType(rowType, Common.SqlDmoObjects).ToString.TrimEnd("s"c).ToUpper & ": '" & _
                              rowName & "'." & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf)
            End Try
        End If
    End Sub

    Private Shared Sub WriteScript(ByVal script As StringBuilder, _
                                   ByVal filePath As String, _
                                   ByVal intestazione As String)

        Const nextRow As String = "            StringaComando &= """
        Const lastRow As String = """ & Vellelio.CrLf " & vbCrLf

        ' Each line break becomes the end of one VB string line plus the start of the next, so
        ' every SQL line turns into a line of the form StringaComando &= "…" & Vellelio.CrLf.
        ' Example: "…: V############StringaComando = "\r\nCREATE VIEW V AS\r\nSELECT
        ' 1\r\n############FunzioniFisseClass.EsecuzioneComando(StringaComando)" ends up as the
        ' header line, a blank line, StringaComando = "CREATE VIEW V AS" & Vellelio.CrLf,
        ' StringaComando &= "SELECT 1" & Vellelio.CrLf, then the EsecuzioneComando call. The later
        ' replacements match text this step produces, so it must run before them. Quotes in the
        ' scripted text are doubled first, except the one that opens each first assignment.
        script.Replace("""", """""")
        script.Replace(_firstRow.Replace("""", """"""), _firstRow)
        script.Replace(vbCrLf, lastRow & nextRow)
        ' When a section's SQL ends with a line break, the conversion above leaves an opened
        ' assignment line directly before the marker. That half line is swapped for indentation,
        ' so the command call stands alone.
        script.Replace(nextRow & _notReplacingString, _spacingReplacingString)
        ' The markers still left are the one after each object name and any command marker not
        ' preceded by a line break. Each becomes a blank line plus indentation.
        script.Replace(_notReplacingString, vbCrLf & vbCrLf & _spacingReplacingString)
        ' A command call is appended with no line break, so the next section's title follows it
        ' directly. Three line breaks are inserted between them, while the last call in the buffer
        ' is left as is.
        script.Replace(_commandString & _intestazioneString, _commandString & vbCrLf & vbCrLf & vbCrLf & _intestazioneString)
        ' Lines whose text matches GO or these SET statements exactly, trailing space included,
        ' are removed as whole assignment lines. Any other spacing, or a first assignment using =,
        ' is not matched.
        script.Replace("            StringaComando &= ""GO"" & Vellelio.CrLf " & vbCrLf, String.Empty)
        script.Replace("            StringaComando &= ""SET QUOTED_IDENTIFIER ON "" & Vellelio.CrLf " & vbCrLf, String.Empty)
        script.Replace("            StringaComando &= ""SET QUOTED_IDENTIFIER OFF "" & Vellelio.CrLf " & vbCrLf, String.Empty)
        script.Replace("            StringaComando &= ""SET ANSI_NULLS ON "" & Vellelio.CrLf " & vbCrLf, String.Empty)
        ' Merges the empty first assignment with the next line. StringaComando = "" & Vellelio.CrLf
        ' followed by StringaComando &= "DROP…" becomes StringaComando = "DROP…".
        script.Replace("            StringaComando = """" & Vellelio.CrLf " & vbCrLf & "            StringaComando &", "            StringaComando ")

        ' The header goes in front only now, after every replacement has run on the script buffer.
        Dim fullScript As New StringBuilder
        fullScript.Append(intestazione)
        fullScript.Append(script.ToString)
        Try
            ' Deleting first and then opening with AppendText always starts the file from empty
            ' rather than adding to an earlier run.
            If System.IO.File.Exists(filePath) Then
                System.IO.File.Delete(filePath)
            End If
            Dim swNewFile As StreamWriter = System.IO.File.AppendText(filePath)
            swNewFile.Write(fullScript.ToString)
            swNewFile.Flush()
            swNewFile.Close()
            ' The success message is shown only after the write, flush and close have all
            ' completed without an exception.
            FdMsgBox.Information("Generazione automatica dei comandi di allineamento del database di destinazione" & vbCrLf & _
                                 "eseguita con successo nel file '" & filePath & "'.")
        Catch ex As Exception
            FdMsgBox.ErrorProgram("Scrittura sul file '" & filePath & _
                                  "' dei comandi di allineamento del database di destinazione terminata con errori.", True)
        End Try
    End Sub

    ''' <summary>
    ''' Adds drop statements for whatever directly depends on the table, so its own drop can follow.
    ''' Only first-level children are enumerated.
    ''' </summary>
    Private Shared Sub RemoveTableDependency(ByVal db As Database2, _
                                             ByVal table As Table2, _
                                             ByVal script As StringBuilder)
        Dim queryResult As QueryResults2
        Dim otherTable As Table2
        Dim keys As Hashtable
        Dim keyName As String
        Dim foreignKey As Key

        queryResult = CType(table.EnumDependencies(SQLDMO_DEPENDENCY_TYPE.SQLDMODep_Children + SQLDMO_DEPENDENCY_TYPE.SQLDMODep_FirstLevelOnly), QueryResults2)
        ' QueryResults rows are 1-based. Column 1 is read as a number that selects the branch, and
        ' column 2 holds the dependent object's name.
        For iRow As Integer = 1 To queryResult.Rows
            If queryResult.GetColumnDouble(iRow, 1) = 4 Then
                ' For rows whose first column is 4, the view named in column 2 is scripted as a
                ' drop.
                script.Append(db.Views.Item(Common.GetStringFromQueryResultField(queryResult, iRow, 2)).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops))
            ElseIf queryResult.GetColumnDouble(iRow, 1) = 8 Then
                ' For rows whose first column is 8, the named table's foreign keys are fetched and
                ' filtered down to those pointing at this table.
                otherTable = CType(db.Tables.Item(Common.GetStringFromQueryResultField(queryResult, iRow, 2)), Table2)
                keys = Comparer.GetKeys(otherTable, Comparer.KeyType.Foreign, False)
                For Each keyName In keys.Keys
                    foreignKey = CType(keys.Item(keyName), Key)
                    ' The comparison ignores case but assumes the dbo schema, so a key on table
                    ' Orders matches only when ReferencedTable reads [dbo].[Orders] in any casing.
                    If String.Compare(foreignKey.ReferencedTable, "[dbo].[" & table.Name & "]", True) = 0 Then
                        script.Append("IF  EXISTS (SELECT * FROM sys.foreign_keys WHERE object_id = OBJECT_ID(N'[dbo].[" & _
                                      foreignKey.Name & "]') AND parent_object_id = OBJECT_ID(N'[dbo].[" & _
                                      otherTable.Name & "]'))" & vbCrLf)
                        ' Each matching key is scripted as a drop behind an IF EXISTS check on
                        ' sys.foreign_keys for that key name and the referencing table.
                        script.Append(CType(otherTable.Keys.Item(foreignKey.Name), Key).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops))
                    End If
                Next
            End If
        Next
        ' Both collections are reloaded once after the scan, whether or not anything was scripted.
        db.Views.Refresh(True)
        db.Tables.Refresh(True)
    End Sub

End Class
