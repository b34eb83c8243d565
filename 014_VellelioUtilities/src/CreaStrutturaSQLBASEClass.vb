' Copies table definitions from a SQLBase database into a SQL Server database. Crea opens both
' shared connections and reads the SQLBase catalog (SYSTABLES, then SYSCOLUMNS per table). For
' each table it drops any same-named target table, then builds and runs a CREATE TABLE statement.
' The private Crea* helpers each render one column clause. CancellaTabellaSeEsiste reads
' dbOUTSqlServer, so it only works after Crea has assigned that field. Not-nullable columns become
' the clustered primary key, and a failure on one table is reported without stopping the others.
Imports SelveLia
Imports SelveLia.DB
Imports Vellelio.Data
Imports Vellelio.UI
Imports Vellelio.Framework
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class CreaStrutturaSQLBASEClass
    ''' <summary>
    ''' Source and target connections, recreated on every Crea call and shared with
    ''' CancellaTabellaSeEsiste through these Shared fields.
    ''' </summary>
    Public Shared dbINSqlBase As DB.AdDBSelveLia
    Public Shared dbOUTSqlServer As DB.AdDBSelveLia

    Public Shared Sub Crea(ByVal frm As Form, ByVal nomeServerDBStrutturaGupta As String, ByVal nomeDBStrutturaGupta As String, ByVal nomeDBGupta As String)

        dbINSqlBase = New DB.AdDBSelveLia
        dbOUTSqlServer = New DB.AdDBSelveLia
        Dim connString As String

        connString = "Provider=SQLBASEOLEDB.1;Persist Security Info=False;User ID=SYSADM;Data Source=" & nomeDBGupta

        dbINSqlBase.InitializeWithConnectionString(connString)

        connString = "Provider=SQLOLEDB.1;Password=YOUR_PASSWORD;Persist Security Info=True;User ID=admdiplo;Initial Catalog=" & nomeDBStrutturaGupta & ";Data Source=" & nomeServerDBStrutturaGupta
        dbOUTSqlServer.InitializeWithConnectionString(connString)


        Dim qyGuptaTable As New FdQuery(dbINSqlBase.Database, 30)
        Dim qyGuptaColumns As New FdQuery(dbINSqlBase.Database, 30)

        Dim qyQuery As FdQuery = New FdQuery(dbOUTSqlServer.Database, 30)
        Dim colonnaVarchar As String = "[NOME] [varchar](LLL) NULL,"
        Dim colonnaInteger As String = "[NOME] [int] NOT NULL,"
        Dim colonnaDateTime As String = "[NOME] [datetime] NULL,"
        Dim colonnaDecimal As String = "[NOME] [decimal](LLL, SSS) NULL,"

        Dim skipTable As Boolean

        Dim wait As New FdWaitDialog

        Try

            qyGuptaTable.CommandText = "SELECT * FROM SYSTABLES "
            qyGuptaTable.Execute()

            wait.FdShowProgressBar = True
            ' The bar maximum is Count - 1 because FdPerformStep runs once per catalog row,
            ' skipped tables included.
            wait.FdMaximum = qyGuptaTable.Count - 1

            For a As Integer = 0 To qyGuptaTable.Count - 1

                qyGuptaTable.MoveAt(a)

                ' Excluded tables are the four listed names plus any name beginning with SYS.
                ' Matching is case-insensitive because each name is upper-cased first.
                skipTable = False
                If qyGuptaTable.Row("NAME").ToString.ToUpper = "PLAN_TABLE" Then
                    skipTable = True
                ElseIf qyGuptaTable.Row("NAME").ToString.ToUpper = "SQLCMD" Then
                    skipTable = True
                ElseIf qyGuptaTable.Row("NAME").ToString.ToUpper = "TABELLA_ZONE" Then
                    skipTable = True
                ElseIf qyGuptaTable.Row("NAME").ToString.ToUpper = "ARTICOLI_MAGAZZINO" Then
                    skipTable = True
                ElseIf qyGuptaTable.Row("NAME").ToString.ToUpper.StartsWith("SYS") Then
                    skipTable = True
                End If

                If skipTable = False Then

                    Try

                        wait.FdMessage = qyGuptaTable.Row("NAME").ToString

                        ' The existing target table is dropped first, so running the copy again
                        ' recreates tables instead of failing on CREATE.
                        CancellaTabellaSeEsiste(qyGuptaTable.Row("NAME").ToString)


                        qyGuptaColumns.CommandText = "SELECT * FROM SYSCOLUMNS WHERE TBNAME = " & TraApici(qyGuptaTable.Row("NAME").ToString, "'", "'", True)
                        ' Ordering by COLNO keeps the target columns in the same order as the
                        ' source.
                        qyGuptaColumns.CommandText &= " ORDER BY COLNO "

                        qyGuptaColumns.Execute()
                        qyQuery.CommandText = "CREATE TABLE [dbo].[" & qyGuptaTable.Row("NAME").ToString & "] (" & CrLf()

                        For c As Integer = 0 To qyGuptaColumns.Count - 1
                            qyGuptaColumns.MoveAt(c)
                            ' A separator goes before every column except the first. Each helper
                            ' ends its clause with a line break.
                            If c > 0 Then
                                qyQuery.CommandText &= " , "
                            End If

                            ' Type mapping is CHAR to varchar(LENGTH), TIME to varchar(8), LONGVAR
                            ' to varchar(max), DECIMAL to decimal(LENGTH, SCALE), TIMESTMP and
                            ' DATE to datetime, INTEGER to int, and FLOAT to float. Any other type
                            ' shows a stop message naming the table and the type.
                            If qyGuptaColumns.Row("COLTYPE").ToString.ToUpper = "CHAR" Then

                                qyQuery.CommandText &= CreaColonnaVarchar(qyGuptaColumns.Row("NAME").ToString, qyGuptaColumns.Row("LENGTH"), qyGuptaColumns.Row("NULLS").ToString)

                            ElseIf qyGuptaColumns.Row("COLTYPE").ToString.ToUpper = "TIME" Then

                                qyQuery.CommandText &= CreaColonnaVarchar(qyGuptaColumns.Row("NAME").ToString, 8, qyGuptaColumns.Row("NULLS").ToString)

                            ElseIf qyGuptaColumns.Row("COLTYPE").ToString.ToUpper = "LONGVAR" Then

                                qyQuery.CommandText &= CreaColonnaVarcharMax(qyGuptaColumns.Row("NAME").ToString, qyGuptaColumns.Row("NULLS").ToString)

                            ElseIf qyGuptaColumns.Row("COLTYPE").ToString.ToUpper = "DECIMAL" Then

                                qyQuery.CommandText &= CreaColonnaDecimal(qyGuptaColumns.Row("NAME").ToString, qyGuptaColumns.Row("LENGTH"), qyGuptaColumns.Row("SCALE"), qyGuptaColumns.Row("NULLS").ToString)
                            ElseIf qyGuptaColumns.Row("COLTYPE").ToString.ToUpper = "TIMESTMP" OrElse qyGuptaColumns.Row("COLTYPE").ToString.ToUpper = "DATE" Then

                                qyQuery.CommandText &= CreaColonnaDateTime(qyGuptaColumns.Row("NAME").ToString, qyGuptaColumns.Row("NULLS").ToString)
                            ElseIf qyGuptaColumns.Row("COLTYPE").ToString.ToUpper = "INTEGER" Then

                                qyQuery.CommandText &= CreaColonnaInteger(qyGuptaColumns.Row("NAME").ToString, qyGuptaColumns.Row("NULLS").ToString)
                            ElseIf qyGuptaColumns.Row("COLTYPE").ToString.ToUpper = "FLOAT" Then

                                qyQuery.CommandText &= CreaColonnaFloat(qyGuptaColumns.Row("NAME").ToString, qyGuptaColumns.Row("NULLS").ToString)
                            Else

                                MsgBox.Stop(frm, "Nella tabella" & TraApici(qyGuptaTable.Row("NAME").ToString, "'", "'", True) & "è stato trovato un campo non previsto: " & qyGuptaColumns.Row("COLTYPE").ToString, True)
                            End If

                        Next

                        ' Key columns are every column whose NULLS flag is "N". For example, ID
                        ' (N), CODE (N) and NOTE (Y) give PRIMARY KEY CLUSTERED ([ID] Asc , [CODE]
                        ' Asc).
                        Dim vincolo As String = "CONSTRAINT [PK_" & qyGuptaTable.Row("NAME").ToString & "]" & CrLf()
                        vincolo &= "PRIMARY KEY CLUSTERED (" & CrLf()

                        Dim chiave As String = ""
                        For k As Integer = 0 To qyGuptaColumns.Count - 1

                            qyGuptaColumns.MoveAt(k)

                            If qyGuptaColumns.Row("NULLS").ToString = "N" Then 'Chiave primaria
                                If chiave <> "" Then
                                    chiave &= " , "
                                End If
                                chiave &= "[" & qyGuptaColumns.Row("NAME").ToString & "] Asc" & CrLf()

                            End If

                        Next
                        ' When no column is flagged "N", the constraint is left out entirely and
                        ' the table is created without a primary key.
                        If chiave <> "" Then
                            qyQuery.CommandText &= vincolo & chiave
                            qyQuery.CommandText &= ")" & CrLf()
                            qyQuery.CommandText &= "WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF," & CrLf()
                            qyQuery.CommandText &= "ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [" & "PRIMARY" & "] "
                        End If
                        ' Closes the column list and places the table on the PRIMARY filegroup.
                        qyQuery.CommandText &= ") ON [" & "PRIMARY" & "]" & CrLf()

                        qyQuery.Execute()

                    Catch ex As Exception

                        ' Any error in dropping, reading columns or creating this table lands
                        ' here. The user is warned and the loop moves on to the next table.
                        MsgBox.Warning(frm, "Errore: " & CrLfDoppio() & ex.Message, False)

                    End Try

                End If

                ' Progress advances for every catalog row, skipped or failed, so the bar finishes
                ' at its maximum.
                wait.FdPerformStep()
                wait.FdShow()
            Next
            wait.FdClose()
            wait = Nothing
            MsgBox.Information(frm, "Operazione completata")
        Catch ex As Exception

            ' Reached for failures outside the per-table block, such as the SYSTABLES query
            ' itself.
            MsgBox.Warning(frm, "Errore: " & CrLfDoppio() & ex.Message, False)

        End Try


    End Sub

    ''' <summary>
    ''' Renders a decimal column with precision and scale. The chiave argument is the SYSCOLUMNS
    ''' NULLS flag, where "N" means not nullable. For example, PREZZO, 15, 2, "N" gives "[PREZZO]
    ''' [decimal](15, 2) NOT NULL " plus a line break. The caller passes Object row values that are
    ''' converted to Integer on the call.
    ''' </summary>
    Private Shared Function CreaColonnaDecimal(ByVal nome As String, ByVal lunghezza As Integer, ByVal scale As Integer, ByVal chiave As String) As String
        Dim s As String = "[" & nome & "]"
        s &= " [decimal]"
        s &= "(" & lunghezza & ", " & scale & ")"

        If chiave = "N" Then
            s &= " NOT NULL "
        Else
            s &= " NULL "
        End If
        s &= CrLf()

        Return s
    End Function

    ''' <summary>
    ''' Renders a varchar column of the given length, with NOT NULL only when chiave is "N". For
    ''' example, CODICE, 10, "Y" gives "[CODICE] [varchar](10) NULL ".
    ''' </summary>
    Private Shared Function CreaColonnaVarchar(ByVal nome As String, ByVal lunghezza As Integer, ByVal chiave As String) As String
        Dim s As String = "[" & nome & "]"
        s &= " [varchar]"
        s &= "(" & lunghezza & ")"

        If chiave = "N" Then
            s &= " NOT NULL " & CrLf()
        Else
            s &= " NULL " & CrLf()
        End If

        Return s

    End Function

    ''' <summary>
    ''' Renders a varchar(max) column, used for LONGVAR sources, which carry no usable length.
    ''' </summary>
    Private Shared Function CreaColonnaVarcharMax(ByVal nome As String, ByVal chiave As String) As String
        Dim s As String = "[" & nome & "]"
        s &= " [varchar](max)"

        If chiave = "N" Then
            s &= " NOT NULL " & CrLf()
        Else
            s &= " NULL " & CrLf()
        End If

        Return s

    End Function

    ''' <summary>
    ''' Renders a datetime column. Both TIMESTMP and DATE sources map here, so a date-only value
    ''' gains a time part on the target.
    ''' </summary>
    Private Shared Function CreaColonnaDateTime(ByVal nome As String, ByVal chiave As String) As String
        Dim s As String = "[" & nome & "]"
        s &= " [datetime]"

        If chiave = "N" Then
            s &= " NOT NULL " & CrLf()
        Else
            s &= " NULL " & CrLf()
        End If

        Return s

    End Function

    ''' <summary>
    ''' Renders an int column. Nullability follows the same "N" flag as the other helpers.
    ''' </summary>
    Private Shared Function CreaColonnaInteger(ByVal nome As String, ByVal chiave As String) As String
        Dim s As String = "[" & nome & "]"
        s &= " [int]"

        If chiave = "N" Then
            s &= " NOT NULL " & CrLf()
        Else
            s &= " NULL " & CrLf()
        End If

        Return s

    End Function

    ''' <summary>
    ''' Renders a float column without precision, so SQL Server applies its default float size.
    ''' </summary>
    Private Shared Function CreaColonnaFloat(ByVal nome As String, ByVal chiave As String) As String
        Dim s As String = "[" & nome & "]"
        s &= " [float]"

        If chiave = "N" Then
            s &= " NOT NULL " & CrLf()
        Else
            s &= " NULL " & CrLf()
        End If

        Return s

    End Function

    ''' <summary>
    ''' Drops the named table on the target only if it exists. SELECT TOP 0 returns no rows but
    ''' raises an error when the table is missing. That error skips the DROP and is swallowed by the
    ''' empty Catch, so a missing table is a silent no-op.
    ''' </summary>
    Private Shared Sub CancellaTabellaSeEsiste(ByVal nomeTabella As String)

        Dim qy As New FdQuery(dbOUTSqlServer.Database, 30)
        ' Bracket-quotes the name and doubles any closing bracket, so a]b becomes [a]]b].
        Dim nomeQuotato As String = "[" & Replace(nomeTabella, "]", "]]") & "]"

        Try

            qy.CommandText = "SELECT TOP 0 * FROM " & nomeQuotato
            qy.Execute()

            qy.CommandText = "DROP TABLE " & nomeQuotato
            qy.Execute()

        Catch ex As Exception

        End Try

    End Sub

End Class
