' Stand-in for Microsoft SQL Server (see README, "Stand-ins"): one client connection. It answers
' pre-login (no encryption) and login (a SQL login is a PostgreSQL role with the same password), then
' runs SQL batches, RPC calls (sp_executesql with typed parameters) and transaction-manager requests
' on its own PostgreSQL connection to the database of the same name, and sends the results back as
' SQL Server does: rows, row counts, browse-mode key information, errors.
Imports System.Globalization
Imports System.IO
Imports System.Net.Sockets
Imports Npgsql
Imports NpgsqlTypes

''' <summary>
''' Reads one TDS message at a time and answers it before reading the next, so the requests of a
''' session never overlap. Most replies collect their tokens in _out and go out together when Flush
''' runs; PreLogin writes its reply directly. Batches are parsed into statements that run one after
''' another, each translated to PostgreSQL and run through RunPg. The transaction count, the
''' savepoint names and the SET flags stay on the session from one request to the next until a
''' reset. _inProc marks work done for an RPC or a procedure call, so that its statement results end
''' with DONEINPROC and the caller writes the closing DONEPROC.
''' </summary>
Friend Class Session
    Private ReadOnly _server As ServerConfig
    Private _tds As TdsPacketStream
    Private _out As New TdsWriter
    Private _pg As NpgsqlConnection
    Private _database As String
    Private _loginDatabase As String
    Private _login As String
    Private _password As String
    Private _appName As String = ""
    Private _tranCount As Integer
    Private _tranId As Long
    Private _fmtOnly As Boolean
    Private _browse As Boolean
    Private _noCount As Boolean
    Private _rowCount As Long
    Private _lastError As Integer
    Private _inProc As Boolean
    Private Shared _nextTranId As Long
    Private _spid As Integer

    Public Sub New(server As ServerConfig)
        _server = server
    End Sub

#Region " Connection "

    Public Sub Run(client As TcpClient)
        Try
            client.NoDelay = True
            _tds = New TdsPacketStream(client.GetStream())
            Do
                Dim type, status As Byte
                Dim message = _tds.ReadMessage(type, status)
                If message Is Nothing Then Exit Do
                Select Case type
                    Case &H12
                        PreLogin()
                    Case &H10
                        If Not Login(message) Then Exit Do
                    Case 1, 3, 14
                        ' Both reset bits lead to the same reset here, and that reset rolls back
                        ' an open transaction. In SQL Server the bit &H10 (reset, but skip the
                        ' transaction) keeps the transaction of the pooled connection open.
                        If (status And &H18) <> 0 Then ResetConnection()
                        Try
                            If type = 1 Then
                                Dim r As New TdsReader(message)
                                r.SkipAllHeaders()
                                ExecuteBatch(r.Chars((message.Length - r.Position) \ 2))
                            ElseIf type = 3 Then
                                Rpc(message)
                            Else
                                TransactionRequest(message)
                            End If
                        Catch ex As TSqlException
                            WriteError(ex)
                            _out.Done(&HFD, TdsWriter.DoneError, 0, 0)
                        Catch ex As PostgresException
                            WriteError(Errors.FromPostgres(ex))
                            _out.Done(&HFD, TdsWriter.DoneError, 0, 0)
                        Catch ex As Exception When Not TypeOf ex Is IOException AndAlso Not TypeOf ex Is SocketException
                            ' A fault of the stand-in reaches the client as an error, not as a dropped connection.
                            Console.Error.WriteLine("session " & _spid & ": " & ex.ToString())
                            WriteError(New TSqlException(50000, "SQL Server stand-in: " & ex.Message, 16))
                            _out.Done(&HFD, TdsWriter.DoneError, 0, 0)
                        End Try
                        Flush()
                    Case 6
                        ' A request runs to its end before the next message is read, so an
                        ' attention only arrives between requests and this acknowledgement cancels
                        ' nothing. SQL Server stops the running request when an attention arrives.
                        _out.Done(&HFD, TdsWriter.DoneAttention, 0, 0)
                        Flush()
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As Exception
            Console.Error.WriteLine("session " & _spid & ": " & ex.ToString())
        Finally
            If _pg IsNot Nothing Then _pg.Dispose()
            client.Close()
        End Try
    End Sub

    Private Sub Flush()
        _tds.WriteMessage(4, _out.ToArray())
        _out = New TdsWriter
    End Sub

    Private Sub PreLogin()
        ' VERSION, ENCRYPTION = not supported, INSTOPT, THREADID, MARS = off
        Dim options As (Token As Byte, Data As Byte())() = {
            (0, New Byte() {15, 0, &H7, &HD0, 0, 0}), (1, New Byte() {2}), (2, New Byte() {0}), (3, New Byte() {}), (4, New Byte() {0})}
        Dim ms As New MemoryStream
        Dim offset = options.Length * 5 + 1
        For Each o In options
            ms.WriteByte(o.Token)
            ms.WriteByte(CByte(offset >> 8)) : ms.WriteByte(CByte(offset And 255))
            ms.WriteByte(CByte(o.Data.Length >> 8)) : ms.WriteByte(CByte(o.Data.Length And 255))
            offset += o.Data.Length
        Next
        ms.WriteByte(&HFF)
        For Each o In options
            ms.Write(o.Data, 0, o.Data.Length)
        Next
        _tds.WriteMessage(4, ms.ToArray())
    End Sub

    Private Function Login(message As Byte()) As Boolean
        Dim r As New TdsReader(message)
        Dim field = Function(offset As Integer) As String
                        r.Position = offset
                        Dim start = r.U16(), length = r.U16()
                        r.Position = start
                        Return r.Chars(length)
                    End Function
        r.Position = 8
        Dim packetSize = r.I32()
        _login = field(40)
        r.Position = 44
        Dim pwStart = r.U16(), pwLength = r.U16()
        r.Position = pwStart
        Dim pw = r.Bytes(pwLength * 2)
        For i = 0 To pw.Length - 1
            Dim b = pw(i) Xor &HA5
            pw(i) = CByte(((b << 4) And &HF0) Or (b >> 4))
        Next
        _password = System.Text.Encoding.Unicode.GetString(pw)
        _appName = field(48)
        Dim database = field(68)
        If database = "" Then database = "master"
        Try
            Dim actual = _server.FindDatabase(database)
            If actual Is Nothing Then
                Throw New TSqlException(4060, "Cannot open database """ & database & """ requested by the login. The login failed.", 11)
            End If
            Connect(actual)
        Catch ex As PostgresException When ex.SqlState = "28P01" OrElse ex.SqlState = "28000"
            LoginFailed()
            Return False
        Catch ex As Exception When TypeOf ex Is NpgsqlException OrElse TypeOf ex Is PostgresException
            Console.Error.WriteLine("login of " & _login & ": " & ex.Message)
            LoginFailed()
            Return False
        Catch ex As TSqlException
            WriteError(ex)
            If ex.Number <> 4060 Then WriteError(New TSqlException(18456, "Login failed for user '" & _login & "'.", 14))
            _out.Done(&HFD, TdsWriter.DoneError, 0, 0)
            Flush()
            Return False
        End Try
        _loginDatabase = _database
        _out.EnvChange(1, _database, "master")
        _out.Message(False, 5701, 2, 0, "Changed database context to '" & _database & "'.", _server.Name, "", 1)
        _out.EnvChangeBytes(7, TdsWriter.Collation, New Byte() {})
        _out.EnvChange(2, "us_english", "")
        _out.LoginAck("SQL Server stand-in")
        Dim size = Math.Max(512, Math.Min(32767, If(packetSize = 0, 4096, packetSize)))
        _out.EnvChange(4, size.ToString(CultureInfo.InvariantCulture), "4096")
        _out.Done(&HFD, 0, 0, 0)
        Flush()
        _tds.PacketSize = size
        Return True
    End Function

    Private Sub LoginFailed()
        _out.Message(True, 18456, 1, 14, "Login failed for user '" & _login & "'.", _server.Name, "", 1)
        _out.Done(&HFD, TdsWriter.DoneError, 0, 0)
        Flush()
    End Sub

    ''' <summary>Opens the PostgreSQL connection of this session to a database (the login's credentials).</summary>
    Private Sub Connect(database As String)
        Dim pg As New NpgsqlConnection(_server.ConnectionString(database, _login, _password, _appName))
        pg.Open()
        If _pg IsNot Nothing Then _pg.Dispose()
        _pg = pg
        _database = database
        _spid = pg.ProcessID
    End Sub

    ''' <summary>A pooled client connection is handed to a new user: back to the state after login.</summary>
    Private Sub ResetConnection()
        If _tranCount > 0 Then
            PgExecute("ROLLBACK")
            _tranCount = 0
        End If
        _fmtOnly = False
        _browse = False
        _noCount = False
        If _database <> _loginDatabase Then
            Connect(_loginDatabase)
        Else
            PgExecute("SET DateStyle = 'ISO, DMY'")
        End If
    End Sub

    ''' <summary>For loading schema scripts: a session on a database, without a client.</summary>
    Public Sub OpenForScript(database As String, login As String, password As String)
        _login = login
        _password = password
        _appName = "schema script"
        Connect(database)
        _loginDatabase = database
    End Sub

    Public Sub DiscardOutput()
        _out = New TdsWriter
    End Sub

    Public Sub CloseScript()
        If _pg IsNot Nothing Then _pg.Dispose()
    End Sub

#End Region

#Region " Requests "

    ''' <summary>Runs a T-SQL batch; the tokens go to the response. Returns the error, if one stopped it.</summary>
    Public Function ExecuteBatch(sql As String, Optional variables As Dictionary(Of String, TSqlVariable) = Nothing) As TSqlException
        Dim ctx As New BatchContext With {.Sql = sql, .Variables = If(variables, New Dictionary(Of String, TSqlVariable)(StringComparer.OrdinalIgnoreCase))}
        Dim failure As TSqlException = Nothing
        Try
            ' Any error ends the whole batch here. SQL Server goes on with the next statement
            ' after a statement-terminating error, such as a constraint violation, so in this stub
            ' the later statements of a batch that fails early are never run.
            RunList(TSqlParser.Parse(sql), ctx)
        Catch ex As TSqlException
            failure = ex
        Catch ex As PostgresException
            failure = Errors.FromPostgres(ex)
        Catch ex As ReturnSignal
        Catch ex As BreakSignal
        Catch ex As Exception When TypeOf ex Is NpgsqlException OrElse TypeOf ex Is NotSupportedException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
            failure = New TSqlException(50000, ex.Message)
        End Try
        ' SET FMTONLY ON holds for the batch (or sp_executesql) that sets it: SqlClient sends the
        ' SchemaOnly query of SqlCommandBuilder as "SET FMTONLY ON;SELECT ..." and its reset only as a
        ' prefix of its next text batch, so the UPDATE/DELETE the builder's commands then send by RPC
        ' would be skipped.
        _fmtOnly = False
        If failure IsNot Nothing Then
            WriteError(failure)
            ' @@ERROR only changes here, at the end of a batch, so inside a batch it still gives
            ' the number left by the previous batch. SQL Server sets @@ERROR after every
            ' statement, and to 0 after each one that succeeds.
            _lastError = failure.Number
        Else
            _lastError = 0
        End If
        If Not _inProc Then _out.Done(&HFD, If(failure IsNot Nothing, TdsWriter.DoneError, 0), 0, 0)
        Return failure
    End Function

    Private Sub Rpc(message As Byte())
        Dim r As New TdsReader(message)
        r.SkipAllHeaders()
        Dim nameLength = r.U16()
        Dim procName As String
        If nameLength = &HFFFF Then
            Dim id = r.U16()
            ' Only procedure id 10 (sp_executesql) is mapped. The other ids that SQL Server serves
            ' by number, such as the sp_cursor and sp_prepare family, are looked up here as a
            ' stored procedure named '#' followed by the number.
            procName = If(id = 10, "sp_executesql", "#" & id)
        Else
            procName = r.Chars(nameLength)
        End If
        r.U16() ' option flags
        Dim args As New List(Of (Name As String, Output As Boolean, Type As TdsTypeInfo, Value As Object))
        While Not r.AtEnd
            Dim name = r.BVarChar()
            Dim status = r.U8()
            Dim type = r.TypeInfo()
            args.Add((name, (status And 1) <> 0, type, r.Value(type)))
        End While
        If procName.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim sql = CStr(args(0).Value)
            Dim vars As New Dictionary(Of String, TSqlVariable)(StringComparer.OrdinalIgnoreCase)
            Dim declared = If(args.Count > 1 AndAlso TypeOf args(1).Value Is String, ParseParameterDeclarations(CStr(args(1).Value)), New List(Of TSqlVariable))
            For i = 2 To args.Count - 1
                Dim a = args(i)
                Dim v = If(a.Name <> "", declared.FirstOrDefault(Function(d) d.Name.Equals(a.Name, StringComparison.OrdinalIgnoreCase)),
                           If(i - 2 < declared.Count, declared(i - 2), Nothing))
                If v Is Nothing Then v = New TSqlVariable With {.Name = a.Name, .Type = TSqlType.FromTds(a.Type)}
                v.Value = a.Value
                vars(v.Name) = v
            Next
            _inProc = True
            Dim failure = ExecuteBatch(sql, vars)
            _inProc = False
            If failure Is Nothing Then _out.ReturnStatus(0)
            _out.Done(&HFE, If(failure IsNot Nothing, TdsWriter.DoneError, 0), 0, 0)
        Else
            CallProcedure(procName, args)
        End If
    End Sub

    ''' <summary>RPC of a stored procedure: its results, RETURN value, OUTPUT parameters, DONEPROC.</summary>
    Private Sub CallProcedure(procName As String, args As List(Of (Name As String, Output As Boolean, Type As TdsTypeInfo, Value As Object)))
        Dim name = procName.Split("."c).Last().Trim("["c, "]"c)
        _inProc = True
        Try
            Dim definition = LoadProcedure(name)
            If definition Is Nothing Then Throw New TSqlException(2812, "Could not find stored procedure '" & procName & "'.", 16, 62)
            Dim result = RunProcedure(name, definition, args.Select(Function(a) (a.Name, a.Value)).ToList())
            _out.ReturnStatus(result.Status)
            For i = 0 To args.Count - 1
                If Not args(i).Output Then Continue For
                Dim v As TSqlVariable = Nothing
                If args(i).Name = "" OrElse Not result.Variables.TryGetValue(args(i).Name, v) Then
                    If i < definition.Parameters.Count Then v = result.Variables(definition.Parameters(i).Name)
                End If
                If v IsNot Nothing Then _out.ReturnValue(i, v.Name, ColumnTypes.ForVariable(v.Type), v.Value)
            Next
            _out.Done(&HFE, 0, 0, 0)
        Catch ex As TSqlException
            WriteError(ex)
            _out.Done(&HFE, TdsWriter.DoneError, 0, 0)
        Catch ex As PostgresException
            WriteError(Errors.FromPostgres(ex))
            _out.Done(&HFE, TdsWriter.DoneError, 0, 0)
        Finally
            _inProc = False
        End Try
    End Sub

    Private Shared Function ParseParameterDeclarations(text As String) As List(Of TSqlVariable)
        Dim result As New List(Of TSqlVariable)
        Dim t = TSqlLexer.Tokenize(text)
        Dim i = 0
        While i < t.Count
            If t(i).Kind <> TokKind.Var Then
                i += 1
                Continue While
            End If
            Dim name = t(i).Value
            i += 1
            If t(i).IsWord("AS") Then i += 1
            Dim type = TSqlType.Read(t, i, False)
            Dim output = False
            While i < t.Count AndAlso Not t(i).IsOp(",")
                If t(i).IsWord("OUTPUT", "OUT") Then output = True
                i += 1
            End While
            result.Add(New TSqlVariable With {.Name = name, .Type = type, .IsOutput = output})
        End While
        Return result
    End Function

    Private Sub TransactionRequest(message As Byte())
        Dim r As New TdsReader(message)
        r.SkipAllHeaders()
        Dim request = r.U16()
        Select Case request
            Case 5
                Dim isolation = r.U8()
                SetIsolation(isolation)
                BeginTransaction()
            Case 7
                r.BVarChar()
                CommitTransaction()
            Case 8
                Dim name = r.BVarChar()
                RollbackTransaction(name)
            Case 9
                SaveTransaction(r.BVarChar())
            Case Else
                ' Only the begin, commit, rollback and save requests are served. The other
                ' transaction-manager requests of TDS, such as getting the DTC address,
                ' propagating or promoting a transaction, are answered with error 3971 instead.
                Throw New TSqlException(3971, "The server failed to resume the transaction (request " & request & " is not supported).")
        End Select
        _out.Done(&HFD, 0, 0, 0)
    End Sub

    Private Sub SetIsolation(level As Integer)
        Dim name As String = Nothing
        Select Case level
            ' Level 0 (no change) keeps the current setting. READ UNCOMMITTED gets READ COMMITTED
            ' and SNAPSHOT gets REPEATABLE READ, so the dirty reads that SQL Server allows at READ
            ' UNCOMMITTED never happen here.
            Case 1, 2 : name = "READ COMMITTED"
            Case 3 : name = "REPEATABLE READ"
            Case 4 : name = "SERIALIZABLE"
            Case 5 : name = "REPEATABLE READ"
        End Select
        If name IsNot Nothing Then PgExecute("SET SESSION CHARACTERISTICS AS TRANSACTION ISOLATION LEVEL " & name)
    End Sub

#End Region

#Region " Transactions "

    Private Sub BeginTransaction()
        If _tranCount = 0 Then
            PgExecute("BEGIN")
            _tranId = Threading.Interlocked.Increment(_nextTranId)
            _out.EnvChangeBytes(8, BitConverter.GetBytes(_tranId), New Byte() {})
        End If
        _tranCount += 1
    End Sub

    Private Sub CommitTransaction()
        If _tranCount = 0 Then Throw New TSqlException(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        _tranCount -= 1
        If _tranCount = 0 Then
            Try
                PgExecute("COMMIT")
            Finally
                _out.EnvChangeBytes(9, New Byte() {}, BitConverter.GetBytes(_tranId))
            End Try
        End If
    End Sub

    Private Sub RollbackTransaction(name As String)
        ' A name that is not a savepoint of this session rolls back the whole transaction,
        ' whatever the name is. SQL Server accepts only the name of the outermost transaction or
        ' of a savepoint; for any other name it raises error 6401 and rolls back nothing.
        If name <> "" AndAlso _tranCount > 0 AndAlso _savepoints.Contains(name) Then
            PgExecute("ROLLBACK TO SAVEPOINT " & TSqlTranslator.Quote(name))
            Return
        End If
        If _tranCount = 0 Then Throw New TSqlException(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        _tranCount = 0
        _savepoints.Clear()
        PgExecute("ROLLBACK")
        Catalog.Changed()
        _out.EnvChangeBytes(10, New Byte() {}, BitConverter.GetBytes(_tranId))
    End Sub

    Private ReadOnly _savepoints As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    Private Sub SaveTransaction(name As String)
        If _tranCount = 0 Then Throw New TSqlException(628, "Cannot issue SAVE TRANSACTION when there is no active transaction.")
        PgExecute("SAVEPOINT " & TSqlTranslator.Quote(name))
        _savepoints.Add(name)
    End Sub

#End Region

#Region " Statements "

    Private Class BatchContext
        Public Variables As Dictionary(Of String, TSqlVariable)
        Public Sql As String
    End Class

    Private Class ReturnSignal
        Inherits Exception
        Public Value As Integer
    End Class

    Private Class BreakSignal
        Inherits Exception
        Public IsContinue As Boolean
    End Class

    Private Sub RunList(statements As List(Of TSqlStatement), ctx As BatchContext)
        For Each s In statements
            RunStatement(s, ctx)
        Next
    End Sub

    Private Function NewTranslator(ctx As BatchContext) As TSqlTranslator
        Return New TSqlTranslator(Catalog.Names(_database, _pg), _database,
                                  Function(name) If(ctx.Variables.ContainsKey(name), ctx.Variables(name), Nothing),
                                  AddressOf SystemValue)
    End Function

    Private Function SystemValue(name As String) As Object
        Select Case name.ToUpperInvariant()
            ' @@ROWCOUNT only changes with the queries and DML run through RunQuery. SET, DECLARE,
            ' IF and the other statements leave it as it was, whereas SQL Server resets it after
            ' such statements (to 1 after SET @v = ..., to 0 after DECLARE).
            Case "@@ROWCOUNT" : Return CInt(_rowCount)
            Case "@@TRANCOUNT" : Return _tranCount
            Case "@@ERROR" : Return _lastError
            Case "@@SPID" : Return _spid
            Case "@@SERVERNAME" : Return _server.Name
            Case "@@VERSION" : Return "SQL Server stand-in 15.0.2000 over PostgreSQL"
        End Select
        Return Nothing
    End Function

    Private Sub RunStatement(s As TSqlStatement, ctx As BatchContext)
        If s.Block IsNot Nothing Then
            RunList(s.Block, ctx)
            Return
        End If
        If s.Condition IsNot Nothing Then
            Dim cond As New List(Of Tok) From {New Tok(TokKind.Word, "CASE"), New Tok(TokKind.Word, "WHEN")}
            cond.AddRange(s.Condition)
            cond.AddRange({New Tok(TokKind.Word, "THEN"), New Tok(TokKind.Num, "1"), New Tok(TokKind.Word, "ELSE"), New Tok(TokKind.Num, "0"), New Tok(TokKind.Word, "END")})
            If s.IsLoop Then
                While CInt(EvaluateExpression(cond, ctx)) = 1
                    Try
                        RunList(s.ThenPart, ctx)
                    Catch ex As BreakSignal
                        If Not ex.IsContinue Then Exit While
                    End Try
                End While
                Return
            End If
            If CInt(EvaluateExpression(cond, ctx)) = 1 Then
                RunList(s.ThenPart, ctx)
            ElseIf s.ElsePart IsNot Nothing Then
                RunList(s.ElsePart, ctx)
            End If
            Return
        End If
        Select Case s.Keyword
            Case "SET" : RunSet(s, ctx)
            Case "DECLARE" : RunDeclare(s, ctx)
            Case "USE" : UseDatabase(s.Tokens(1).Value)
            Case "BEGIN" : BeginTransaction()
            Case "COMMIT" : CommitTransaction()
            Case "ROLLBACK" : RollbackTransaction(If(s.Tokens.Count > 2, s.Tokens(2).Value, ""))
            Case "SAVE" : SaveTransaction(s.Tokens(2).Value)
            Case "EXEC", "EXECUTE" : RunExec(s, ctx)
            Case "PRINT"
                Dim text = EvaluateExpression(s.Tokens.GetRange(1, s.Tokens.Count - 1), ctx)
                _out.Message(False, 0, 1, 0, Convert.ToString(text, CultureInfo.InvariantCulture), _server.Name, "", 1)
            Case "RAISERROR" : RunRaiserror(s, ctx)
            Case "RETURN"
                Dim value = If(s.Tokens.Count > 1, EvaluateExpression(s.Tokens.GetRange(1, s.Tokens.Count - 1), ctx), 0)
                Throw New ReturnSignal With {.Value = If(TypeOf value Is DBNull, 0, Convert.ToInt32(value, CultureInfo.InvariantCulture))}
            Case "BREAK", "CONTINUE" : Throw New BreakSignal With {.IsContinue = s.Keyword = "CONTINUE"}
            Case "CREATE"
                Select Case s.Word(1)
                    Case "DATABASE" : CreateDatabase(s.Tokens(2).Value)
                    Case "LOGIN" : LoginStatement("sys.create_login", s, ctx)
                    Case "TABLE"
                        RunDdl(Ddl.CreateTable(s.Tokens), ctx)
                        SaveDefaultNames(s)
                        SaveColumnTypes(s)
                    Case "VIEW"
                        RunDdl(Ddl.Clean(s.Tokens), ctx)
                        SaveModule(s, "V", ctx)
                    Case "PROC", "PROCEDURE" : SaveModule(s, "P", ctx)
                    Case "TRIGGER" : CreateTrigger(s)
                    Case Else : RunDdl(Ddl.Clean(s.Tokens), ctx)
                End Select
            Case "ALTER"
                Select Case s.Word(1)
                    Case "LOGIN" : LoginStatement("sys.alter_login_password", s, ctx)
                    Case "TABLE"
                        For Each part In Ddl.AlterTable(s.Tokens)
                            RunDdl(part, ctx)
                        Next
                        SaveDefaultNames(s)
                        SaveColumnTypes(s)
                    Case "VIEW"
                        Dim t = Ddl.Clean(s.Tokens)
                        t(0) = New Tok(TokKind.Op, "CREATE OR REPLACE")
                        RunDdl(t, ctx)
                        SaveModule(s, "V", ctx)
                    Case "PROC", "PROCEDURE" : SaveModule(s, "P", ctx)
                    Case "DATABASE" : AlterDatabase(s)
                    Case Else : Throw New TSqlException(102, "Incorrect syntax near '" & s.Tokens(1).Value & "' (not supported by the stand-in).", 15)
                End Select
            Case "DROP"
                If s.Word(1) = "DATABASE" Then
                    DropDatabase(s.Tokens(2).Value)
                ElseIf s.Word(1) = "LOGIN" Then
                    LoginStatement("sys.drop_login", s, ctx)
                ElseIf s.Word(1) = "PROC" OrElse s.Word(1) = "PROCEDURE" Then
                    DropModule(s, "P")
                ElseIf s.Word(1) = "TRIGGER" Then
                    DropTriggers(s)
                ElseIf s.Word(1) = "VIEW" Then
                    RunDdl(Ddl.Drop(s.Tokens), ctx)
                    DropModule(s, "V")
                Else
                    RunDdl(Ddl.Drop(s.Tokens), ctx)
                End If
            Case "ENABLE", "DISABLE" : EnableTriggers(s)
            Case "SELECT", "INSERT", "UPDATE", "DELETE", "TRUNCATE", "WITH"
                RunQuery(s.Tokens, ctx)
            Case "KILL"
                Dim tr As New Translation With {.Sql = "SELECT pg_terminate_backend($1)"}
                tr.Params.Add(New PgParam With {.Value = Integer.Parse(s.Tokens(1).Value, CultureInfo.InvariantCulture), .Type = NpgsqlDbType.Integer})
                RunPg(tr, False)
            Case Else
                Throw New TSqlException(102, "Incorrect syntax near '" & If(s.Tokens.Count > 0, s.Tokens(0).Value, "") & "'.", 15)
        End Select
    End Sub

    Private Function EvaluateExpression(expression As List(Of Tok), ctx As BatchContext) As Object
        Dim tr = NewTranslator(ctx).TranslateExpression(expression)
        Dim result = RunPg(tr, False)
        If result.Rows.Count = 0 Then Return DBNull.Value
        Return result.Rows(0)(0)
    End Function

    Private Sub RunSet(s As TSqlStatement, ctx As BatchContext)
        Dim t = s.Tokens
        If t.Count > 2 AndAlso t(1).Kind = TokKind.Var Then
            Dim v = FindVariable(ctx, t(1).Value)
            Dim op = t(2).Value
            Dim expr = t.GetRange(3, t.Count - 3)
            If op.Length = 2 Then
                ' SET @v += x
                expr.InsertRange(0, {t(1), New Tok(TokKind.Op, op.Substring(0, 1)), New Tok(TokKind.Op, "(")})
                expr.Add(New Tok(TokKind.Op, ")"))
            End If
            v.Value = EvaluateAs(expr, v.Type, ctx)
            Return
        End If
        Dim optionName = s.Word(1)
        Dim onOff = s.Word(t.Count - 1)
        Select Case optionName
            Case "NOCOUNT" : _noCount = onOff = "ON"
            Case "FMTONLY" : _fmtOnly = onOff = "ON"
            Case "NO_BROWSETABLE" : _browse = onOff = "ON"
            Case "DATEFORMAT"
                Dim order = t(2).Value.ToUpperInvariant()
                Dim style = If(order.StartsWith("D"), "DMY", If(order.StartsWith("Y"), "YMD", "MDY"))
                PgExecute("SET DateStyle = 'ISO, " & style & "'")
            Case "LANGUAGE"
                Dim language = t(2).Value.ToLowerInvariant()
                PgExecute("SET DateStyle = 'ISO, " & If(language = "us_english" OrElse language = "english", "MDY", "DMY") & "'")
            Case "TRANSACTION"
                Dim level = String.Join(" ", t.Skip(4).Select(Function(x) x.Value.ToUpperInvariant()))
                SetIsolation(If(level = "READ UNCOMMITTED", 1, If(level = "READ COMMITTED", 2, If(level = "REPEATABLE READ", 3, If(level = "SNAPSHOT", 5, 4)))))
            Case "ANSI_NULLS", "ANSI_PADDING", "ANSI_WARNINGS", "ANSI_NULL_DFLT_ON", "QUOTED_IDENTIFIER", "ARITHABORT",
                 "CONCAT_NULL_YIELDS_NULL", "NUMERIC_ROUNDABORT", "XACT_ABORT", "TEXTSIZE", "IDENTITY_INSERT",
                 "IMPLICIT_TRANSACTIONS", "CURSOR_CLOSE_ON_COMMIT", "LOCK_TIMEOUT", "DEADLOCK_PRIORITY", "DATEFIRST"
                ' Settings with the PostgreSQL behaviour already (or, for IDENTITY_INSERT, identity columns that take given values).
            Case Else
                Throw New TSqlException(195, "'" & optionName & "' is not a recognized SET option.", 15)
        End Select
    End Sub

    Private Function FindVariable(ctx As BatchContext, name As String) As TSqlVariable
        Dim v As TSqlVariable = Nothing
        If Not ctx.Variables.TryGetValue(name, v) Then Throw New TSqlException(137, "Must declare the scalar variable """ & name & """.", 15, 2)
        Return v
    End Function

    Private Function EvaluateAs(expression As List(Of Tok), type As TSqlType, ctx As BatchContext) As Object
        Dim cast As New List(Of Tok) From {New Tok(TokKind.Word, "CAST"), New Tok(TokKind.Op, "("), New Tok(TokKind.Op, "(")}
        cast.AddRange(expression)
        cast.AddRange({New Tok(TokKind.Op, ")"), New Tok(TokKind.Op, "AS"), New Tok(TokKind.Op, type.Cast), New Tok(TokKind.Op, ")")})
        Return EvaluateExpression(cast, ctx)
    End Function

    Private Sub RunDeclare(s As TSqlStatement, ctx As BatchContext)
        Dim t = s.Tokens
        Dim i = 1
        While i < t.Count
            Dim name = t(i).Value
            i += 1
            If i < t.Count AndAlso t(i).IsWord("AS") Then i += 1
            If t(i).IsWord("TABLE", "CURSOR") Then Throw New TSqlException(102, "DECLARE " & t(i).Value & " is not supported by the stand-in.")
            Dim v As New TSqlVariable With {.Name = name, .Type = TSqlType.Read(t, i, False)}
            ctx.Variables(name) = v
            If i < t.Count AndAlso t(i).IsOp("=") Then
                Dim start = i + 1
                Dim depth = 0
                i = start
                While i < t.Count AndAlso Not (depth = 0 AndAlso t(i).IsOp(","))
                    If t(i).IsOp("(") Then depth += 1
                    If t(i).IsOp(")") Then depth -= 1
                    i += 1
                End While
                v.Value = EvaluateAs(t.GetRange(start, i - start), v.Type, ctx)
            End If
            If i < t.Count AndAlso t(i).IsOp(",") Then i += 1
        End While
    End Sub

    Private Sub RunRaiserror(s As TSqlStatement, ctx As BatchContext)
        Dim t = s.Tokens
        Dim close = t.FindLastIndex(Function(x) x.IsOp(")"))
        Dim args = SplitTopLevel(t.GetRange(2, close - 2))
        Dim message = Convert.ToString(EvaluateExpression(args(0), ctx), CultureInfo.InvariantCulture)
        Dim severity = If(args.Count > 1, CInt(EvaluateExpression(args(1), ctx)), 16)
        Dim state = If(args.Count > 2, CInt(EvaluateExpression(args(2), ctx)), 1)
        ' Severity above 10 throws, which ends the batch through ExecuteBatch; in SQL Server,
        ' RAISERROR with severity 11 to 18 only sends the error, and the batch goes on. Arguments
        ' after the state are ignored, so %d and %s in the message are not replaced as SQL Server
        ' replaces them.
        If severity > 10 Then Throw New TSqlException(50000, message, severity, state)
        _out.Message(False, 50000, state, severity, message, _server.Name, "", 1)
    End Sub

    Private Shared Function SplitTopLevel(t As List(Of Tok)) As List(Of List(Of Tok))
        Dim parts As New List(Of List(Of Tok)) From {New List(Of Tok)}
        Dim depth = 0
        For Each x In t
            If x.IsOp("(") Then depth += 1
            If x.IsOp(")") Then depth -= 1
            If depth = 0 AndAlso x.IsOp(",") Then
                parts.Add(New List(Of Tok))
            Else
                parts(parts.Count - 1).Add(x)
            End If
        Next
        Return parts
    End Function

    Private Sub RunExec(s As TSqlStatement, ctx As BatchContext)
        Dim t = s.Tokens
        If t.Count > 1 AndAlso t(1).IsOp("(") Then
            ' EXEC ('...') / EXEC (@sql)
            Dim sql = Convert.ToString(EvaluateExpression(t.GetRange(2, t.Count - 3), ctx), CultureInfo.InvariantCulture)
            RunNested(sql, Nothing)
            Return
        End If
        Dim p = 1
        Dim returnVariable As TSqlVariable = Nothing
        If t(p).Kind = TokKind.Var AndAlso p + 1 < t.Count AndAlso t(p + 1).IsOp("=") Then
            returnVariable = FindVariable(ctx, t(p).Value)
            p += 2
        End If
        Dim nameParts As New List(Of String) From {t(p).Value}
        p += 1
        While p + 1 < t.Count AndAlso t(p).IsOp(".")
            If t(p + 1).IsOp(".") Then
                p += 1
            Else
                nameParts.Add(t(p + 1).Value)
                p += 2
            End If
        End While
        If nameParts.Count = 3 AndAlso Not nameParts(0).Equals(_database, StringComparison.OrdinalIgnoreCase) Then
            ' [db].dbo.proc: run in that database, then come back
            Dim target = _server.FindDatabase(nameParts(0))
            If target Is Nothing Then Throw New TSqlException(911, "Database '" & nameParts(0) & "' does not exist. Make sure that the name is entered correctly.")
            If _tranCount > 0 Then Throw New TSqlException(3906, "A procedure of another database inside a transaction is not supported by the stand-in.")
            Dim home = _database
            Dim local As New List(Of Tok)(t)
            local.RemoveRange(If(returnVariable IsNot Nothing, 3, 1), p - If(returnVariable IsNot Nothing, 3, 1) - 1)
            Connect(target)
            Try
                RunExec(New TSqlStatement With {.Tokens = local}, ctx)
            Finally
                Connect(home)
            End Try
            Return
        End If
        Dim procName = nameParts(nameParts.Count - 1)
        ' Arguments: [@name =] value [OUTPUT]
        Dim args As New List(Of (Name As String, Tokens As List(Of Tok), Output As Boolean))
        If p < t.Count Then
            For Each arg In SplitTopLevel(t.GetRange(p, t.Count - p))
                Dim output = arg.Count > 0 AndAlso arg(arg.Count - 1).IsWord("OUTPUT", "OUT")
                If output Then arg.RemoveAt(arg.Count - 1)
                If arg.Count > 2 AndAlso arg(0).Kind = TokKind.Var AndAlso arg(1).IsOp("=") Then
                    args.Add((arg(0).Value, arg.GetRange(2, arg.Count - 2), output))
                Else
                    args.Add((Nothing, arg, output))
                End If
            Next
        End If
        Dim argument = Function(name As String, position As Integer) As Object
                           Dim a = args.FirstOrDefault(Function(x) name.Equals(x.Name, StringComparison.OrdinalIgnoreCase))
                           If a.Tokens Is Nothing Then
                               If position >= args.Count OrElse args(position).Name IsNot Nothing Then Return Nothing
                               a = args(position)
                           End If
                           Return EvaluateExpression(a.Tokens, ctx)
                       End Function
        Dim text = Function(name As String, position As Integer) As String
                       Dim v = argument(name, position)
                       Return If(v Is Nothing OrElse TypeOf v Is DBNull, Nothing, Convert.ToString(v, CultureInfo.InvariantCulture))
                   End Function
        Select Case procName.ToLowerInvariant()
            Case "sp_msforeachtable"
                Dim command = text("@command1", 0)
                Dim replaceChar = If(text("@replacechar", 1), "?")
                Dim tables As New List(Of String)
                ' Only tables of schema dbo, ordinary or partitioned, are visited, and only
                ' @command1 and @replacechar are read. SQL Server's procedure visits the user
                ' tables of every schema and also takes @command2, @command3, @whereand and the
                ' pre- and post-commands.
                Using cmd As New NpgsqlCommand("SELECT c.relname FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace WHERE n.nspname = 'dbo' AND c.relkind IN ('r', 'p') ORDER BY c.relname", _pg)
                    Using r = cmd.ExecuteReader()
                        While r.Read()
                            tables.Add(r.GetString(0))
                        End While
                    End Using
                End Using
                For Each table In tables
                    RunNested(command.Replace(replaceChar, "[dbo].[" & table.Replace("]", "]]") & "]"), Nothing)
                Next
            Case "sp_msforeachdb"
                Dim command = text("@command1", 0)
                Dim replaceChar = If(text("@replacechar", 1), "?")
                Dim databases As New List(Of String)
                ' The list is the PostgreSQL databases that accept connections, are not templates
                ' and are not named postgres. SQL Server's procedure also visits master, model,
                ' msdb and tempdb.
                Using cmd As New NpgsqlCommand("SELECT datname FROM pg_database WHERE datallowconn AND NOT datistemplate AND datname <> 'postgres' ORDER BY datname", _pg)
                    Using r = cmd.ExecuteReader()
                        While r.Read()
                            databases.Add(r.GetString(0))
                        End While
                    End Using
                End Using
                For Each database In databases
                    RunNested(command.Replace(replaceChar, database), Nothing)
                Next
            Case "sp_executesql"
                Dim vars As New Dictionary(Of String, TSqlVariable)(StringComparer.OrdinalIgnoreCase)
                If args.Count > 1 Then
                    Dim declared = ParseParameterDeclarations(text("@params", 1))
                    For k = 0 To declared.Count - 1
                        declared(k).Value = If(argument(declared(k).Name, k + 2), DBNull.Value)
                        vars(declared(k).Name) = declared(k)
                    Next
                End If
                RunNested(text("@stmt", 0), vars)
            Case "sp_rename"
                Rename(text("@objname", 0), text("@newname", 1), If(text("@objtype", 2), ""))
            Case Else
                Dim definition = LoadProcedure(procName)
                If definition Is Nothing Then Throw New TSqlException(2812, "Could not find stored procedure '" & procName & "'.", 16, 62)
                Dim values As New List(Of (Name As String, Value As Object))
                For Each a In args
                    values.Add((a.Name, EvaluateExpression(a.Tokens, ctx)))
                Next
                Dim result = RunProcedure(procName, definition, values)
                For k = 0 To args.Count - 1
                    Dim a = args(k)
                    If Not a.Output OrElse a.Tokens.Count <> 1 OrElse a.Tokens(0).Kind <> TokKind.Var Then Continue For
                    Dim parameter = If(a.Name IsNot Nothing, definition.Parameters.FirstOrDefault(Function(x) x.Name.Equals(a.Name, StringComparison.OrdinalIgnoreCase)),
                                       If(k < definition.Parameters.Count, definition.Parameters(k), Nothing))
                    If parameter IsNot Nothing Then FindVariable(ctx, a.Tokens(0).Value).Value = result.Variables(parameter.Name).Value
                Next
                If returnVariable IsNot Nothing Then returnVariable.Value = result.Status
        End Select
    End Sub

    Private Sub RunNested(sql As String, variables As Dictionary(Of String, TSqlVariable))
        RunList(TSqlParser.Parse(sql), New BatchContext With {.Sql = sql,
                .Variables = If(variables, New Dictionary(Of String, TSqlVariable)(StringComparer.OrdinalIgnoreCase))})
    End Sub

    ''' <summary>sp_rename 'table', 'new' | 'table.column', 'new', 'COLUMN' | 'object', 'new', 'OBJECT'/'INDEX'</summary>
    Private Sub Rename(objectName As String, newName As String, objectType As String)
        Dim parts = objectName.Split("."c).Select(Function(x) x.Trim("["c, "]"c)).Where(Function(x) Not x.Equals("dbo", StringComparison.OrdinalIgnoreCase)).ToList()
        Dim names = Catalog.Names(_database, _pg)
        Dim actual = Function(name As String) As String
                         Dim rel As RelationNames = Nothing
                         Return If(names.Relations.TryGetValue(name.ToLowerInvariant(), rel), rel.Name, name)
                     End Function
        Dim sql As String
        Select Case objectType.ToUpperInvariant()
            Case "COLUMN"
                Dim table = actual(parts(0))
                Dim rel As RelationNames = Nothing
                Dim column = parts(1)
                If names.Relations.TryGetValue(table.ToLowerInvariant(), rel) AndAlso rel.Columns.ContainsKey(column.ToLowerInvariant()) Then column = rel.Columns(column.ToLowerInvariant())
                sql = "ALTER TABLE dbo." & TSqlTranslator.Quote(table) & " RENAME COLUMN " & TSqlTranslator.Quote(column) & " TO " & TSqlTranslator.Quote(newName)
            Case "INDEX"
                sql = "ALTER INDEX dbo." & TSqlTranslator.Quote(parts(parts.Count - 1)) & " RENAME TO " & TSqlTranslator.Quote(newName)
            Case Else
                Dim name = parts(parts.Count - 1)
                If names.Relations.ContainsKey(name.ToLowerInvariant()) Then
                    Dim rel = names.Relations(name.ToLowerInvariant())
                    sql = "ALTER " & If(IsView(rel.Name), "VIEW", "TABLE") & " dbo." & TSqlTranslator.Quote(rel.Name) & " RENAME TO " & TSqlTranslator.Quote(newName)
                Else
                    sql = "SELECT sys.rename_constraint($1, $2)"
                End If
        End Select
        Dim tr As New Translation With {.Sql = sql}
        If sql.Contains("$1") Then
            tr.Params.Add(New PgParam With {.Value = parts(parts.Count - 1), .Type = NpgsqlDbType.Text})
            tr.Params.Add(New PgParam With {.Value = newName, .Type = NpgsqlDbType.Text})
        End If
        RunPg(tr, False)
        Catalog.Changed()
    End Sub

    Private Function IsView(name As String) As Boolean
        Using cmd As New NpgsqlCommand("SELECT relkind = 'v' FROM pg_class WHERE oid = to_regclass($1)", _pg)
            cmd.Parameters.Add(New NpgsqlParameter With {.Value = "dbo." & TSqlTranslator.Quote(name), .NpgsqlDbType = NpgsqlDbType.Text})
            Return CBool(If(cmd.ExecuteScalar(), False))
        End Using
    End Function

    Private Sub LoginStatement(functionName As String, s As TSqlStatement, ctx As BatchContext)
        ' CREATE LOGIN [x] WITH PASSWORD = 'p', ALTER LOGIN [x] WITH PASSWORD = 'p', DROP LOGIN [x]
        Dim t = s.Tokens
        Dim login = t(2).Value
        Dim args As New List(Of PgParam) From {New PgParam With {.Value = login, .Type = NpgsqlDbType.Text}}
        If functionName <> "sys.drop_login" Then
            Dim i = t.FindIndex(Function(x) x.IsWord("PASSWORD"))
            If i < 0 OrElse i + 2 >= t.Count Then Throw New TSqlException(102, "Incorrect syntax near 'LOGIN'.", 15)
            args.Add(New PgParam With {.Value = Convert.ToString(EvaluateExpression(New List(Of Tok) From {t(i + 2)}, ctx), CultureInfo.InvariantCulture), .Type = NpgsqlDbType.Text})
        End If
        Dim tr As New Translation With {.Sql = "SELECT " & functionName & "(" & String.Join(", ", args.Select(Function(a, k) "$" & (k + 1))) & ")"}
        tr.Params.AddRange(args)
        RunPg(tr, False)
    End Sub

    ''' <summary>ALTER DATABASE [x] SET AUTO_... : PostgreSQL keeps statistics and files by itself (autovacuum),
    ''' so these options are accepted as they are.</summary>
    Private Sub AlterDatabase(s As TSqlStatement)
        If _server.FindDatabase(s.Tokens(2).Value) Is Nothing Then Throw New TSqlException(911, "Database '" & s.Tokens(2).Value & "' does not exist. Make sure that the name is entered correctly.")
        Dim options As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "AUTO_CLOSE", "AUTO_CREATE_STATISTICS", "AUTO_UPDATE_STATISTICS", "AUTO_SHRINK", "AUTO_UPDATE_STATISTICS_ASYNC"}
        If s.Word(3) <> "SET" OrElse Not options.Contains(s.Word(4)) Then
            Throw New TSqlException(102, "ALTER DATABASE ... " & s.Word(3) & " " & s.Word(4) & " is not supported by the stand-in.", 15)
        End If
    End Sub

    Private Sub CreateDatabase(name As String)
        If _server.FindDatabase(name) IsNot Nothing Then Throw New TSqlException(1801, "Database '" & name & "' already exists. Choose a different database name.")
        If _tranCount > 0 Then Throw New TSqlException(226, "CREATE DATABASE statement not allowed within multi-statement transaction.")
        PgExecute("CREATE DATABASE " & TSqlTranslator.Quote(name))
    End Sub

    Private Sub DropDatabase(name As String)
        Dim actual = _server.FindDatabase(name)
        If actual Is Nothing Then Throw New TSqlException(3701, "Cannot drop the database '" & name & "', because it does not exist or you do not have permission.", 11)
        If actual = _database Then Throw New TSqlException(3702, "Cannot drop database """ & name & """ because it is currently in use.")
        ' WITH (FORCE) ends the other sessions that are connected to that database. SQL Server
        ' refuses with error 3702 while any connection uses the database, but here only this
        ' session's own database is checked.
        PgExecute("DROP DATABASE " & TSqlTranslator.Quote(actual) & " WITH (FORCE)")
    End Sub

    Private Sub UseDatabase(name As String)
        Dim actual = _server.FindDatabase(name)
        If actual Is Nothing Then Throw New TSqlException(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        If actual = _database Then Return
        If _tranCount > 0 Then Throw New TSqlException(3906, "USE of another database inside a transaction is not supported by the stand-in.")
        Dim old = _database
        Connect(actual)
        _out.EnvChange(1, actual, old)
        _out.Message(False, 5701, 1, 0, "Changed database context to '" & actual & "'.", _server.Name, "", 1)
    End Sub

    Private Sub RunDdl(tokens As List(Of Tok), ctx As BatchContext)
        Dim tr = NewTranslator(ctx)
        tr.CreateMode = True
        RunPg(tr.Translate(tokens), False)
        Catalog.Changed()
    End Sub

    ''' <summary>SELECT (with or without @variable assignments), INSERT, UPDATE, DELETE.</summary>
    Private Sub RunQuery(tokens As List(Of Tok), ctx As BatchContext)
        Dim isSelect = tokens(0).IsWord("SELECT") OrElse tokens(0).IsWord("WITH")
        ' SELECT @a = x, @b = y FROM ...: the values of the last row go into the variables.
        Dim targets As New List(Of TSqlVariable)
        If tokens(0).IsWord("SELECT") AndAlso tokens.Count > 2 AndAlso tokens(1).Kind = TokKind.Var AndAlso tokens(2).IsOp("=") Then
            tokens = New List(Of Tok)(tokens)
            Dim depth = 0
            Dim itemStart = True
            Dim i = 1
            While i < tokens.Count
                If tokens(i).IsOp("(") Then depth += 1
                If tokens(i).IsOp(")") Then depth -= 1
                If depth = 0 AndAlso tokens(i).IsWord("FROM", "WHERE", "GROUP", "ORDER", "HAVING", "UNION") Then Exit While
                If itemStart AndAlso tokens(i).Kind = TokKind.Var AndAlso i + 1 < tokens.Count AndAlso tokens(i + 1).IsOp("=") Then
                    targets.Add(FindVariable(ctx, tokens(i).Value))
                    tokens.RemoveRange(i, 2)
                    itemStart = False
                    Continue While
                End If
                itemStart = depth = 0 AndAlso tokens(i).IsOp(",")
                i += 1
            End While
        End If
        If _fmtOnly AndAlso Not isSelect Then Return
        Dim tr = NewTranslator(ctx).Translate(tokens)
        Dim result = RunPg(tr, _fmtOnly AndAlso isSelect AndAlso targets.Count = 0)
        If targets.Count > 0 Then
            If result.Rows.Count > 0 Then
                Dim last = result.Rows(result.Rows.Count - 1)
                For k = 0 To targets.Count - 1
                    targets(k).Value = If(last(k) Is Nothing, DBNull.Value, last(k))
                Next
            End If
            _rowCount = result.Rows.Count
            Return
        End If
        If result.Columns IsNot Nothing Then
            SendRows(result, tr)
            _rowCount = result.Rows.Count
        Else
            _rowCount = result.Affected
            Dim command = If(tokens(0).IsWord("INSERT"), &HC3, If(tokens(0).IsWord("UPDATE"), &HC5, If(tokens(0).IsWord("DELETE"), &HC4, 0)))
            _out.Done(DoneToken, TdsWriter.DoneMore Or If(_noCount, 0, TdsWriter.DoneCount), command, Math.Max(0, result.Affected))
        End If
    End Sub

    Private ReadOnly Property DoneToken As Byte
        Get
            Return CByte(If(_inProc, &HFF, &HFD))
        End Get
    End Property

#End Region

#Region " Views and procedures "

    ''' <summary>A stored procedure as its CREATE PROCEDURE text declares it.</summary>
    Private Class ProcedureDefinition
        Public Text As String
        Public ReadOnly Parameters As New List(Of TSqlVariable)
        Public ReadOnly Defaults As New List(Of List(Of Tok))
        Public Body As List(Of Tok)
    End Class

    Private Shared Function NameEnd(t As List(Of Tok), start As Integer) As Integer
        Dim p = start + 1
        While p + 1 < t.Count AndAlso t(p).IsOp(".")
            p += 2
        End While
        Return p
    End Function

    ''' <summary>The text of the statement, as the batch wrote it.</summary>
    Private Shared Function StatementText(s As TSqlStatement, ctx As BatchContext) As String
        Dim first = s.Tokens(0), last = s.Tokens(s.Tokens.Count - 1)
        Return ctx.Sql.Substring(first.Pos, last.EndPos - first.Pos)
    End Function

    Private Sub SaveDefaultNames(s As TSqlStatement)
        For Each d In Ddl.DefaultNames(s.Tokens)
            Dim tr As New Translation With {.Sql = "SELECT sys.save_default_name($1, $2, $3)"}
            tr.Params.Add(New PgParam With {.Value = d.Table, .Type = NpgsqlDbType.Text})
            tr.Params.Add(New PgParam With {.Value = d.Column, .Type = NpgsqlDbType.Text})
            tr.Params.Add(New PgParam With {.Value = d.Name, .Type = NpgsqlDbType.Text})
            RunPg(tr, False)
        Next
    End Sub

    ''' <summary>The types the columns were declared with and ROWGUIDCOL, which sys.columns gives.</summary>
    Private Sub SaveColumnTypes(s As TSqlStatement)
        Dim types = Ddl.ColumnTypes(s.Tokens)
        If types.Count = 0 Then Return
        Dim tr As New Translation With {.Sql = "SELECT sys.save_column_types($1, $2, $3, $4)"}
        tr.Params.Add(New PgParam With {.Value = types(0).Table, .Type = NpgsqlDbType.Text})
        tr.Params.Add(New PgParam With {.Value = types.Select(Function(c) c.Column).ToArray(), .Type = NpgsqlDbType.Array Or NpgsqlDbType.Text})
        tr.Params.Add(New PgParam With {.Value = types.Select(Function(c) c.Type).ToArray(), .Type = NpgsqlDbType.Array Or NpgsqlDbType.Text})
        tr.Params.Add(New PgParam With {.Value = types.Select(Function(c) c.RowGuidCol).ToArray(), .Type = NpgsqlDbType.Array Or NpgsqlDbType.Boolean})
        RunPg(tr, False)
    End Sub

    Private Sub SaveModule(s As TSqlStatement, type As String, ctx As BatchContext)
        Dim name = s.Tokens(NameEnd(s.Tokens, 2) - 1).Value
        Dim text = StatementText(s, ctx)
        If s.Keyword = "ALTER" Then text = "CREATE" & text.Substring(5)
        Dim tr As New Translation With {.Sql = "SELECT sys.save_module($1, $2, $3, $4)"}
        tr.Params.Add(New PgParam With {.Value = name, .Type = NpgsqlDbType.Text})
        tr.Params.Add(New PgParam With {.Value = type, .Type = NpgsqlDbType.Text})
        tr.Params.Add(New PgParam With {.Value = text, .Type = NpgsqlDbType.Text})
        tr.Params.Add(New PgParam With {.Value = s.Keyword = "ALTER", .Type = NpgsqlDbType.Boolean})
        RunPg(tr, False)
        Catalog.Changed()
    End Sub

    Private Sub DropModule(s As TSqlStatement, type As String)
        For Each item In SplitTopLevel(s.Tokens.GetRange(2, s.Tokens.Count - 2))
            Dim tr As New Translation With {.Sql = "SELECT sys.drop_module($1, $2)"}
            tr.Params.Add(New PgParam With {.Value = item(item.Count - 1).Value, .Type = NpgsqlDbType.Text})
            tr.Params.Add(New PgParam With {.Value = type, .Type = NpgsqlDbType.Text})
            RunPg(tr, False)
        Next
        Catalog.Changed()
    End Sub

    ''' <summary>CREATE TRIGGER [schema.]name ON [schema.]table FOR|AFTER INSERT, UPDATE, DELETE ... AS body: the
    ''' trigger on the table, whose body the stand-in does not run (sys.create_trigger).</summary>
    Private Sub CreateTrigger(s As TSqlStatement)
        Dim t = s.Tokens
        Dim nameEnd = Session.NameEnd(t, 2)
        If nameEnd >= t.Count OrElse Not t(nameEnd).IsWord("ON") Then Throw New TSqlException(102, "Incorrect syntax near 'TRIGGER'.", 15)
        Dim tableEnd = Session.NameEnd(t, nameEnd + 1)
        Dim events As New List(Of String)
        Dim i = tableEnd
        While i < t.Count AndAlso Not t(i).IsWord("AS")
            If t(i).IsWord("INSERT", "UPDATE", "DELETE") Then events.Add(t(i).Value.ToUpperInvariant())
            i += 1
        End While
        Dim tr As New Translation With {.Sql = "SELECT sys.create_trigger($1, $2, $3)"}
        tr.Params.Add(New PgParam With {.Value = t(nameEnd - 1).Value, .Type = NpgsqlDbType.Text})
        tr.Params.Add(New PgParam With {.Value = t(tableEnd - 1).Value, .Type = NpgsqlDbType.Text})
        tr.Params.Add(New PgParam With {.Value = events.ToArray(), .Type = NpgsqlDbType.Array Or NpgsqlDbType.Text})
        RunPg(tr, False)
        Catalog.Changed()
    End Sub

    ''' <summary>DROP TRIGGER [schema.]name, ...: PostgreSQL names the table too (sys.drop_trigger finds it).</summary>
    Private Sub DropTriggers(s As TSqlStatement)
        For Each item In SplitTopLevel(s.Tokens.GetRange(2, s.Tokens.Count - 2))
            Dim tr As New Translation With {.Sql = "SELECT sys.drop_trigger($1)"}
            tr.Params.Add(New PgParam With {.Value = item(item.Count - 1).Value, .Type = NpgsqlDbType.Text})
            RunPg(tr, False)
        Next
        Catalog.Changed()
    End Sub

    ''' <summary>ENABLE|DISABLE TRIGGER [schema.]name, ... ON [schema.]table (sys.enable_trigger).</summary>
    Private Sub EnableTriggers(s As TSqlStatement)
        Dim onAt = s.Tokens.FindIndex(Function(x) x.IsWord("ON"))
        If s.Word(1) <> "TRIGGER" OrElse onAt < 3 OrElse onAt + 1 >= s.Tokens.Count Then Throw New TSqlException(102, "Incorrect syntax near '" & s.Tokens(0).Value & "'.", 15)
        For Each item In SplitTopLevel(s.Tokens.GetRange(2, onAt - 2))
            Dim tr As New Translation With {.Sql = "SELECT sys.enable_trigger($1, $2, $3)"}
            tr.Params.Add(New PgParam With {.Value = item(item.Count - 1).Value, .Type = NpgsqlDbType.Text})
            tr.Params.Add(New PgParam With {.Value = s.Tokens(s.Tokens.Count - 1).Value, .Type = NpgsqlDbType.Text})
            tr.Params.Add(New PgParam With {.Value = s.Keyword = "ENABLE", .Type = NpgsqlDbType.Boolean})
            RunPg(tr, False)
        Next
    End Sub

    Private Function LoadProcedure(name As String) As ProcedureDefinition
        Dim tr As New Translation With {.Sql = "SELECT sys.module_definition($1, 'P')"}
        tr.Params.Add(New PgParam With {.Value = name, .Type = NpgsqlDbType.Text})
        Dim r = RunPg(tr, False)
        If r.Rows.Count = 0 OrElse TypeOf r.Rows(0)(0) Is DBNull Then Return Nothing
        Dim text = CStr(r.Rows(0)(0))
        Dim t = TSqlLexer.Tokenize(text)
        Dim def As New ProcedureDefinition With {.Text = text}
        Dim p = NameEnd(t, 2)
        Dim paren = p < t.Count AndAlso t(p).IsOp("(")
        If paren Then p += 1
        While p < t.Count AndAlso t(p).Kind = TokKind.Var
            Dim v As New TSqlVariable With {.Name = t(p).Value}
            p += 1
            If t(p).IsWord("AS") Then p += 1
            v.Type = TSqlType.Read(t, p, False)
            Dim defaultValue As List(Of Tok) = Nothing
            While p < t.Count AndAlso Not t(p).IsOp(",") AndAlso Not t(p).IsOp(")") AndAlso Not t(p).IsWord("AS", "WITH")
                If t(p).IsOp("=") Then
                    defaultValue = New List(Of Tok)
                    p += 1
                    While p < t.Count AndAlso Not t(p).IsOp(",") AndAlso Not t(p).IsOp(")") AndAlso Not t(p).IsWord("AS", "WITH", "OUT", "OUTPUT", "READONLY")
                        defaultValue.Add(t(p))
                        p += 1
                    End While
                    Continue While
                End If
                If t(p).IsWord("OUT", "OUTPUT") Then v.IsOutput = True
                p += 1
            End While
            def.Parameters.Add(v)
            def.Defaults.Add(defaultValue)
            If p < t.Count AndAlso t(p).IsOp(",") Then p += 1
        End While
        If paren AndAlso p < t.Count AndAlso t(p).IsOp(")") Then p += 1
        While p < t.Count AndAlso Not t(p).IsWord("AS")
            p += 1
        End While
        def.Body = t.GetRange(p + 1, t.Count - p - 1)
        Return def
    End Function

    ''' <summary>Runs a stored procedure with its arguments (by name, or by position when unnamed);
    ''' gives its RETURN value and its parameters as they end.</summary>
    Private Function RunProcedure(name As String, def As ProcedureDefinition, args As List(Of (Name As String, Value As Object))) As (Status As Integer, Variables As Dictionary(Of String, TSqlVariable))
        Dim vars As New Dictionary(Of String, TSqlVariable)(StringComparer.OrdinalIgnoreCase)
        Dim ctx As New BatchContext With {.Variables = vars, .Sql = def.Text}
        For i = 0 To def.Parameters.Count - 1
            Dim prm = def.Parameters(i)
            Dim v As New TSqlVariable With {.Name = prm.Name, .Type = prm.Type, .IsOutput = prm.IsOutput}
            Dim found = args.FindIndex(Function(a) prm.Name.Equals(a.Name, StringComparison.OrdinalIgnoreCase))
            If found < 0 AndAlso i < args.Count AndAlso String.IsNullOrEmpty(args(i).Name) Then found = i
            If found >= 0 Then
                v.Value = If(args(found).Value, DBNull.Value)
            ElseIf def.Defaults(i) IsNot Nothing Then
                v.Value = EvaluateAs(def.Defaults(i), prm.Type, ctx)
            ElseIf Not prm.IsOutput Then
                Throw New TSqlException(201, "Procedure or function '" & name & "' expects parameter '" & prm.Name & "', which was not supplied.", 16, 4)
            End If
            vars(v.Name) = v
        Next
        Dim status = 0
        Dim noCount = _noCount
        Try
            RunList(TSqlParser.Parse(def.Body), ctx)
        Catch ex As ReturnSignal
            status = ex.Value
        Finally
            ' SET NOCOUNT inside a procedure lasts until it returns.
            _noCount = noCount
        End Try
        Return (status, vars)
    End Function

#End Region

#Region " PostgreSQL "

    Private Class PgResult
        Public Columns As IList(Of Npgsql.Schema.NpgsqlDbColumn)
        Public ReadOnly Rows As New List(Of Object())
        Public Affected As Integer
    End Class

    Private Sub PgExecute(sql As String)
        Using cmd As New NpgsqlCommand(sql, _pg)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Runs one translated statement. Inside a transaction a failing statement is undone alone
    ''' (as in SQL Server) through a savepoint.</summary>
    Private Function RunPg(tr As Translation, schemaOnly As Boolean) As PgResult
        Dim textAsText = False
        Do
            Dim savepoint = _tranCount > 0
            If savepoint Then PgExecute("SAVEPOINT tsql_statement")
            Try
                Dim result = RunPgCommand(tr, schemaOnly, textAsText)
                If savepoint Then PgExecute("RELEASE SAVEPOINT tsql_statement")
                Return result
            Catch ex As PostgresException
                If savepoint Then
                    PgExecute("ROLLBACK TO SAVEPOINT tsql_statement")
                    PgExecute("RELEASE SAVEPOINT tsql_statement")
                End If
                ' A text parameter where nothing gives it a type (SELECT @p): sent again as text.
                If ex.SqlState = "42P18" AndAlso Not textAsText AndAlso tr.Params.Any(Function(p) p.Type = NpgsqlDbType.Unknown) Then
                    textAsText = True
                    Continue Do
                End If
                Throw Errors.FromPostgres(ex, tr)
            End Try
        Loop
    End Function

    Private Function RunPgCommand(tr As Translation, schemaOnly As Boolean, textAsText As Boolean) As PgResult
        Dim result As New PgResult
        Using cmd As New NpgsqlCommand(tr.Sql, _pg)
            cmd.CommandTimeout = 0
            For Each p In tr.Params
                Dim type = If(textAsText AndAlso p.Type = NpgsqlDbType.Unknown, NpgsqlDbType.Text, p.Type)
                cmd.Parameters.Add(New NpgsqlParameter With {.Value = If(p.Value, DBNull.Value), .NpgsqlDbType = type})
            Next
            Using r = cmd.ExecuteReader(If(schemaOnly, CommandBehavior.SchemaOnly, CommandBehavior.Default))
                If r.FieldCount > 0 Then
                    result.Columns = r.GetColumnSchema()
                    While r.Read()
                        Dim values(r.FieldCount - 1) As Object
                        For i = 0 To r.FieldCount - 1
                            values(i) = ReadValue(r, i)
                        Next
                        result.Rows.Add(values)
                    End While
                End If
                r.Close()
                result.Affected = r.RecordsAffected
            End Using
        End Using
        Return result
    End Function

    Private Shared Function ReadValue(r As NpgsqlDataReader, i As Integer) As Object
        If r.IsDBNull(i) Then Return DBNull.Value
        Dim v = r.GetValue(i)
        If TypeOf v Is Date AndAlso CDate(v).Kind = DateTimeKind.Utc Then Return CDate(v).ToLocalTime()
        Return v
    End Function

    ''' <summary>COLMETADATA (with TABNAME and COLINFO in browse mode), the rows, DONE.</summary>
    Private Sub SendRows(result As PgResult, tr As Translation)
        Dim oids = result.Columns.Where(Function(c) c.TableOID <> 0).Select(Function(c) c.TableOID)
        Dim info = Catalog.Columns(_database, _pg, oids)
        Dim tables As New List(Of String)
        Dim columns As New List(Of TdsColumn)
        For i = 0 To result.Columns.Count - 1
            Dim pc = result.Columns(i)
            Dim ci As PgColumnInfo = Nothing
            Dim byAttribute As Dictionary(Of Integer, PgColumnInfo) = Nothing
            If pc.TableOID <> 0 AndAlso info.TryGetValue(pc.TableOID, byAttribute) Then byAttribute.TryGetValue(CInt(pc.ColumnAttributeNumber.GetValueOrDefault()), ci)
            Dim name = pc.ColumnName
            If name = "?column?" OrElse (tr.Anonymous IsNot Nothing AndAlso i < tr.Anonymous.Count AndAlso tr.Anonymous(i)) Then name = ""
            Dim c As New TdsColumn With {.Name = name}
            If ci IsNot Nothing Then
                c.Nullable = Not ci.NotNull OrElse result.Rows.Any(Function(r) TypeOf r(i) Is DBNull)
                c.Identity = ci.Identity
                c.Updatable = ci.IsTable AndAlso Not ci.Identity
                c.IsKey = ci.IsKey
                c.BaseColumn = ci.Column
                Dim index = tables.IndexOf(ci.Table)
                If index < 0 Then
                    tables.Add(ci.Table)
                    index = tables.Count - 1
                End If
                c.TableNumber = index + 1
            End If
            ColumnTypes.Describe(c, pc, ci, result.Rows, i)
            columns.Add(c)
        Next
        _out.ColMetadata(columns)
        If _browse Then
            _out.TabName(tables)
            _out.ColInfo(columns)
        End If
        For Each row In result.Rows
            _out.Row(columns, row)
        Next
        _out.Done(DoneToken, TdsWriter.DoneMore Or If(_noCount, 0, TdsWriter.DoneCount), &HC1, result.Rows.Count)
    End Sub

    Private Sub WriteError(ex As TSqlException)
        _out.Message(True, ex.Number, ex.State, ex.Severity, ex.Message, _server.Name, "", 1)
    End Sub

#End Region

End Class
