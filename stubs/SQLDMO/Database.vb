' Stand-in for SQL-DMO (see README.md, "Stand-ins"): a database, its object collections read from the
' catalog views, its files (for CREATE DATABASE), the system data types, and backup/restore.
Imports System.Globalization
Imports System.Text

Public Class Database2
    Friend Server As SQLServer2
    Private _tables As Tables
    Private _views As Views
    Private _procedures As StoredProcedures
    Private _functions As UserDefinedFunctions
    Private _defaultCollation As String

    Public Property Name As String = ""
    Public ReadOnly Property FileGroups As New FileGroups()
    Public ReadOnly Property TransactionLog As New TransactionLog()

    Friend Function Owner() As SQLServer2
        If Server Is Nothing Then Throw Fail("The database object '" & Name & "' is not on a server.")
        Server.CheckConnected()
        Return Server
    End Function

    Public ReadOnly Property Tables As Tables
        Get
            If _tables Is Nothing Then _tables = New Tables(Me)
            Return _tables
        End Get
    End Property

    Public ReadOnly Property Views As Views
        Get
            If _views Is Nothing Then _views = New Views(Me)
            Return _views
        End Get
    End Property

    Public ReadOnly Property StoredProcedures As StoredProcedures
        Get
            If _procedures Is Nothing Then _procedures = New StoredProcedures(Me)
            Return _procedures
        End Get
    End Property

    Public ReadOnly Property UserDefinedFunctions As UserDefinedFunctions
        Get
            If _functions Is Nothing Then _functions = New UserDefinedFunctions(Me)
            Return _functions
        End Get
    End Property

    Public ReadOnly Property SystemDatatypes As New SystemDatatypes()

    ''' <summary>The folder of the primary data file, ending with a separator.</summary>
    Public ReadOnly Property PrimaryFilePath As String
        Get
            Dim r = Query("SELECT physical_name FROM sys.database_files WHERE file_id = 1")
            If r.Rows.Count = 0 Then Return ""
            Dim path = r.Text(0, "physical_name")
            Dim cut = Math.Max(path.LastIndexOf("\"c), path.LastIndexOf("/"c))
            Return path.Substring(0, cut + 1)
        End Get
    End Property

    ''' <summary>The database's collation, which table scripts leave out.</summary>
    Friend ReadOnly Property DefaultCollation As String
        Get
            If _defaultCollation Is Nothing Then
                Dim r = Run(Owner(), "", "SELECT collation_name FROM sys.databases WHERE name = @p0", Name)
                _defaultCollation = If(r.Rows.Count > 0, If(r.Text(0, "collation_name"), ""), "")
            End If
            Return _defaultCollation
        End Get
    End Property

    Friend Function Query(sql As String, ParamArray args() As Object) As ResultSet
        Return Run(Owner(), Name, sql, args)
    End Function

    Public Function ExecuteWithResults(Command As String, Optional Length As Object = Nothing) As QueryResults2
        Return New QueryResults2(Query(Command))
    End Function

    Public Sub ExecuteImmediate(Command As String, Optional ExecutionType As SQLDMO_EXEC_TYPE = SQLDMO_EXEC_TYPE.SQLDMOExec_Default, Optional Length As Object = Nothing)
        ' ExecutionType and Length are ignored, so options such as continuing after an error have
        ' no effect here, unlike SQL-DMO.
        Query(Command)
    End Sub

    Public Sub Shrink(FreeSpaceInPercent As Integer, Optional Truncate As Object = Nothing)
        ' Truncate is ignored and the default shrink always runs, unlike SQL-DMO, where it can ask
        ' for no truncation, truncation only or emptying a file.
        Query("DBCC SHRINKDATABASE (" & Q(Name) & ", " & FreeSpaceInPercent.ToString(CultureInfo.InvariantCulture) & ")")
    End Sub

    Public Sub Remove()
        Dim srv = Owner()
        Run(srv, "", "DROP DATABASE " & Q(Name))
        srv.Databases.Refresh()
    End Sub

    Friend Function CreateScript() As String
        Dim sql As New StringBuilder("CREATE DATABASE " & Q(Name))
        Dim files = FileGroups.All.SelectMany(Function(g) g.DBFiles.List).ToList()
        If files.Count > 0 Then
            ' Files of every filegroup go under PRIMARY, so a file added to another group gets no
            ' filegroup of its own as SQL-DMO would script it.
            sql.Append(" ON PRIMARY ").Append(String.Join(", ", files.Select(Function(f) FileSpec(f.Name, f.PhysicalName, f.FileGrowth, f.FileGrowthType))))
        End If
        If TransactionLog.LogFiles.List.Count > 0 Then
            sql.Append(" LOG ON ").Append(String.Join(", ", TransactionLog.LogFiles.List.Select(Function(f) FileSpec(f.Name, f.PhysicalName, 0, SQLDMO_GROWTH_TYPE.SQLDMOGrowth_MB))))
        End If
        Return sql.ToString()
    End Function

    Private Shared Function FileSpec(name As String, path As String, growth As Integer, growthType As SQLDMO_GROWTH_TYPE) As String
        Dim spec = "(NAME = " & Lit(name) & ", FILENAME = " & Lit(path)
        If growth > 0 Then spec &= ", FILEGROWTH = " & growth.ToString(CultureInfo.InvariantCulture) & If(growthType = SQLDMO_GROWTH_TYPE.SQLDMOGrowth_Percent, "%", "MB")
        Return spec & ")"
    End Function
End Class

Public Class Database2Class
    Inherits Database2
End Class

Public Class FileGroups
    Private ReadOnly _groups As New Dictionary(Of String, FileGroup)(StringComparer.OrdinalIgnoreCase)

    Default Public ReadOnly Property Item(index As Object) As FileGroup
        Get
            Dim name = CStr(index)
            If Not _groups.ContainsKey(name) Then _groups(name) = New FileGroup With {.Name = name}
            Return _groups(name)
        End Get
    End Property

    Friend ReadOnly Property All As IEnumerable(Of FileGroup)
        Get
            Return _groups.Values
        End Get
    End Property
End Class

Public Class FileGroup
    Public Property Name As String
    Public ReadOnly Property DBFiles As New DBFiles()
End Class

Public Class DBFiles
    Friend ReadOnly List As New List(Of DBFile)

    Public Sub Add(DBFile As DBFile)
        List.Add(DBFile)
    End Sub
End Class

Public Class DBFile
    Public Property Name As String = ""
    Public Property PhysicalName As String = ""
    Public Property PrimaryFile As Boolean
    Public Property FileGrowthType As SQLDMO_GROWTH_TYPE
    Public Property FileGrowth As Integer
End Class

Public Class DBFileClass
    Inherits DBFile
End Class

Public Class TransactionLog
    Public ReadOnly Property LogFiles As New LogFiles()
End Class

Public Class LogFiles
    Friend ReadOnly List As New List(Of LogFile2)

    Public Sub Add(LogFile As LogFile2)
        List.Add(LogFile)
    End Sub
End Class

Public Class LogFile2
    Public Property Name As String = ""
    Public Property PhysicalName As String = ""
End Class

Public Class LogFile2Class
    Inherits LogFile2
End Class

Public Class SystemDatatypes
    Default Public ReadOnly Property Item(index As Object) As SystemDatatype2
        Get
            ' Any name gives an object, even one that names no type, unlike SQL-DMO, where a name
            ' not in the collection is an error.
            Return New SystemDatatype2(CStr(index).ToLowerInvariant())
        End Get
    End Property
End Class

''' <summary>What SQL Server's own data types allow, by type name.</summary>
Public Class SystemDatatype2
    Private ReadOnly _name As String

    Friend Sub New(name As String)
        _name = name
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return _name
        End Get
    End Property

    Public ReadOnly Property AllowLength As Boolean
        Get
            Return {"char", "varchar", "nchar", "nvarchar", "binary", "varbinary"}.Contains(_name)
        End Get
    End Property

    Public ReadOnly Property IsNumeric As Boolean
        Get
            Return {"decimal", "numeric"}.Contains(_name)
        End Get
    End Property

    Public ReadOnly Property AllowNulls As Boolean
        Get
            Return _name <> "timestamp"
        End Get
    End Property

    Public ReadOnly Property IsVariableLength As Boolean
        Get
            Return {"varchar", "nvarchar", "varbinary", "text", "ntext", "image"}.Contains(_name)
        End Get
    End Property
End Class

''' <summary>BACKUP DATABASE to the file in Files.</summary>
Public Class Backup2
    Public Property Database As String = ""
    Public Property Files As String = ""

    Public Sub SQLBackup(SQLServer As SQLServer2)
        SQLServer.CheckConnected()
        ' WITH INIT overwrites the file on every backup, where SQL-DMO appends to it unless
        ' Initialize is set.
        Run(SQLServer, "", "BACKUP DATABASE " & Q(Database) & " TO DISK = " & Lit(Files) & " WITH INIT")
    End Sub
End Class

''' <summary>RESTORE DATABASE from the file in Files; RelocateFiles lists "logical , [path]" pairs.</summary>
Public Class Restore2
    Public Property Database As String = ""
    Public Property Files As String = ""
    ''' <summary>
    ''' Action is never read: every restore is of the whole database, whatever it asks.
    ''' </summary>
    Public Property Action As SQLDMO_RESTORE_TYPE
    Public Property ReplaceDatabase As Boolean
    Public Property RelocateFiles As String = ""

    Public Function ReadFileList(SQLServer As SQLServer2) As QueryResults
        SQLServer.CheckConnected()
        Return New QueryResults(Run(SQLServer, "", "RESTORE FILELISTONLY FROM DISK = " & Lit(Files)))
    End Function

    Public Sub SQLRestore(SQLServer As SQLServer2)
        SQLServer.CheckConnected()
        Dim options As New List(Of String)
        If ReplaceDatabase Then options.Add("REPLACE")
        Dim parts = RelocateFiles.Split(","c).Select(Function(p) p.Trim().Trim("["c, "]"c)).ToList()
        For i = 0 To parts.Count - 2 Step 2
            If parts(i) <> "" Then options.Add("MOVE " & Lit(parts(i)) & " TO " & Lit(parts(i + 1)))
        Next
        Run(SQLServer, "", "RESTORE DATABASE " & Q(Database) & " FROM DISK = " & Lit(Files) &
            If(options.Count > 0, " WITH " & String.Join(", ", options), ""))
    End Sub
End Class
