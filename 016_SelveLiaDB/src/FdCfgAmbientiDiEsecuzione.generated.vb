' Wraps the CfgAmbientiDiEsecuzione data table in a typed layer over the base FdTable. Each column
' is exposed as a DataColumn property and as a string getter/setter pair that routes through the
' base SetByString and GetInString. The base Table, Row and NewRow results are cast to the typed
' table and row. Exists, Read, Find, FillByPrimaryKeys and LoadByPrimaryKeys put the
' AmbienteDiEsecuzione value into a one-element object array and pass it to the matching base
' method, so that one value serves as the whole key. A companion schema class returns the table
' and column names as literal strings for code that needs names rather than column objects.
Option Strict Off
Option Explicit On
Public Class FdCfgAmbientiDiEsecuzione
    Inherits Vellelio.Data.FdTable

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The typed table is handed straight to the base constructor, which makes it the table that
    ''' the Table property later casts back.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.CfgAmbientiDiEsecuzioneDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Same as the one-argument form, but the base also receives the database that this table
    ''' wrapper is bound to.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.CfgAmbientiDiEsecuzioneDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Overloads narrows the base property to the typed table so that the column properties below
    ''' can reach the strongly typed column members.
    ''' </summary>
    Public Overridable Overloads Property Table() As FdDataset.CfgAmbientiDiEsecuzioneDataTable
        Get
            ' If the base holds a table of another type, this cast throws InvalidCastException. If
            ' it holds Nothing, the result is Nothing, and every column accessor below then fails
            ' with NullReferenceException.
            Return CType(MyBase.Table, FdDataset.CfgAmbientiDiEsecuzioneDataTable)
        End Get
        Set(ByVal value As FdDataset.CfgAmbientiDiEsecuzioneDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
        Get
            ' Each column property reads through Table on every call, so it follows a table
            ' replaced through the setter rather than caching the old column.
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property AmbienteDiEsecuzioneColumn() As System.Data.DataColumn
        Get
            Return Table.AmbienteDiEsecuzioneColumn
        End Get
    End Property

    Public ReadOnly Property DescrizioneColumn() As System.Data.DataColumn
        Get
            Return Table.DescrizioneColumn
        End Get
    End Property

    Public ReadOnly Property MostraInStatusBarColumn() As System.Data.DataColumn
        Get
            Return Table.MostraInStatusBarColumn
        End Get
    End Property

    Public ReadOnly Property UtenteCreazioneColumn() As System.Data.DataColumn
        Get
            Return Table.UtenteCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property DataCreazioneColumn() As System.Data.DataColumn
        Get
            Return Table.DataCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property UtenteModificaColumn() As System.Data.DataColumn
        Get
            Return Table.UtenteModificaColumn
        End Get
    End Property

    Public ReadOnly Property DataModificaColumn() As System.Data.DataColumn
        Get
            Return Table.DataModificaColumn
        End Get
    End Property


    Public ReadOnly Property __AutoNodoColumn() As System.Data.DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property


    ''' <summary>
    ''' Shadows hides the base Row only for callers using this type; code holding a base-typed
    ''' reference still gets the untyped row.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.CfgAmbientiDiEsecuzioneRow
        Get
            Return CType(MyBase.Row, FdDataset.CfgAmbientiDiEsecuzioneRow)
        End Get
    End Property
    ''' <summary>
    ''' The conversion from text to the column's type is left entirely to the base SetByString, so
    ''' format rules and failures on bad text come from there.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function


    Public Sub SetAmbienteDiEsecuzioneByString(ByVal strValue As String)
        SetByString(Table.AmbienteDiEsecuzioneColumn, strValue)
    End Sub
    Public Function GetAmbienteDiEsecuzioneInString() As String
        Return Me.GetInString(Table.AmbienteDiEsecuzioneColumn)
    End Function

    Public Sub SetDescrizioneByString(ByVal strValue As String)
        SetByString(Table.DescrizioneColumn, strValue)
    End Sub
    Public Function GetDescrizioneInString() As String
        Return Me.GetInString(Table.DescrizioneColumn)
    End Function

    Public Sub SetMostraInStatusBarByString(ByVal strValue As String)
        SetByString(Table.MostraInStatusBarColumn, strValue)
    End Sub
    Public Function GetMostraInStatusBarInString() As String
        Return Me.GetInString(Table.MostraInStatusBarColumn)
    End Function

    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Table.UtenteCreazioneColumn)
    End Function

    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Table.DataCreazioneColumn)
    End Function

    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Table.UtenteModificaColumn)
    End Function

    Public Sub SetDataModificaByString(ByVal strValue As String)
        SetByString(Table.DataModificaColumn, strValue)
    End Sub
    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Table.DataModificaColumn)
    End Function

    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Table.__AutoNodoColumn)
    End Function


    ''' <summary>
    ''' Both optional flags are forwarded unchanged to the base NewRow, so calling NewRow() means
    ''' fillData False and onlyNOTNULLColumns True; the result is then cast to the typed row.
    ''' </summary>
    Public Shadows Function NewRow(Optional fillData As Boolean = False, Optional onlyNOTNULLColumns As Boolean = True) As FdDataset.CfgAmbientiDiEsecuzioneRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.CfgAmbientiDiEsecuzioneRow)
    End Function

    ''' <summary>
    ''' With a String argument, VB overload resolution picks this overload over the Object one
    ''' below. Both build the same one-element key array, so the result does not depend on which
    ''' overload is chosen.
    ''' </summary>
    Public Overloads Function Exists(AmbienteDiEsecuzione As String) As Boolean
        ' args(0) declares an array with upper bound 0, so it has exactly one slot, matching the
        ' single key value.
        Dim args(0) As Object
        args(0) = AmbienteDiEsecuzione
        Return MyBase.Exists(args)
    End Function
    Public Overloads Function Exists(AmbienteDiEsecuzione As Object) As Boolean
        Dim args(0) As Object
        args(0) = AmbienteDiEsecuzione
        Return MyBase.Exists(args)
    End Function

    ''' <summary>
    ''' Only a String overload exists here, so a non-String key must be converted by the caller.
    ''' </summary>
    Public Overloads Function Read(AmbienteDiEsecuzione As String) As Boolean
        Dim args(0) As Object
        args(0) = AmbienteDiEsecuzione
        Return MyBase.Read(args)
    End Function
    Public Overloads Function Find(AmbienteDiEsecuzione As String) As Boolean
        Dim args(0) As Object
        args(0) = AmbienteDiEsecuzione
        Return MyBase.Find(args)
    End Function

    ''' <summary>
    ''' The Integer comes straight from the base Fill, keyed by the single AmbienteDiEsecuzione
    ''' value.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(AmbienteDiEsecuzione As Object) As Integer
        Dim args(0) As Object
        args(0) = AmbienteDiEsecuzione
        Return MyBase.Fill(args)
    End Function
    ''' <summary>
    ''' Same packing as FillByPrimaryKeys, but the key goes to the base Load instead of Fill.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(AmbienteDiEsecuzione As Object) As Integer
        Dim args(0) As Object
        args(0) = AmbienteDiEsecuzione
        Return MyBase.Load(args)
    End Function

End Class

''' <summary>
''' These names must stay identical to the column properties of FdCfgAmbientiDiEsecuzione, since
''' code using names and code using column objects must refer to the same columns.
''' </summary>
Public Class FdCfgAmbientiDiEsecuzioneSchema
    Public Shared Function GetTableName() As String
        Return "CfgAmbientiDiEsecuzione"
    End Function

    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function

    Public Shared Function GetAmbienteDiEsecuzioneColumnName() As String
        Return "AmbienteDiEsecuzione"
    End Function

    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
    End Function

    Public Shared Function GetMostraInStatusBarColumnName() As String
        Return "MostraInStatusBar"
    End Function

    Public Shared Function GetUtenteCreazioneColumnName() As String
        Return "UtenteCreazione"
    End Function

    Public Shared Function GetDataCreazioneColumnName() As String
        Return "DataCreazione"
    End Function

    Public Shared Function GetUtenteModificaColumnName() As String
        Return "UtenteModifica"
    End Function

    Public Shared Function GetDataModificaColumnName() As String
        Return "DataModifica"
    End Function


    ''' <summary>
    ''' The leading double underscore is part of the literal column name and must be kept exactly as
    ''' written.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function


End Class
