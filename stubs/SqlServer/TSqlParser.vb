' Stand-in for Microsoft SQL Server (see README, "Stand-ins"): T-SQL text into tokens and statements.
' A batch is split the way SQL Server reads it: statements need no semicolon, IF/ELSE and
' BEGIN...END group statements, CREATE VIEW/PROCEDURE take the rest of the batch.
Imports System.Text

Friend Enum TokKind
    Word
    QuotedId
    Str
    Num
    Hex
    Var
    SysVar
    Op
End Enum

Friend Class Tok
    Public Kind As TokKind
    Public Value As String      ' identifier without brackets, string contents, operator, number text
    Public Unicode As Boolean   ' N'...'
    Public Pos As Integer       ' where the token is in the text (for the text of a view or procedure)
    Public EndPos As Integer

    Public Sub New(kind As TokKind, value As String)
        Me.Kind = kind
        Me.Value = value
    End Sub

    Public Function IsWord(ParamArray words As String()) As Boolean
        If Kind <> TokKind.Word Then Return False
        For Each w In words
            If String.Equals(Value, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

    Public Function IsOp(op As String) As Boolean
        Return Kind = TokKind.Op AndAlso Value = op
    End Function

    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = TokKind.Word OrElse Kind = TokKind.QuotedId
        End Get
    End Property

    Public Overrides Function ToString() As String
        Select Case Kind
            Case TokKind.QuotedId : Return "[" & Value.Replace("]", "]]") & "]"
            Case TokKind.Str : Return If(Unicode, "N", "") & "'" & Value.Replace("'", "''") & "'"
            Case Else : Return Value
        End Select
    End Function
End Class

Friend Module TSqlLexer
    ''' <summary>The significant tokens of a T-SQL text (spaces and comments dropped).</summary>
    Public Function Tokenize(sql As String) As List(Of Tok)
        Dim result As New List(Of Tok)
        Dim i = 0
        Dim n = sql.Length
        While i < n
            Dim c = sql(i)
            Dim start = i
            Dim before = result.Count
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf
                    i += 1
                End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim depth = 0
                ' A block comment that is never closed runs to the end of the text and is dropped
                ' without an error, whereas SQL Server reports error 113 (missing end comment
                ' mark).
                Do
                    If i + 1 < n AndAlso sql(i) = "/"c AndAlso sql(i + 1) = "*"c Then
                        depth += 1 : i += 2
                    ElseIf i + 1 < n AndAlso sql(i) = "*"c AndAlso sql(i + 1) = "/"c Then
                        depth -= 1 : i += 2
                    Else
                        i += 1
                    End If
                Loop While depth > 0 AndAlso i < n
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                Dim unicode = c <> "'"c
                If unicode Then i += 1
                Dim sb As New StringBuilder
                i += 1
                Do
                    If i >= n Then Throw New TSqlException(105, "Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                    If sql(i) = "'"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "'"c Then
                            sb.Append("'"c) : i += 2
                        Else
                            i += 1 : Exit Do
                        End If
                    Else
                        sb.Append(sql(i)) : i += 1
                    End If
                Loop
                result.Add(New Tok(TokKind.Str, sb.ToString()) With {.Unicode = unicode})
            ElseIf c = "["c Then
                Dim sb As New StringBuilder
                i += 1
                Do
                    If i >= n Then Throw New TSqlException(105, "Unclosed quotation mark after the character string '" & sb.ToString() & "'.")
                    If sql(i) = "]"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "]"c Then
                            sb.Append("]"c) : i += 2
                        Else
                            i += 1 : Exit Do
                        End If
                    Else
                        sb.Append(sql(i)) : i += 1
                    End If
                Loop
                result.Add(New Tok(TokKind.QuotedId, sb.ToString()))
            ElseIf c = """"c Then
                ' The identifier ends at the next double quote. A doubled quote inside is
                ' therefore not read as one quote, as SQL Server reads it under QUOTED_IDENTIFIER
                ' ON, and the text is never a string literal, as it is under QUOTED_IDENTIFIER
                ' OFF.
                Dim j = sql.IndexOf(""""c, i + 1)
                If j < 0 Then Throw New TSqlException(105, "Unclosed quotation mark.")
                result.Add(New Tok(TokKind.QuotedId, sql.Substring(i + 1, j - i - 1)))
                i = j + 1
            ElseIf c = "0"c AndAlso i + 1 < n AndAlso (sql(i + 1) = "x"c OrElse sql(i + 1) = "X"c) Then
                Dim j = i + 2
                While j < n AndAlso Uri.IsHexDigit(sql(j))
                    j += 1
                End While
                result.Add(New Tok(TokKind.Hex, sql.Substring(i + 2, j - i - 2)))
                i = j
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim j = i
                While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c)
                    j += 1
                End While
                If j < n AndAlso (sql(j) = "e"c OrElse sql(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(sql(j + 1)) OrElse sql(j + 1) = "-"c OrElse sql(j + 1) = "+"c) Then
                    j += 2
                    While j < n AndAlso Char.IsDigit(sql(j))
                        j += 1
                    End While
                End If
                result.Add(New Tok(TokKind.Num, sql.Substring(i, j - i)))
                i = j
            ElseIf c = "@"c Then
                Dim j = i + 1
                Dim kind = TokKind.Var
                If j < n AndAlso sql(j) = "@"c Then kind = TokKind.SysVar : j += 1
                While j < n AndAlso IsNameChar(sql(j))
                    j += 1
                End While
                result.Add(New Tok(kind, sql.Substring(i, j - i)))
                i = j
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                Dim j = i + 1
                While j < n AndAlso IsNameChar(sql(j))
                    j += 1
                End While
                result.Add(New Tok(TokKind.Word, sql.Substring(i, j - i)))
                i = j
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                ' SQL Server also takes %=, &=, ^= and |= as compound assignments, but here each
                ' comes out as two one-character operators.
                If two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" OrElse two = "!<" OrElse two = "!>" OrElse
                   two = "+=" OrElse two = "-=" OrElse two = "*=" OrElse two = "/=" OrElse two = "||" OrElse two = "::" Then
                    result.Add(New Tok(TokKind.Op, two))
                    i += 2
                Else
                    result.Add(New Tok(TokKind.Op, c.ToString()))
                    i += 1
                End If
            End If
            If result.Count > before Then
                result(result.Count - 1).Pos = start
                result(result.Count - 1).EndPos = i
            End If
        End While
        Return result
    End Function

    Private Function IsNameChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c OrElse c = "@"c
    End Function

    ''' <summary>Splits a script at lines that hold only GO.</summary>
    Public Function SplitGo(script As String) As List(Of String)
        Dim batches As New List(Of String)
        Dim current As New StringBuilder
        For Each line In script.Replace(vbCrLf, vbLf).Split(ChrW(10))
            ' A batch ends only at a line holding GO alone. A GO followed by a repeat count, which
            ' sqlcmd accepts, stays in the batch text.
            If line.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                If current.ToString().Trim() <> "" Then batches.Add(current.ToString())
                current.Clear()
            Else
                current.Append(line).Append(vbLf)
            End If
        Next
        If current.ToString().Trim() <> "" Then batches.Add(current.ToString())
        Return batches
    End Function
End Module

''' <summary>A statement of a batch: a simple one (Tokens), IF, a BEGIN...END block.</summary>
Friend Class TSqlStatement
    Public Tokens As List(Of Tok)
    Public Condition As List(Of Tok)
    Public ThenPart As List(Of TSqlStatement)
    Public ElsePart As List(Of TSqlStatement)
    Public Block As List(Of TSqlStatement)
    Public IsLoop As Boolean    ' WHILE: Condition and ThenPart

    Public ReadOnly Property Keyword As String
        Get
            If Tokens Is Nothing OrElse Tokens.Count = 0 OrElse Tokens(0).Kind <> TokKind.Word Then Return ""
            Return Tokens(0).Value.ToUpperInvariant()
        End Get
    End Property

    Public Function Word(index As Integer) As String
        If Tokens Is Nothing OrElse index >= Tokens.Count OrElse Not Tokens(index).IsName Then Return ""
        Return Tokens(index).Value.ToUpperInvariant()
    End Function

    Public Overrides Function ToString() As String
        If Tokens Is Nothing Then Return ""
        Return String.Join(" ", Tokens.Select(Function(t) t.ToString()))
    End Function
End Class

Friend Class TSqlParser
    Private ReadOnly _t As List(Of Tok)
    Private _p As Integer

    Private Shared ReadOnly StartWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "INSERT", "UPDATE", "DELETE", "SET", "DECLARE", "EXEC", "EXECUTE", "USE", "CREATE", "ALTER",
        "DROP", "IF", "BEGIN", "COMMIT", "ROLLBACK", "SAVE", "PRINT", "RETURN", "TRUNCATE", "GRANT", "REVOKE",
        "DENY", "WHILE", "RAISERROR", "BREAK", "CONTINUE", "KILL", "ENABLE", "DISABLE"}

    Public Sub New(tokens As List(Of Tok))
        _t = tokens
    End Sub

    Public Shared Function Parse(sql As String) As List(Of TSqlStatement)
        Return New TSqlParser(TSqlLexer.Tokenize(sql)).ParseList(False)
    End Function

    Public Shared Function Parse(tokens As List(Of Tok)) As List(Of TSqlStatement)
        Return New TSqlParser(tokens).ParseList(False)
    End Function

    Private Function Peek(Optional offset As Integer = 0) As Tok
        Return If(_p + offset < _t.Count, _t(_p + offset), Nothing)
    End Function

    Private Function ParseList(untilEnd As Boolean) As List(Of TSqlStatement)
        Dim list As New List(Of TSqlStatement)
        Do
            While Peek() IsNot Nothing AndAlso Peek().IsOp(";")
                _p += 1
            End While
            Dim t = Peek()
            If t Is Nothing Then
                If untilEnd Then Throw New TSqlException(102, "Incorrect syntax near the end of the batch: END expected.")
                Exit Do
            End If
            If untilEnd AndAlso t.IsWord("END") Then
                _p += 1
                Exit Do
            End If
            list.Add(ParseStatement())
        Loop
        Return list
    End Function

    Private Function ParseStatement() As TSqlStatement
        Dim t = Peek()
        If t.IsWord("IF") Then
            _p += 1
            Dim s As New TSqlStatement With {.Condition = Scan("IF")}
            s.ThenPart = New List(Of TSqlStatement) From {ParseStatement()}
            While Peek() IsNot Nothing AndAlso Peek().IsOp(";")
                _p += 1
            End While
            If Peek() IsNot Nothing AndAlso Peek().IsWord("ELSE") Then
                _p += 1
                s.ElsePart = New List(Of TSqlStatement) From {ParseStatement()}
            End If
            Return s
        End If
        If t.IsWord("WHILE") Then
            _p += 1
            Dim s As New TSqlStatement With {.Condition = Scan("WHILE"), .IsLoop = True}
            s.ThenPart = New List(Of TSqlStatement) From {ParseStatement()}
            Return s
        End If
        If t.IsWord("BEGIN") AndAlso Not (Peek(1) IsNot Nothing AndAlso Peek(1).IsWord("TRAN", "TRANSACTION", "DISTRIBUTED")) Then
            _p += 1
            Return New TSqlStatement With {.Block = ParseList(True)}
        End If
        Dim first = t.Value.ToUpperInvariant()
        ' The rest of the batch is taken even when statements come before the CREATE. SQL Server
        ' rejects a CREATE VIEW, PROCEDURE, FUNCTION or TRIGGER that is not the first statement of
        ' its batch (error 111).
        If (t.IsWord("CREATE") OrElse t.IsWord("ALTER")) AndAlso Peek(1) IsNot Nothing AndAlso
           Peek(1).IsWord("VIEW", "PROC", "PROCEDURE", "FUNCTION", "TRIGGER") Then
            Dim rest = _t.GetRange(_p, _t.Count - _p)
            _p = _t.Count
            Return New TSqlStatement With {.Tokens = rest}
        End If
        _p += 1
        Dim tokens = Scan(first)
        tokens.Insert(0, t)
        Return New TSqlStatement With {.Tokens = tokens}
    End Function

    ''' <summary>Tokens up to the start of the next statement.</summary>
    Private Function Scan(kind As String) As List(Of Tok)
        Dim result As New List(Of Tok)
        Dim depth = 0, caseDepth = 0
        Dim seenSet = False, seenRows = False
        While _p < _t.Count
            Dim t = _t(_p)
            If depth = 0 AndAlso caseDepth = 0 Then
                If t.IsOp(";") Then Exit While
                If t.IsWord("END", "ELSE") Then Exit While
                If t.Kind = TokKind.Word AndAlso StartWords.Contains(t.Value) AndAlso
                   Not Continues(t, kind, If(result.Count > 0, result(result.Count - 1), Nothing), If(_p + 1 < _t.Count, _t(_p + 1), Nothing), seenSet, seenRows) Then Exit While
            End If
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            If t.IsWord("CASE") Then caseDepth += 1
            If t.IsWord("END") AndAlso caseDepth > 0 Then caseDepth -= 1
            If depth = 0 AndAlso t.IsWord("SET") Then seenSet = True
            If depth = 0 AndAlso t.IsWord("SELECT", "VALUES", "EXEC", "EXECUTE", "DEFAULT") Then seenRows = True
            result.Add(t)
            _p += 1
        End While
        Return result
    End Function

    Private Shared Function Continues(t As Tok, kind As String, prev As Tok, nextTok As Tok, seenSet As Boolean, seenRows As Boolean) As Boolean
        If prev IsNot Nothing AndAlso prev.IsWord("ON") AndAlso t.IsWord("DELETE", "UPDATE") Then Return True
        If prev IsNot Nothing AndAlso prev.IsWord("FOR") Then Return True
        If t.IsWord("ENABLE", "DISABLE") AndAlso (nextTok Is Nothing OrElse Not nextTok.IsWord("TRIGGER")) Then Return True
        If kind = "GRANT" OrElse kind = "REVOKE" OrElse kind = "DENY" Then Return True
        ' ALTER TABLE t ALTER COLUMN ... / DROP COLUMN | CONSTRAINT ...
        If kind = "ALTER" AndAlso t.IsWord("ALTER", "DROP") AndAlso nextTok IsNot Nothing AndAlso nextTok.IsWord("COLUMN", "CONSTRAINT") Then Return True
        Select Case t.Value.ToUpperInvariant()
            Case "SELECT"
                If prev IsNot Nothing AndAlso prev.IsWord("UNION", "ALL", "EXCEPT", "INTERSECT", "AS") Then Return True
                Return kind = "INSERT" AndAlso Not seenRows
            Case "EXEC", "EXECUTE"
                Return kind = "INSERT" AndAlso Not seenRows
            Case "SET"
                If prev IsNot Nothing AndAlso prev.IsWord("DELETE", "UPDATE") Then Return True
                Return (kind = "UPDATE" AndAlso Not seenSet) OrElse kind = "ALTER"
        End Select
        Return False
    End Function
End Class

''' <summary>An error to report as a SQL Server error token.</summary>
Friend Class TSqlException
    Inherits Exception
    Public ReadOnly Number As Integer
    Public ReadOnly Severity As Integer
    Public ReadOnly State As Integer

    Public Sub New(number As Integer, message As String, Optional severity As Integer = 16, Optional state As Integer = 1)
        MyBase.New(message)
        Me.Number = number
        Me.Severity = severity
        Me.State = state
    End Sub
End Class
