' Stand-in for SQL-DMO (see README.md, "Stand-ins"): views, stored procedures and user-defined
' functions, with their text from sys.sql_modules; Script() gives that text (or the DROP statement).
Imports System.Text.RegularExpressions

Friend Module Catalog
    Friend Const Go As String = vbCrLf & "GO" & vbCrLf

    ''' <summary>name, object_id, type, is_ms_shipped, definition of the objects of the given types.</summary>
    Friend Function Objects(db As Database2, type1 As String, type2 As String, type3 As String) As ResultSet
        Return db.Query("SELECT o.name, o.object_id, o.type, o.is_ms_shipped, m.definition FROM sys.objects o " &
                        "LEFT JOIN sys.sql_modules m ON m.object_id = o.object_id " &
                        "WHERE o.type IN (@p0, @p1, @p2) ORDER BY o.name", type1, type2, type3)
    End Function

    Friend Function Has(options As SQLDMO_SCRIPT_TYPE, flag As SQLDMO_SCRIPT_TYPE) As Boolean
        Return (options And flag) <> 0
    End Function

    ''' <summary>True when the options ask for the object itself: Default or PrimaryObject, or no option.</summary>
    Friend Function Creates(options As SQLDMO_SCRIPT_TYPE) As Boolean
        Return options = 0 OrElse Has(options, SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default) OrElse Has(options, SQLDMO_SCRIPT_TYPE.SQLDMOScript_PrimaryObject)
    End Function

    Friend Function Dbo(name As String) As String
        Return "[dbo]." & Q(name)
    End Function

    ''' <summary>The module text, or the DROP statement, or both, each ended by GO.</summary>
    Friend Function ScriptModule(kind As String, name As String, text As String, options As SQLDMO_SCRIPT_TYPE) As String
        Dim sql = ""
        If Has(options, SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops) Then sql &= "DROP " & kind & " " & Dbo(name) & Go
        If Creates(options) Then sql &= If(text, "").Trim() & Go
        Return sql
    End Function
End Module

''' <summary>What views, procedures, functions and triggers share.</summary>
Public MustInherit Class DmoModule
    Friend Db As Database2
    Friend ObjectId As Integer

    Public Property Name As String = ""
    Public Property SystemObject As Boolean
    Public Property Text As String = ""

    Friend Sub Fill(r As ResultSet, i As Integer)
        Name = r.Text(i, "name")
        ObjectId = r.Int(i, "object_id")
        SystemObject = r.Flag(i, "is_ms_shipped")
        Text = If(r.Text(i, "definition"), "")
    End Sub
End Class

Public Class Views
    Inherits DmoCollection(Of View2)

    Private ReadOnly _db As Database2

    Friend Sub New(db As Database2)
        _db = db
    End Sub

    Friend Overrides Function Load() As List(Of View2)
        Dim r = Objects(_db, "V", "V", "V")
        Dim list As New List(Of View2)
        For i = 0 To r.Rows.Count - 1
            Dim v As New View2 With {.Db = _db}
            v.Fill(r, i)
            list.Add(v)
        Next
        Return list
    End Function

    Friend Overrides Function ItemName(item As View2) As String
        Return item.Name
    End Function
End Class

Public Class View2
    Inherits DmoModule

    Private _indexes As Indexes
    Private _triggers As Triggers
    Private _columns As Columns

    Public ReadOnly Property Indexes As Indexes
        Get
            If _indexes Is Nothing Then _indexes = New Indexes(Db, ObjectId, Name, Nothing)
            Return _indexes
        End Get
    End Property

    Public ReadOnly Property Triggers As Triggers
        Get
            If _triggers Is Nothing Then _triggers = New Triggers(Db, ObjectId, Nothing)
            Return _triggers
        End Get
    End Property

    Public Function ListColumns() As Columns
        If _columns Is Nothing Then _columns = New Columns(Db, ObjectId, Nothing)
        Return _columns
    End Function

    ''' <summary>
    ''' ScriptFilePath is never read here or in the other Script methods of these modules, so the
    ''' script is only returned; the library's Script also writes it to that file when a path is
    ''' given.
    ''' </summary>
    Public Function Script(Optional ScriptType As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default, Optional ScriptFilePath As Object = Nothing) As String
        Dim sql = ScriptModule("VIEW", Name, Text, ScriptType)
        If Creates(ScriptType) AndAlso Has(ScriptType, SQLDMO_SCRIPT_TYPE.SQLDMOScript_Indexes) Then
            For Each ix In Indexes
                sql &= ix.Script()
            Next
        End If
        If Creates(ScriptType) AndAlso Has(ScriptType, SQLDMO_SCRIPT_TYPE.SQLDMOScript_Triggers) Then
            For Each t In Triggers
                sql &= t.Script()
            Next
        End If
        Return sql
    End Function

    ''' <summary>Runs the view's text as ALTER VIEW.</summary>
    Public Sub Alter(NewText As String)
        Db.Query(Regex.Replace(NewText, "^\s*CREATE\b", "ALTER", RegexOptions.IgnoreCase))
    End Sub

    Public Sub Remove()
        Db.Query("DROP VIEW " & Dbo(Name))
        Db.Views.Refresh()
    End Sub
End Class

Public Class StoredProcedures
    Inherits DmoCollection(Of StoredProcedure2)

    Private ReadOnly _db As Database2

    Friend Sub New(db As Database2)
        _db = db
    End Sub

    Friend Overrides Function Load() As List(Of StoredProcedure2)
        Dim r = Objects(_db, "P", "P", "P")
        Dim list As New List(Of StoredProcedure2)
        For i = 0 To r.Rows.Count - 1
            Dim p As New StoredProcedure2 With {.Db = _db}
            p.Fill(r, i)
            list.Add(p)
        Next
        Return list
    End Function

    Friend Overrides Function ItemName(item As StoredProcedure2) As String
        Return item.Name
    End Function
End Class

Public Class StoredProcedure2
    Inherits DmoModule

    ''' <summary>1: a Transact-SQL procedure.</summary>
    Public ReadOnly Property Type As Integer = 1

    Public Function Script(Optional ScriptType As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default, Optional ScriptFilePath As Object = Nothing) As String
        Return ScriptModule("PROCEDURE", Name, Text, ScriptType)
    End Function

    Public Sub Remove()
        Db.Query("DROP PROCEDURE " & Dbo(Name))
        Db.StoredProcedures.Refresh()
    End Sub
End Class

Public Interface _UserDefinedFunction
    Function Script(Optional ScriptType As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default, Optional ScriptFilePath As Object = Nothing) As String
End Interface

Public Class UserDefinedFunctions
    Inherits DmoCollection(Of UserDefinedFunction)

    Private ReadOnly _db As Database2

    Friend Sub New(db As Database2)
        _db = db
    End Sub

    Friend Overrides Function Load() As List(Of UserDefinedFunction)
        Dim r = Objects(_db, "FN", "IF", "TF")
        Dim list As New List(Of UserDefinedFunction)
        For i = 0 To r.Rows.Count - 1
            Dim f As New UserDefinedFunction With {.Db = _db}
            f.Fill(r, i)
            ' 1 scalar, 2 inline table-valued, 3 multi-statement table-valued.
            f.Type = Array.IndexOf({"FN", "IF", "TF"}, r.Text(i, "type").Trim().ToUpperInvariant()) + 1
            list.Add(f)
        Next
        Return list
    End Function

    Friend Overrides Function ItemName(item As UserDefinedFunction) As String
        Return item.Name
    End Function
End Class

Public Class UserDefinedFunction
    Inherits DmoModule
    Implements _UserDefinedFunction

    Public Property Type As Integer

    Public Function Script(Optional ScriptType As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default, Optional ScriptFilePath As Object = Nothing) As String Implements _UserDefinedFunction.Script
        Return ScriptModule("FUNCTION", Name, Text, ScriptType)
    End Function

    Public Sub Remove()
        Db.Query("DROP FUNCTION " & Dbo(Name))
        Db.UserDefinedFunctions.Refresh()
    End Sub
End Class
