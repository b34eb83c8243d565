Imports System.Text
Imports Vellelio.Env

Namespace DBInfo

    ''' <summary>
    ''' Compares the live OLE DB schema with a reference copy of FdDBSchema read from XML.
    ''' </summary>
    Public MustInherit Class FdStructure

        ''' <summary>
        ''' File name of the reference structure, without extension.
        ''' </summary>
        Public Const StructureDatabaseFileName As String = "Struttura"
        Private Const AddedStatus As String = "Added"
        Private Const ModifiedStatus As String = "Modified"
        Private Const DeletedStatus As String = "Deleted"

        ''' <summary>
        ''' NewAndModifiedRows reports rows missing from the other set and rows whose values differ.
        ''' NewRow reports missing rows only.
        ''' </summary>
        Private Enum CompareMode
            NewAndModifiedRows
            NewRow
        End Enum

        ''' <summary>
        ''' The numeric codes come from the schema rowsets. A code not listed converts to its number
        ''' as text.
        ''' </summary>
        Private Enum SortOrder
            DB_ASC = 1
            DB_DESC = 2
        End Enum

        ' Enum per rappresentare i valori del campo type nella tabella
        ' indexes
        Private Enum IndexTypes
            DB_BTREE = 1
            DB_HASC = 2
            DB_CONTENT = 3
            DB_OTHER = 4
        End Enum


        ' Enum per rappresentare i valori del campo type nella tabella
        ' stored_procedure
        Private Enum ProcedureTypes
            DB_UNKNOWN = 1
            DB_PROCEDURE = 2
            DB_FUNCTION = 3
        End Enum


#Region "Compare"

        'Confronta le NUOVE RIGHE e quelle MODIFICATE tra una tabella del dataset di confronto e quelle medesima tabella presente nel dataset modificato.
        '       La prima riga entrante identifica il dataset di riferimento.
        '       La seconda riga entrante è il dataset modificato, nel quale verranno cercate le variazioni rispetto al primo.
        '       Il terzo rappresenta il DataSet contenente una copia delle due precedenti e che conterrà le righe modificate
        Private Shared Function DataSetCompare(dstOld As FdDBSchema, dstNew As FdDBSchema, dsChanges As FdDBSchema) As Boolean
            Dim blnChanges As Boolean = False

            ' In the first pass the reference is the old side, so live rows not in it are Added
            ' and differing rows are Modified.
            For Each dtbOld As DataTable In dstOld.Tables
                'Si confrontano tutte le tabelle presenti nel Dataset di confronto con quello di riferimento e si cercano nuove righe aggiunte e variazioni
                If dsChanges Is Nothing Then
                    ' Or, not OrElse, so every table is still compared after a change has been
                    ' found.
                    blnChanges = blnChanges Or DataTableCompare(dtbOld, dstNew, CompareMode.NewAndModifiedRows, FdStructure.AddedStatus)
                Else
                    blnChanges = blnChanges Or DataTableCompare(dtbOld, dstNew, CompareMode.NewAndModifiedRows, FdStructure.AddedStatus, dsChanges)
                End If
            Next

            ' The roles are swapped here: reference rows absent from the live schema are reported
            ' as Deleted.
            For Each dtbNew As DataTable In dstNew.Tables
                'Si confrontano tutte le tabelle presenti nel Dataset di confronto con quello di riferimento e si cercano righe eliminate nel Dataset di confronto
                If dsChanges Is Nothing Then
                    blnChanges = blnChanges Or DataTableCompare(dtbNew, dstOld, CompareMode.NewRow, FdStructure.DeletedStatus)
                Else
                    blnChanges = blnChanges Or DataTableCompare(dtbNew, dstOld, CompareMode.NewRow, FdStructure.DeletedStatus, dsChanges)
                End If
            Next

            Return blnChanges
        End Function

        'Confronta e riempie la tabella indicata con le NUOVE RIGHE e quelle MODIFICATE tra una tabella del dataset di confronto e quelle medesima tabella presente nel dataset modificato.
        'La prima riga entrante identifica il dataset di riferimento.
        'La seconda riga entrante è il dataset modificato, nel quale verranno cercate le variazioni rispetto al primo.
        Private Shared Function DataTableCompare(dtbOld As DataTable, dstNew As FdDBSchema, compare As CompareMode, status As String, Optional dstChanges As FdDBSchema = Nothing) As Boolean
            ' The table must exist under the same name in both sets. Rows.Find needs a primary key
            ' on dtbOld.
            Dim dtbNew As DataTable = dstNew.Tables(dtbOld.TableName)
            Dim dtbNewRow, dtbOldRow As DataRow
            Dim intCpt As Integer
            Dim objPrimaryKeyValues(0 To dtbNew.PrimaryKey.Length - 1) As Object
            Dim blnChanges As Boolean = False
            Dim arrChanges As New ArrayList

            For i As Integer = 0 To dtbNew.Rows.Count - 1
                dtbNewRow = dtbNew.Rows(i)

                For intCpt = 0 To dtbNew.PrimaryKey.Length - 1
                    objPrimaryKeyValues(intCpt) = dtbNewRow(dtbNew.PrimaryKey(intCpt))
                Next

                'Cerca la chiave della riga appena letta nella tabella di riferimento
                dtbOldRow = dtbOld.Rows.Find(objPrimaryKeyValues)

                ' Status is written on the row of dstNew itself, so that dataset is changed too.
                If dtbOldRow Is Nothing Then
                    'La riga appena letta non è presente nella tabella di riferimento ==> è una nuova riga
                    'va aggiunta alla tabella
                    dtbNewRow("Status") = status
                    arrChanges.Add(dtbNewRow)
                    blnChanges = True
                Else
                    'La riga è presente in entrambe le tabelle. Occorre controllare le variazioni
                    If compare = CompareMode.NewAndModifiedRows Then
                        ' Columns are compared by position and as text. DBNull gives an empty
                        ' string, so null and "" compare equal.
                        For intCpt = 0 To dtbNew.Columns.Count - 1
                            If dtbOldRow(intCpt).ToString <> dtbNewRow(intCpt).ToString Then
                                'C'è stata una modifica ==> la si aggiunge alla tabella
                                dtbNewRow("Status") = FdStructure.ModifiedStatus
                                arrChanges.Add(dtbNewRow)
                                blnChanges = True
                                ' A row is listed once, however many columns differ.
                                Exit For
                            End If
                        Next
                    End If
                End If
            Next

            If blnChanges AndAlso dstChanges IsNot Nothing Then
                For i As Integer = 0 To arrChanges.Count - 1
                    dtbNewRow = arrChanges(i)

                    ' Procedure rows belong to no table, so they get no TablesViews entry.
                    If dtbOld.TableName <> dstChanges.Stored_Procedure.TableName Then
                        Dim idKey As String

                        ' Foreign key rows are attributed to their primary-key table.
                        If dtbOld.TableName = dstChanges.Foreingh_Keys.TableName Then
                            idKey = dstChanges.Foreingh_Keys.Pk_Table_NameColumn.ColumnName
                        Else
                            idKey = dstChanges.TablesViews.Table_NameColumn.ColumnName
                        End If

                        'Verifica che la riga della tabella che è cambiata sia presente nella tabella delle tabelle/viste modificate
                        'se non c'è la si aggiunge per segnalare che è cambiata qualcosa nella struttura della tabella, chiave primaria, colonne, indici o chiavi esterne
                        Dim dtbStructureRow As DataRow = dstChanges.TablesViews.Rows.Find(dtbNewRow(idKey))

                        ' A changed column, index or key lists its table as Modified. In the
                        ' second pass dstNew is the reference set, so a dropped table is found
                        ' there.
                        If dtbStructureRow Is Nothing Then
                            Dim dtbSourceRow As DataRow = dstNew.TablesViews.Rows.Find(dtbNewRow(idKey))
                            dtbStructureRow = dstChanges.TablesViews.Rows.Add(dtbSourceRow.ItemArray)
                            dtbStructureRow("Status") = FdStructure.ModifiedStatus
                        End If
                        If dtbOld.TableName = dstChanges.TablesViews.TableName Then
                            dtbStructureRow("Status") = dtbNewRow("Status")
                        End If
                    End If

                    ' TablesViews rows were already added above.
                    If dtbOld.TableName <> dstChanges.TablesViews.TableName Then
                        dstChanges.Tables(dtbOld.TableName).Rows.Add(dtbNewRow.ItemArray)
                    End If
                Next
            End If

            Return blnChanges
        End Function

#End Region

#Region "Read"

        ''' <summary>
        ''' Restriction values follow the rowset's restriction order. Nothing means no filter on
        ''' that position.
        ''' </summary>
        Private Shared Sub SchemaReader(connection As OleDb.OleDbConnection, TypeGuid As Guid, array() As Object, dataTable As DataTable)
            Dim dtbSchema As DataTable

            Try
                dtbSchema = connection.GetOleDbSchemaTable(TypeGuid, array)
            Catch ex As Exception
                ' Only the message is kept; the inner exception and its stack trace are lost.
                Throw New ApplicationException(ex.Message)
            End Try

            ' The table is renamed so Merge maps it onto the same-named typed table.
            dtbSchema.TableName = dataTable.TableName
            ' Provider columns the typed table lacks are dropped. Rows are matched by primary key,
            ' so repeated reads add to one table.
            dataTable.DataSet.Merge(dtbSchema, True, MissingSchemaAction.Ignore)
        End Sub

        Private Shared Sub TypeConverter(dstChanges As FdDBSchema)
            'Modifica la colonna di tipo stringa Data_Type inserendo il nome del tipo di dato
            ColumnsTypeConverter(dstChanges.Columns)

            'Modifica la colonna Collation cambiando il valore numerico in una stringa
            IndexesTypeConverter(dstChanges.Indexes)

            ProceduresTypeConverter(dstChanges.Stored_Procedure)
        End Sub

        Private Shared Sub ColumnsTypeConverter(dtbColumns As FdDBSchema.ColumnsDataTable)
            Dim dbtype As System.Data.OleDb.OleDbType

            For Each row As FdDBSchema.ColumnsRow In dtbColumns.Rows
                ' Data_Type holds the OleDbType code as text and is replaced by a name in place.
                dbtype = CInt(row.Data_Type)

                Select Case dbtype
                    Case OleDb.OleDbType.Char
                        ' Column_Flags bits: 16 is fixed length, 128 is long, 512 is row version.
                        ' For example, Char with 16 gives "char", with 128 gives "text", and with
                        ' neither gives "varchar".
                        If ((row.Column_Flags) And 16) <> 0 Then                  'FixedLength
                            row.Data_Type = OleDb.OleDbType.Char.ToString.ToLower
                        ElseIf ((row.Column_Flags) And 128) <> 0 Then    'LongVarChar
                            row.Data_Type = "text"
                        Else
                            row.Data_Type = OleDb.OleDbType.VarChar.ToString.ToLower
                        End If
                    Case OleDb.OleDbType.WChar
                        If ((row.Column_Flags) And 16) <> 0 Then
                            row.Data_Type = "nchar"
                        ElseIf ((row.Column_Flags) And 128) <> 0 Then
                            row.Data_Type = "ntext"
                        Else
                            row.Data_Type = "nvarchar"
                        End If
                    Case OleDb.OleDbType.Binary
                        If ((row.Column_Flags) And 512) <> 0 Then                 'RowVersion
                            row.Data_Type = "timestamp"
                        ElseIf ((row.Column_Flags) And 128) <> 0 Then
                            row.Data_Type = "image"
                        ElseIf ((row.Column_Flags) And 16) <> 0 Then
                            row.Data_Type = OleDb.OleDbType.Binary.ToString.ToLower
                        Else
                            row.Data_Type = OleDb.OleDbType.VarBinary.ToString.ToLower
                        End If

                    Case OleDb.OleDbType.Numeric
                        row.Data_Type = OleDb.OleDbType.Numeric.ToString.ToLower + "/decimal"

                    Case Else
                        ' Other codes use the lower-case enum name, for example 3 gives "integer".
                        row.Data_Type = [Enum].GetName(GetType(System.Data.OleDb.OleDbType), dbtype).ToLower
                End Select
            Next

        End Sub

        Private Shared Sub IndexesTypeConverter(dtbIndexes As FdDBSchema.IndexesDataTable)
            For Each row As FdDBSchema.IndexesRow In dtbIndexes.Rows
                ' Collation may be null. Type is converted unconditionally.
                If Not row.IsCollationNull Then row.Collation = CType(row.Collation, SortOrder).ToString
                row.Type = CType(row.Type, IndexTypes).ToString
            Next
        End Sub

        Private Shared Sub ProceduresTypeConverter(dtbprocedures As FdDBSchema.Stored_ProcedureDataTable)
            For Each row As FdDBSchema.Stored_ProcedureRow In dtbprocedures.Rows
                row.Procedure_Type = CType(row.Procedure_Type, ProcedureTypes).ToString
            Next
        End Sub

        'Legge la struttura attuale del database indicato e lo confronta con quella memorizzata nel database riferimento.
        'Se non è indicato il connectionstring sarà ricavato dalle configurazioni generali del gestionale.
        Public Shared Function IsModified(xmlFileName As String, oledbConnection As OleDb.OleDbConnection, Optional connectionClose As Boolean = False) As Boolean
            Return IsModified(xmlFileName, oledbConnection, Nothing, connectionClose)
        End Function

        Public Shared Function IsModified(oledbConnection As OleDb.OleDbConnection, Optional connectionClose As Boolean = False) As Boolean
            Return IsModified(oledbConnection, Nothing, connectionClose)
        End Function

        Public Shared Function IsModified(oledbConnection As OleDb.OleDbConnection, dsChanges As FdDBSchema, Optional connectionClose As Boolean = False) As Boolean
            Dim builder As New StringBuilder

            FdEnterpriseSettings.Read()
            ' Builds <ScriptsSql>\<database>.DB\Struttura.xml, for example
            ' ...\Sales.DB\Struttura.xml.
            builder.Append(FdEnterprise.GetDirectoryPath(FdEnv.Directories.ScriptsSql))
            builder.Append(IO.Path.DirectorySeparatorChar)
            builder.Append(oledbConnection.Database)
            builder.Append(System.Type.Delimiter)
            builder.Append("DB")
            builder.Append(IO.Path.DirectorySeparatorChar)
            builder.Append(StructureDatabaseFileName)

            builder.Append("." & FdIO.FileExtension.xml.ToString)

            Return IsModified(builder.ToString(), oledbConnection, dsChanges, connectionClose)
        End Function

        Public Shared Function IsModified(xmlFileName As String, oledbConnection As OleDb.OleDbConnection, dsChanges As FdDBSchema, Optional connectionClose As Boolean = False) As Boolean
            Dim dsVersion As New FdDBSchema

            ' A missing reference file raises an exception instead of reporting no change.
            If IO.File.Exists(xmlFileName.ToString) Then
                dsVersion.ReadXml(xmlFileName.ToString())

                ' The connection is opened only if needed. It is closed only when connectionClose
                ' is True and Read succeeded.
                If oledbConnection.State <> ConnectionState.Open Then oledbConnection.Open()
                Dim dsCurrent As FdDBSchema = Read(oledbConnection)
                If connectionClose Then oledbConnection.Close()

                If dsChanges IsNot Nothing Then
                    ' Clearing keeps results of earlier calls from mixing in.
                    dsChanges.Clear()
                    IsModified = DataSetCompare(dsVersion, dsCurrent, dsChanges)
                    ' Codes are turned into names only after comparing, so the comparison uses raw
                    ' codes.
                    TypeConverter(dsChanges)
                Else
                    IsModified = DataSetCompare(dsVersion, dsCurrent, Nothing)
                End If
            Else
                Throw New ApplicationException(String.Format("Il file {0} contenente la struttura di riferimento è inesistente.", xmlFileName.ToString))
            End If
        End Function

        'Legge la strettura attuale del Db 
        'Il risultato è restituito in un dataset
        Public Shared Function Read(connection As OleDb.OleDbConnection) As FdDBSchema
            Dim ds As New FdDBSchema()

            'Legge le Tabelle/Viste e popola la prima tabella del Dataset
            SchemaReader(connection, OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"}, ds.TablesViews)
            ' Views are merged into the same table after base tables.
            SchemaReader(connection, OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "VIEW"}, ds.TablesViews)

            'Legge le colonne delle tutte le tabelle e popola la Tabella Columns del Dataset
            'Legge gli indici per tutte le tabelle e popola la tabella Indexes del dataset
            Dim dtbTableView As FdDBSchema.TablesViewsRow

            ' Columns, indexes and primary keys take three provider calls per table or view.
            For Each dtbTableView In ds.TablesViews.Rows
                SchemaReader(connection, OleDb.OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, dtbTableView.Table_Name, Nothing}, ds.Columns)
                ' The table name is the fifth index restriction.
                SchemaReader(connection, OleDb.OleDbSchemaGuid.Indexes, New Object() {Nothing, Nothing, Nothing, Nothing, dtbTableView.Table_Name}, ds.Indexes)

                SchemaReader(connection, OleDb.OleDbSchemaGuid.Primary_Keys, New Object() {Nothing, Nothing, dtbTableView.Table_Name}, ds.PrimaryKey)
            Next

            'Legge le stored procedures e popola la tabella Stored_Procedure del dataset
            SchemaReader(connection, OleDb.OleDbSchemaGuid.Procedures, New Object() {Nothing, Nothing, Nothing, Nothing}, ds.Stored_Procedure)

            'Legge le chiavi esterne e le popola nella tabella Foreingh_Keys del dataset
            SchemaReader(connection, OleDb.OleDbSchemaGuid.Foreign_Keys, New Object() {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}, ds.Foreingh_Keys)

            'Legge i vincoli
            SchemaReader(connection, OleDb.OleDbSchemaGuid.Check_Constraints, New Object() {Nothing, Nothing, Nothing}, ds.Check_Constraints)

            Return ds
        End Function

#End Region

    End Class

End Namespace
