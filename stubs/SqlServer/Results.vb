' Stand-in for Microsoft SQL Server (see README, "Stand-ins"): PostgreSQL result columns as SQL Server
' column types, and PostgreSQL errors as SQL Server errors (number, severity, message).
Imports System.Globalization
Imports Npgsql
Imports Npgsql.Schema

Friend Module ColumnTypes
    ''' <summary>Sets the TDS type of a result column from its PostgreSQL type (and the T-SQL domain of a
    ''' table column: bit, tinyint, money); converts the buffered values where the type needs it.</summary>
    Public Sub Describe(c As TdsColumn, pc As NpgsqlDbColumn, ci As PgColumnInfo, rows As List(Of Object()), index As Integer)
        Dim domain = If(ci IsNot Nothing, ci.TypeName, "")
        Dim isTableColumn = ci IsNot Nothing
        Select Case pc.TypeOID
            Case 21
                If domain = "bit" Then
                    c.Type = TdsType.BitN : c.Length = 1
                Else
                    c.Type = TdsType.IntN : c.Length = If(domain = "tinyint", 1, 2)
                End If
            Case 23 : c.Type = TdsType.IntN : c.Length = 4
            Case 20, 26
                c.Type = TdsType.IntN : c.Length = 8
                Convert(rows, index, Function(v) System.Convert.ToInt64(v, CultureInfo.InvariantCulture))
                ' COUNT(*) and SUM of int are bigint in PostgreSQL, int in SQL Server.
                If Not isTableColumn AndAlso rows.All(Function(r) TypeOf r(index) Is DBNull OrElse (CLng(r(index)) >= Integer.MinValue AndAlso CLng(r(index)) <= Integer.MaxValue)) Then
                    c.Length = 4
                    Convert(rows, index, Function(v) CInt(CLng(v)))
                End If
            Case 16 : c.Type = TdsType.BitN : c.Length = 1
            Case 700 : c.Type = TdsType.FltN : c.Length = 4
            Case 701 : c.Type = TdsType.FltN : c.Length = 8
            Case 790
                c.Type = TdsType.MoneyN : c.Length = 8
            Case 1700
                If domain = "money" OrElse domain = "smallmoney" Then
                    c.Type = TdsType.MoneyN : c.Length = 8
                Else
                    c.Type = TdsType.DecimalN
                    If pc.NumericPrecision.HasValue AndAlso pc.NumericPrecision.Value > 0 Then
                        c.Precision = CByte(Math.Min(38, pc.NumericPrecision.Value))
                        c.Scale = CByte(pc.NumericScale.GetValueOrDefault())
                    Else
                        ' numeric without a declared scale (SUM, AVG...): the largest scale among the values
                        Dim scale = 0
                        For Each r In rows
                            If TypeOf r(index) Is Decimal Then scale = Math.Max(scale, CInt(CDec(r(index)).Scale))
                        Next
                        c.Precision = 38
                        ' SQL Server derives the scale of SUM or AVG over a decimal from the
                        ' argument's declared type; here it comes from the values actually
                        ' returned, capped at 20, so an empty result gets scale 0.
                        c.Scale = CByte(Math.Min(scale, 20))
                    End If
                End If
            Case 1114, 1184 : c.Type = TdsType.DateTimN : c.Length = 8
            Case 1082 : c.Type = TdsType.DateN
            Case 2950 : c.Type = TdsType.Guid : c.Length = 16
            Case 17
                c.Type = TdsType.BigVarBin
                Dim longest = rows.Select(Function(r) If(TypeOf r(index) Is Byte(), CType(r(index), Byte()).Length, 0)).DefaultIfEmpty(0).Max()
                c.Length = If(isTableColumn OrElse longest > 8000, &HFFFF, 8000)
            Case Else
                c.Type = If(pc.TypeOID = 1042, TdsType.NChar, TdsType.NVarChar)
                Convert(rows, index, Function(v) If(TypeOf v Is String, v, System.Convert.ToString(v, CultureInfo.InvariantCulture)))
                Dim declared = If(pc.TypeOID = 1043 OrElse pc.TypeOID = 1042, pc.ColumnSize.GetValueOrDefault(-1), -1)
                If declared > 0 AndAlso declared <= 4000 Then
                    c.Length = declared * 2
                ElseIf pc.TypeOID = 19 Then
                    c.Length = 256
                Else
                    Dim longest = rows.Select(Function(r) If(TypeOf r(index) Is String, CStr(r(index)).Length, 0)).DefaultIfEmpty(0).Max()
                    c.Length = If(isTableColumn OrElse longest > 4000, &HFFFF, 8000)
                    If c.Type = TdsType.NChar AndAlso c.Length = &HFFFF Then c.Type = TdsType.NVarChar
                End If
        End Select
    End Sub

    ''' <summary>The TDS type of a procedure's OUTPUT parameter, from its declared T-SQL type.</summary>
    Public Function ForVariable(type As TSqlType) As TdsColumn
        Dim c As New TdsColumn With {.Nullable = True}
        Select Case type.BaseName
            Case "bit" : c.Type = TdsType.BitN : c.Length = 1
            Case "tinyint" : c.Type = TdsType.IntN : c.Length = 1
            Case "smallint" : c.Type = TdsType.IntN : c.Length = 2
            Case "int", "integer" : c.Type = TdsType.IntN : c.Length = 4
            Case "bigint" : c.Type = TdsType.IntN : c.Length = 8
            Case "money", "smallmoney" : c.Type = TdsType.MoneyN : c.Length = 8
            Case "decimal", "numeric", "dec"
                c.Type = TdsType.DecimalN
                c.Precision = CByte(If(type.Args.Count > 0, Integer.Parse(type.Args(0), CultureInfo.InvariantCulture), 18))
                c.Scale = CByte(If(type.Args.Count > 1, Integer.Parse(type.Args(1), CultureInfo.InvariantCulture), 0))
            Case "float" : c.Type = TdsType.FltN : c.Length = 8
            Case "real" : c.Type = TdsType.FltN : c.Length = 4
            ' smalldatetime and datetime2 parameters are described as 8-byte datetime, while SQL
            ' Server sends smalldatetime as a 4-byte value and datetime2 as a type of its own.
            Case "datetime", "smalldatetime", "datetime2" : c.Type = TdsType.DateTimN : c.Length = 8
            Case "date" : c.Type = TdsType.DateN
            Case "uniqueidentifier" : c.Type = TdsType.Guid : c.Length = 16
            Case "binary", "varbinary", "image", "rowversion", "timestamp" : c.Type = TdsType.BigVarBin : c.Length = &HFFFF
            Case Else
                c.Type = TdsType.NVarChar
                Dim n = 0
                If type.Args.Count > 0 AndAlso Integer.TryParse(type.Args(0), n) AndAlso n <= 4000 Then c.Length = n * 2 Else c.Length = &HFFFF
        End Select
        Return c
    End Function

    Private Sub Convert(rows As List(Of Object()), index As Integer, f As Func(Of Object, Object))
        For Each r In rows
            If Not TypeOf r(index) Is DBNull Then r(index) = f(r(index))
        Next
    End Sub
End Module

Friend Module Errors
    ''' <summary>The SQL Server error for a PostgreSQL error, with SQL Server's number and wording where
    ''' SQL Server has one; others keep PostgreSQL's message.</summary>
    Public Function FromPostgres(ex As PostgresException, Optional tr As Translation = Nothing) As TSqlException
        Dim quoted = QuotedName(ex.MessageText)
        Dim written As String = Nothing
        If tr IsNot Nothing AndAlso tr.Written.TryGetValue(quoted.ToLowerInvariant(), written) Then quoted = written
        Select Case ex.SqlState
            Case "42P01" : Return New TSqlException(208, "Invalid object name '" & quoted & "'.")
            Case "42703" : Return New TSqlException(207, "Invalid column name '" & quoted & "'.")
            Case "42601" : Return New TSqlException(102, "Incorrect syntax: " & ex.MessageText & ".", 15)
            Case "42883" : Return New TSqlException(195, ex.MessageText & ".", 15)
            Case "42P07", "42710" : Return New TSqlException(2714, "There is already an object named '" & quoted & "' in the database.")
            Case "23505"
                Return New TSqlException(2627, "Violation of PRIMARY KEY or UNIQUE KEY constraint '" & ex.ConstraintName & "'. Cannot insert duplicate key in object 'dbo." & ex.TableName & "'. " & ex.Detail, 14)
            Case "23503"
                Return New TSqlException(547, "The statement conflicted with the FOREIGN KEY constraint """ & ex.ConstraintName & """. The conflict occurred in database, table ""dbo." & ex.TableName & """. " & ex.Detail)
            Case "23502"
                Return New TSqlException(515, "Cannot insert the value NULL into column '" & ex.ColumnName & "', table 'dbo." & ex.TableName & "'; column does not allow nulls. The statement fails.")
            Case "23514" : Return New TSqlException(547, "The statement conflicted with the CHECK constraint """ & ex.ConstraintName & """.")
            Case "22007", "22008" : Return New TSqlException(241, "Conversion failed when converting date and/or time from character string. (" & ex.MessageText & ")")
            Case "22P02", "22003" : Return New TSqlException(245, "Conversion failed: " & ex.MessageText & ".")
            Case "22001" : Return New TSqlException(8152, "String or binary data would be truncated.")
            Case "22012" : Return New TSqlException(8134, "Divide by zero error encountered.")
            Case "40P01" : Return New TSqlException(1205, "Transaction was deadlocked and has been chosen as the deadlock victim. Rerun the transaction.", 13, 51)
            Case "3D000" : Return New TSqlException(911, "Database '" & quoted & "' does not exist. Make sure that the name is entered correctly.")
            Case "42501" : Return New TSqlException(229, "The permission was denied: " & ex.MessageText & ".", 14)
            Case "42704" : Return New TSqlException(3728, ex.MessageText)
        End Select
        ' SQL Server gives number 50000 to messages raised by RAISERROR with text; here every
        ' PostgreSQL error without a mapping above gets it.
        Return New TSqlException(50000, ex.MessageText & If(ex.Detail IsNot Nothing, " " & ex.Detail, ""))
    End Function

    Private Function QuotedName(text As String) As String
        Dim a = text.IndexOf(""""c)
        Dim b = If(a >= 0, text.IndexOf(""""c, a + 1), -1)
        If a < 0 OrElse b < 0 Then Return text
        Return text.Substring(a + 1, b - a - 1)
    End Function
End Module
