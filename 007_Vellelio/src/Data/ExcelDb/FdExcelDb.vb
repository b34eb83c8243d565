Imports System.Data
Imports System.Data.OleDb

Namespace Data.ExcelDb
    ''' <summary>
    ''' Treats one Excel 8.0 workbook as a database over a single Jet OLE DB connection. Each public
    ''' method opens and closes that connection itself, so calls must not overlap. After Dispose the
    ''' connection is Nothing and the instance cannot be used.
    ''' </summary>
    Public Class FdExcelDb
        Implements IDisposable

        Private _Connection As OleDbConnection
        Private _FilePath As String

        ''' <summary>
        ''' Costruttore
        ''' </summary>
        ''' <param name="filePath">Percorso del file Excel</param>
        ''' <param name="headers">Indica se la prima riga è di intestazione</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal filePath As String, ByVal headers As Boolean)
            ' The Extended Properties value holds its own semicolon, so it is wrapped in double
            ' quotes. For example, "book.xls" with headers gives
            ' Provider=Microsoft.Jet.OLEDB.4.0;Data Source=book.xls;Extended Properties="Excel
            ' 8.0;HDR=Yes";
            Dim connectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;"
            connectionString += "Data Source=" & filePath & ";"
            ' HDR=Yes makes the first row supply the column names. With HDR=No the provider names
            ' the columns itself.
            connectionString += "Extended Properties=""Excel 8.0;HDR="
            If (headers) Then
                connectionString += "Yes"
            Else
                connectionString += "No"
            End If

            connectionString += """;"

            _Connection = New OleDbConnection(connectionString)
            _FilePath = filePath
        End Sub

        ''' <summary>
        ''' Percorso file
        ''' </summary>
        Public ReadOnly Property FilePath() As String
            Get
                Return _FilePath
            End Get
        End Property

        ''' <summary>
        ''' Crea un foglio di lavoro
        ''' </summary>
        ''' <param name="sheetName">Nome del foglio</param>
        ''' <param name="view">DataView che rappresenta lo schema (normalmente è vuota)</param>
        ''' <remarks></remarks>
        Public Sub CreateSheet(ByVal sheetName As String, ByVal view As DataView)
            ' Only the schema of view.Table is used and no rows are written. The name here has no
            ' "$", unlike insert, update and select. For example, Id Int32 and Name String give
            ' CREATE TABLE [S] ([Id] INTEGER, [Name] TEXT(255)).
            Dim command As New OleDbCommand()
            command.Connection = _Connection
            command.CommandText = "CREATE TABLE [" & sheetName & "]"

            'Crea la definizione dei campi
            command.CommandText += " ("
            For i As Integer = 0 To view.Table.Columns.Count - 1
                command.CommandText += "[" & view.Table.Columns(i).ColumnName
                command.CommandText += "] "
                command.CommandText += GetExcelType(view.Table.Columns(i).DataType, view.Table.Columns(i).MaxLength)
                If i < view.Table.Columns.Count - 1 Then
                    command.CommandText += ", "
                End If
            Next
            command.CommandText += ")"

            Try
                _Connection.Open()

                'Crea il foglio di lavoro
                command.ExecuteNonQuery()

            Catch exp As Exception
                Throw New FdExcelDbException("Errore durante la creazione del foglio " & sheetName & " nel file " & _FilePath, exp)

            Finally
                ' Close only when Open succeeded. A failed Open leaves the connection closed.
                If _Connection.State = ConnectionState.Open Then
                    _Connection.Close()

                End If

            End Try
        End Sub

        ''' <summary>
        ''' Aggiorna un foglio di lavoro
        ''' </summary>
        ''' <param name="sheetName">Nome del foglio</param>
        ''' <param name="view">DataView che rappresenta i dati da inserire o aggiornare</param>
        ''' <remarks></remarks>
        Public Sub UpdateSheet(ByVal sheetName As String, ByVal view As DataView)
            ' Only Added and Modified rows are written. There is no DeleteCommand, so deleted rows
            ' are never removed from the sheet.
            Dim adapter As New OleDbDataAdapter()
            Dim insertCommand As OleDbCommand = Nothing
            Dim updateCommand As OleDbCommand = Nothing
            Dim transaction As OleDbTransaction = Nothing

            Try
                ' The commands are built before Open, so an error while building them never leaves
                ' the connection open.
                insertCommand = GetInsertCommand(sheetName, view.Table)
                updateCommand = GetUpdateCommand(sheetName, view.Table)

                _Connection.Open()
                ' All rows go in one transaction, so any failed row rolls back every row of this
                ' call.
                transaction = _Connection.BeginTransaction()

                insertCommand.Transaction = transaction
                updateCommand.Transaction = transaction

                adapter.InsertCommand = insertCommand
                adapter.UpdateCommand = updateCommand

                ' GetChanges returns a copy, and the adapter accepts changes only on that copy.
                ' This is why the original table needs its own AcceptChanges.
                Dim changes As DataTable = view.Table.GetChanges(DataRowState.Added Or DataRowState.Modified)
                If changes IsNot Nothing Then
                    adapter.Update(changes)
                End If

                transaction.Commit()
                ' This runs only after Commit. On failure the table keeps its pending changes and
                ' the same call can be repeated.
                view.Table.AcceptChanges()

            Catch exp As Exception
                If transaction IsNot Nothing Then
                    transaction.Rollback()

                End If

                Throw New FdExcelDbException("Errore durante l'aggiornamento del foglio " & sheetName & " nel file " & _FilePath, exp)

            Finally
                If _Connection.State = ConnectionState.Open Then
                    _Connection.Close()

                End If

                adapter.Dispose()
                adapter = Nothing

                If insertCommand IsNot Nothing Then
                    insertCommand.Dispose()
                    insertCommand = Nothing

                End If

                If updateCommand IsNot Nothing Then
                    updateCommand.Dispose()
                    updateCommand = Nothing

                End If

            End Try
        End Sub

        ''' <summary>
        ''' Indica se un foglio esiste
        ''' </summary>
        ''' <param name="sheetName">Nome del foglio</param>
        Public Function ExistsSheet(ByVal sheetName As String) As Boolean
            ' Jet lists worksheets as tables whose names end in "$". The restriction order is
            ' catalog, schema, table name, table type.
            Dim sheets As Integer = _
                Me.GetSchema(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, sheetName & "$", "TABLE"}).Rows.Count

            ' True only for exactly one match.
            Return sheets = 1
        End Function

        ''' <summary>
        ''' Carica un foglio
        ''' </summary>
        ''' <param name="sheetName">Nome del foglio</param>
        ''' <param name="table">DataTable dove saranno caricati i dati (NB: conterrà solo i dati, lo schema deve essere impostato esternamente)</param>
        ''' <remarks></remarks>
        Public Function LoadSheet(ByVal sheetName As String, ByVal table As DataTable) As Integer
            ' The table is cleared before Fill, so its earlier rows are lost even when the read
            ' fails. The schema must already be set by the caller.
            Dim adapter As OleDbDataAdapter = Nothing
            Dim selectCommand As OleDbCommand = Nothing
            Dim rows As Integer

            Try
                selectCommand = GetSelectCommand(sheetName, table.TableName)
                adapter = New OleDbDataAdapter(selectCommand)

                table.Clear()
                ' Fill opens the closed connection and closes it again itself. It returns the
                ' number of rows added.
                rows = adapter.Fill(table)

            Catch exp As Exception
                Throw New FdExcelDbException("Errore durante la lettura del foglio " & sheetName & " del file " & _FilePath, exp)

            Finally
                If adapter IsNot Nothing Then
                    adapter.Dispose()
                    adapter = Nothing

                End If

                If selectCommand IsNot Nothing Then
                    selectCommand.Dispose()
                    selectCommand = Nothing

                End If

            End Try
            Return rows
        End Function

        ''' <summary>
        ''' Legge lo schema del file
        ''' </summary>
        ''' <param name="schema">Schema da leggere</param>
        ''' <param name="restrictions">Vincoli</param>
        ''' <returns>DataTable con lo schema</returns>
        ''' <remarks></remarks>
        Public Function GetSchema(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            Try
                Dim schemaTable As DataTable

                _Connection.Open()

                ' Four Nothing entries put no filter on the catalog, schema, table name or table
                ' type.
                If restrictions Is Nothing Then
                    restrictions = New Object() {Nothing, Nothing, Nothing, Nothing}
                End If

                ' The Finally block still closes the connection before the caller gets the table,
                ' which is disconnected data.
                schemaTable = _Connection.GetOleDbSchemaTable(schema, restrictions)

                Return schemaTable
            Catch exp As Exception
                Throw New FdExcelDbException("Errore durante lettura schema del file " & _FilePath, exp)

            Finally
                If _Connection.State = ConnectionState.Open Then
                    _Connection.Close()

                End If

            End Try
        End Function

        ''' <summary>
        ''' Cancella il file
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub DeleteFile()
            Try
                ' A missing file is not an error.
                If System.IO.File.Exists(_FilePath) Then
                    System.IO.File.Delete(_FilePath)

                End If

            Catch exp As Exception
                Throw New FdExcelDbException("Errore durante eliminazione file " & _FilePath, exp)

            End Try
        End Sub

        ''' <summary>
        ''' Comando usato dal data adapter per fare gli inserimenti
        ''' </summary>
        ''' <param name="sheetName">Nome del foglio</param>
        ''' <param name="table">DataTable di riferimento</param>
        Private Function GetInsertCommand(ByVal sheetName As String, ByVal table As DataTable) As OleDbCommand
            Dim command As OleDbCommand
            Dim columns As String
            Dim values As String

            command = New OleDbCommand()
            command.Connection = _Connection
            columns = ""
            values = ""

            ' OLE DB uses positional "?" markers, so parameters must be added in the same order as
            ' the columns. For example, Id and Name give INSERT INTO [S$] ([Id], [Name]) VALUES
            ' (?, ?).
            For i As Integer = 0 To table.Columns.Count - 1
                columns += "[" & table.Columns(i).ColumnName & "]"
                values += "?"
                command.Parameters.Add(GetParameter(table.Columns(i)))

                If i < table.Columns.Count - 1 Then
                    columns += ", "
                    values += ", "

                End If
            Next

            'Testatina
            command.CommandText = "INSERT INTO [" & sheetName & "$]"
            'Colonne da inserire
            command.CommandText += " (" & columns & ")"
            'Valori
            command.CommandText += " VALUES (" & values & ")"

            ' Nothing from the command is written back into the DataRow.
            command.UpdatedRowSource = UpdateRowSource.None
            Return command
        End Function

        ''' <summary>
        ''' Comando usato dal data adapter per fare gli aggiornamenti
        ''' </summary>
        ''' <param name="sheetName">Nome del foglio</param>
        ''' <param name="table">DataTable di riferimento</param>
        Private Function GetUpdateCommand(ByVal sheetName As String, ByVal table As DataTable) As OleDbCommand
            Dim command As OleDbCommand
            Dim columns As String
            Dim where As String

            command = New OleDbCommand()
            command.Connection = _Connection
            columns = ""
            where = ""

            ' The SET parameters are added first and the WHERE parameters after them, which
            ' matches the order of the "?" markers.
            For i As Integer = 0 To table.Columns.Count - 1
                columns += "[" & table.Columns(i).ColumnName & "]=?"
                command.Parameters.Add(GetParameter(table.Columns(i)))

                If i < table.Columns.Count - 1 Then
                    columns += ", "

                End If
            Next

            Dim columnsChiavi() As DataColumn
            ' Without a primary key every column goes in the WHERE, so a row is found by all its
            ' old values. For example, Id and Name give UPDATE [S$] SET [Id]=?, [Name]=? WHERE
            ' ((? = 1 AND [Id] IS NULL) OR [Id]=?) AND ((? = 1 AND [Name] IS NULL) OR [Name]=?).
            If table.PrimaryKey.Length > 0 Then
                columnsChiavi = table.PrimaryKey
            Else
                ReDim columnsChiavi(table.Columns.Count - 1)
                table.Columns.CopyTo(columnsChiavi, 0)
            End If

            For i As Integer = 0 To columnsChiavi.Length - 1
                where += "((? = 1 AND [" & columnsChiavi(i).ColumnName & "] IS NULL) OR [" & columnsChiavi(i).ColumnName & "]=?)"
                With command.Parameters.Add(GetParameter(columnsChiavi(i)))
                    .OleDbType = OleDbType.Integer
                    .SourceVersion = DataRowVersion.Original
                    .SourceColumnNullMapping = True

                End With
                With command.Parameters.Add(GetParameter(columnsChiavi(i)))
                    ' The original values locate the row as it was loaded, even when the key
                    ' itself was changed.
                    .SourceVersion = DataRowVersion.Original

                End With

                If i < columnsChiavi.Length - 1 Then
                    where += " AND "

                End If
            Next

            'Testatina
            command.CommandText = "UPDATE [" & sheetName & "$]"
            'Colonne da cambiare
            command.CommandText += " SET " & columns
            'Where
            command.CommandText += " WHERE " & where

            command.UpdatedRowSource = UpdateRowSource.None
            Return command
        End Function

        ''' <summary>
        ''' Comando usato per leggere i dati dal foglio
        ''' </summary>
        ''' <param name="sheetName">Nome del foglio</param>
        ''' <param name="tableName">Nome della tabella di riferimento</param>
        Private Function GetSelectCommand(ByVal sheetName As String, ByVal tableName As String) As OleDbCommand
            Dim command As OleDbCommand

            command = New OleDbCommand()
            command.Connection = _Connection

            'Tabella su cui leggere i dati
            command.CommandText = "SELECT * FROM [" & sheetName & "$]"
            If tableName <> "" Then
                command.CommandText += " AS [" & tableName & "]"
            End If
            Return command
        End Function

        ''' <summary>
        ''' Parameter
        ''' </summary>
        ''' <param name="column">Column</param>
        Private Function GetParameter(ByVal column As DataColumn) As OleDbParameter
            Dim parameter As New OleDbParameter()
            parameter.ParameterName = column.ColumnName

            ' This mapping must stay in step with GetExcelType. Any type not listed is sent as
            ' VarWChar.
            Dim type As OleDbType
            If column.DataType Is GetType(Int32) Then
                type = OleDbType.Integer
            ElseIf column.DataType Is GetType(Double) Then
                type = OleDbType.Double
            ElseIf column.DataType Is GetType(Decimal) Then
                type = OleDbType.Currency
            ElseIf column.DataType Is GetType(Date) Then
                type = OleDbType.Date
            Else
                type = OleDbType.VarWChar
            End If
            parameter.OleDbType = type

            ' SourceColumn ties each positional parameter to the DataRow value that the adapter
            ' copies in.
            parameter.SourceColumn = column.ColumnName
            Return parameter
        End Function

        ''' <summary>
        ''' Restituisce il tipo ADO associato al tipo managed
        ''' </summary>
        ''' <param name="managedType">Tipo managed</param>
        ''' <param name="size">Dimensione</param>
        Private Function GetExcelType(ByVal managedType As Type, ByVal size As Integer) As String
            If managedType Is GetType(Int32) Then
                Return "INTEGER"
            ElseIf managedType Is GetType(Double) Then
                Return "FLOAT"
            ElseIf managedType Is GetType(Decimal) Then
                Return "CURRENCY"
            ElseIf managedType Is GetType(Date) Then
                Return "DATE"
            Else
                ' MaxLength -1 is DataColumn's value for no limit, and it becomes TEXT(255). For
                ' example, MaxLength 40 gives TEXT(40).
                If size = -1 Then
                    size = 255
                End If
                Return "TEXT(" & size.ToString() & ")"
            End If
        End Function


#Region " IDisposable implementation"

        Private _IsDisposed As Boolean = False

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Chiama il metodo Dispose di questa istanza
            Dispose(True)
            ' Notifica al GC di non richiamare il finalizzatore in quanto Dispose ha esguito tutte le operazioni necessarie
            System.GC.SuppressFinalize(Me)

        End Sub

        ''' <summary>
        ''' No finalizer is declared, so disposing is always True here. The flag makes a second
        ''' Dispose do nothing.
        ''' </summary>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me._IsDisposed Then
                If disposing Then
                    ' Pulisci le risorso utilizzate
                    _Connection.Dispose()
                    _Connection = Nothing

                End If

            End If

            Me._IsDisposed = True
        End Sub

#End Region

    End Class

End Namespace
