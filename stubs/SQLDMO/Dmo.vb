' Stand-in for SQL-DMO (see README.md, "Stand-ins"): how it reaches the server. Every call opens a
' SqlClient connection to the server named in SQLServer2.Name (SQL login, or Integrated Security when
' LoginSecure is set) on the database it concerns; server errors come back as COMException, as from
' the COM library. Scripts split into batches at lines that hold only GO.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Friend Class ResultSet
    Public ReadOnly Names As New List(Of String)
    Public ReadOnly Rows As New List(Of Object())

    Public Function Value(row As Integer, column As String) As Object
        Dim v = Rows(row)(Names.FindIndex(Function(n) String.Equals(n, column, StringComparison.OrdinalIgnoreCase)))
        Return If(v Is DBNull.Value, Nothing, v)
    End Function

    Public Function Text(row As Integer, column As String) As String
        Dim v = Value(row, column)
        Return If(v Is Nothing, Nothing, Convert.ToString(v, CultureInfo.InvariantCulture))
    End Function

    Public Function Int(row As Integer, column As String) As Integer
        Dim v = Value(row, column)
        Return If(v Is Nothing, 0, Convert.ToInt32(v, CultureInfo.InvariantCulture))
    End Function

    Public Function Flag(row As Integer, column As String) As Boolean
        Return Int(row, column) <> 0
    End Function
End Class

Friend Module Dmo
    Friend Function Fail(message As String, Optional inner As Exception = Nothing) As COMException
        ' The HResult is always the one the COMException constructor taking a message sets
        ' (E_FAIL), so code that branches on SQL-DMO's own error numbers cannot tell errors apart
        ' here.
        Return New COMException("[SQL-DMO]" & message, inner)
    End Function

    Friend Function ConnectionString(server As SQLServer2, database As String) As String
        Dim b As New SqlConnectionStringBuilder()
        b.DataSource = server.Name
        If Not String.IsNullOrEmpty(database) Then b.InitialCatalog = database
        If server.LoginSecure Then
            b.IntegratedSecurity = True
        Else
            b.UserID = server.Login
            b.Password = server.Password
        End If
        b.ApplicationName = "SQLDMO"
        Return b.ConnectionString
    End Function

    Private Function Command(cn As SqlConnection, sql As String, args() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sql, cn)
        cmd.CommandTimeout = 0
        For i = 0 To args.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(args(i), DBNull.Value))
        Next
        Return cmd
    End Function

    ''' <summary>Runs each batch of the text; returns the first result set any batch gives (empty if none).</summary>
    Friend Function Run(server As SQLServer2, database As String, sql As String, ParamArray args() As Object) As ResultSet
        Dim result As ResultSet = Nothing
        Try
            Using cn As New SqlConnection(ConnectionString(server, database))
                cn.Open()
                For Each batch In Batches(sql)
                    Using cmd = Command(cn, batch, args), r = cmd.ExecuteReader()
                        Do
                            ' Only the first result set of all batches is kept, unlike SQL-DMO's
                            ' QueryResults, which holds each one and switches between them with
                            ' CurrentResultSet.
                            If result Is Nothing AndAlso r.FieldCount > 0 Then
                                result = New ResultSet()
                                For c = 0 To r.FieldCount - 1
                                    result.Names.Add(r.GetName(c))
                                Next
                                While r.Read()
                                    Dim values(r.FieldCount - 1) As Object
                                    r.GetValues(values)
                                    result.Rows.Add(values)
                                End While
                            End If
                        Loop While r.NextResult()
                    End Using
                Next
            End Using
        Catch ex As SqlException
            Throw Fail(ex.Message, ex)
        Catch ex As InvalidOperationException
            Throw Fail(ex.Message, ex)
        End Try
        Return If(result, New ResultSet())
    End Function

    Friend Function Batches(sql As String) As List(Of String)
        Dim list As New List(Of String)
        For Each part In Regex.Split(sql, "^[ \t]*GO[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            If part.Trim() <> "" Then list.Add(part.Trim())
        Next
        Return list
    End Function

    ''' <summary>A bracketed identifier: Orders gives [Orders], a]b gives [a]]b].</summary>
    Friend Function Q(name As String) As String
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

    ''' <summary>A Unicode string literal, for DDL where SQL Server takes no parameters.</summary>
    Friend Function Lit(text As String) As String
        Return "N'" & text.Replace("'", "''") & "'"
    End Function

    Friend Function FindIndex(Of T)(items As IList(Of T), index As Object, itemName As Func(Of T, String)) As Integer
        If TypeOf index Is String Then
            For i = 0 To items.Count - 1
                If String.Equals(itemName(items(i)), CStr(index), StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw Fail("'" & CStr(index) & "' was not found in the collection.")
        End If
        Dim n = Convert.ToInt32(index, CultureInfo.InvariantCulture)
        ' Collections are numbered from 1.
        If n < 1 OrElse n > items.Count Then Throw Fail("The index " & n & " is out of range (1 to " & items.Count & ").")
        Return n - 1
    End Function
End Module

''' <summary>A 1-based collection of server objects, read from the catalog when first used and again
''' after Refresh.</summary>
Public MustInherit Class DmoCollection(Of T)
    Implements IEnumerable(Of T)

    Private _items As List(Of T)

    Friend MustOverride Function Load() As List(Of T)
    Friend MustOverride Function ItemName(item As T) As String

    Friend ReadOnly Property Items As List(Of T)
        Get
            If _items Is Nothing Then _items = Load()
            Return _items
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return Items.Count
        End Get
    End Property

    ''' <summary>By position (1 to Count) or by name, ignoring case.</summary>
    Default Public ReadOnly Property Item(index As Object) As T
        Get
            Return Items(FindIndex(Items, index, AddressOf ItemName))
        End Get
    End Property

    Public Sub Refresh(Optional ReleaseMemberObjects As Object = Nothing)
        _items = Nothing
    End Sub

    Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
        Return Items.ToList().GetEnumerator()
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class

''' <summary>Rows of a query, numbered from 1 like the columns.</summary>
Public Class QueryResults
    Friend ReadOnly Data As ResultSet

    Friend Sub New(data As ResultSet)
        Me.Data = data
    End Sub

    Public ReadOnly Property Rows As Integer
        Get
            Return Data.Rows.Count
        End Get
    End Property

    Public ReadOnly Property Columns As Integer
        Get
            Return Data.Names.Count
        End Get
    End Property

    Public Function ColumnName(Column As Integer) As String
        If Column < 1 OrElse Column > Columns Then Throw Fail("The column " & Column & " is out of range.")
        Return Data.Names(Column - 1)
    End Function

    Private Function Cell(Row As Integer, Column As Integer) As Object
        If Row < 1 OrElse Row > Rows OrElse Column < 1 OrElse Column > Columns Then
            Throw Fail("The cell (" & Row & ", " & Column & ") is out of range.")
        End If
        Dim v = Data.Rows(Row - 1)(Column - 1)
        Return If(v Is DBNull.Value, Nothing, v)
    End Function

    ''' <summary>Nothing for NULL; dates as yyyy-MM-dd HH:mm:ss.fff.</summary>
    Public Function GetColumnString(Row As Integer, Column As Integer) As String
        Dim v = Cell(Row, Column)
        If v Is Nothing Then Return Nothing
        If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

    Public Function GetColumnLong(Row As Integer, Column As Integer) As Integer
        Dim v = Cell(Row, Column)
        Return If(v Is Nothing, 0, Convert.ToInt32(v, CultureInfo.InvariantCulture))
    End Function

    Public Function GetColumnDouble(Row As Integer, Column As Integer) As Double
        Dim v = Cell(Row, Column)
        Return If(v Is Nothing, 0, Convert.ToDouble(v, CultureInfo.InvariantCulture))
    End Function
End Class

Public Class QueryResults2
    Inherits QueryResults

    Friend Sub New(data As ResultSet)
        MyBase.New(data)
    End Sub
End Class

''' <summary>A list of names, numbered from 1.</summary>
Public Class Names
    Friend ReadOnly List As New List(Of String)

    Public ReadOnly Property Count As Integer
        Get
            Return List.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(index As Integer) As String
        Get
            Return List(FindIndex(List, index, Function(s) s))
        End Get
    End Property

    Public Sub Add(NewName As String)
        List.Add(NewName)
    End Sub

    ''' <summary>The position of the name (ignoring case), or 0.</summary>
    Public Function FindName(Name As String) As Integer
        Return List.FindIndex(Function(s) String.Equals(s, Name, StringComparison.OrdinalIgnoreCase)) + 1
    End Function
End Class

Public Class NameList
    Inherits Names
End Class
