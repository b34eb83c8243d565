''' <summary>
''' Gives typed access to the Packages table of FdDataset through the generic Vellelio.Data.FdTable,
''' with a companion class of literal table and column names. All column properties and string
''' helpers read the shadowing Table property on each call, so they need a PackagesDataTable in the
''' base before use. The key has two string parts, UtilizzoDatabase then Package, which every
''' key-based method packs in that order into a two-element object array for the base class to
''' check, read, find, fill or load. Unlike the three menu tables, this one has no Proprieta column.
''' </summary>
Public Class FdPackages
    Inherits Vellelio.Data.FdTable

    Public Sub New()
        ' With no table from the base, Table is Nothing and every member that dereferences it
        ' throws NullReferenceException.
        MyBase.New()
    End Sub
    Public Sub New(Table As FdDataset.PackagesDataTable)
        MyBase.New(Table)
    End Sub
    Public Sub New(dataBase As Vellelio.Data.FdDatabase, Table As FdDataset.PackagesDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' DirectCast throws InvalidCastException on a base table of another type and yields
    ''' Nothing when none is set; code holding the object as Vellelio.Data.FdTable sees the
    ''' untyped base property instead.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.PackagesDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.PackagesDataTable)
        End Get
        Set
            MyBase.Table = Value
        End Set
    End Property

    ''' <summary>
    ''' Never cached: each property asks the current typed table again, so reassigning Table
    ''' switches every column reference at once.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property UtilizzoDatabaseColumn() As DataColumn
        Get
            Return Table.UtilizzoDatabaseColumn
        End Get
    End Property

    Public ReadOnly Property PackageColumn() As DataColumn
        Get
            Return Table.PackageColumn
        End Get
    End Property

    ''' <summary>
    ''' SequenzaUtilizzo and SequenzaPackage are ordinary columns here; no member of this class
    ''' sorts by them or includes them in the key.
    ''' </summary>
    Public ReadOnly Property SequenzaUtilizzoColumn() As DataColumn
        Get
            Return Table.SequenzaUtilizzoColumn
        End Get
    End Property

    Public ReadOnly Property SequenzaPackageColumn() As DataColumn
        Get
            Return Table.SequenzaPackageColumn
        End Get
    End Property

    Public ReadOnly Property PathColumn() As DataColumn
        Get
            Return Table.PathColumn
        End Get
    End Property

    Public ReadOnly Property EseguibileColumn() As DataColumn
        Get
            Return Table.EseguibileColumn
        End Get
    End Property

    Public ReadOnly Property UtenteCreazioneColumn() As DataColumn
        Get
            Return Table.UtenteCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property DataCreazioneColumn() As DataColumn
        Get
            Return Table.DataCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property UtenteModificaColumn() As DataColumn
        Get
            Return Table.UtenteModificaColumn
        End Get
    End Property

    Public ReadOnly Property DataModificaColumn() As DataColumn
        Get
            Return Table.DataModificaColumn
        End Get
    End Property

    Public ReadOnly Property __AutoNodoColumn() As DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property

    ''' <summary>
    ''' Nothing when the base has no current row; InvalidCastException when that row comes from
    ''' another table type.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.PackagesRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.PackagesRow)
        End Get
    End Property

    ''' <summary>
    ''' Each helper passes the typed column to the base SetByString or GetInString, which owns all
    ''' conversion between text and the column's data type.
    ''' </summary>
    Public Sub SetrowguidByString(strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return GetInString(Table.rowguidColumn)
    End Function
    Public Sub SetUtilizzoDatabaseByString(strValue As String)
        SetByString(Table.UtilizzoDatabaseColumn, strValue)
    End Sub
    Public Function GetUtilizzoDatabaseInString() As String
        Return GetInString(Table.UtilizzoDatabaseColumn)
    End Function
    Public Sub SetPackageByString(strValue As String)
        SetByString(Table.PackageColumn, strValue)
    End Sub
    Public Function GetPackageInString() As String
        Return GetInString(Table.PackageColumn)
    End Function
    Public Sub SetSequenzaUtilizzoByString(strValue As String)
        SetByString(Table.SequenzaUtilizzoColumn, strValue)
    End Sub
    Public Function GetSequenzaUtilizzoInString() As String
        Return GetInString(Table.SequenzaUtilizzoColumn)
    End Function
    Public Sub SetSequenzaPackageByString(strValue As String)
        SetByString(Table.SequenzaPackageColumn, strValue)
    End Sub
    Public Function GetSequenzaPackageInString() As String
        Return GetInString(Table.SequenzaPackageColumn)
    End Function
    Public Sub SetPathByString(strValue As String)
        SetByString(Table.PathColumn, strValue)
    End Sub
    Public Function GetPathInString() As String
        Return GetInString(Table.PathColumn)
    End Function
    Public Sub SetEseguibileByString(strValue As String)
        SetByString(Table.EseguibileColumn, strValue)
    End Sub
    Public Function GetEseguibileInString() As String
        Return GetInString(Table.EseguibileColumn)
    End Function
    Public Sub SetUtenteCreazioneByString(strValue As String)
        SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    Public Function GetUtenteCreazioneInString() As String
        Return GetInString(Table.UtenteCreazioneColumn)
    End Function
    Public Sub SetDataCreazioneByString(strValue As String)
        SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    Public Function GetDataCreazioneInString() As String
        Return GetInString(Table.DataCreazioneColumn)
    End Function
    Public Sub SetUtenteModificaByString(strValue As String)
        SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    Public Function GetUtenteModificaInString() As String
        Return GetInString(Table.UtenteModificaColumn)
    End Function
    Public Sub SetDataModificaByString(strValue As String)
        SetByString(Table.DataModificaColumn, strValue)
    End Sub
    Public Function GetDataModificaInString() As String
        Return GetInString(Table.DataModificaColumn)
    End Function
    ''' <summary>
    ''' As for the other columns, the column is taken from the typed table, not from the schema
    ''' string "__AutoNodo".
    ''' </summary>
    Public Sub Set__AutoNodoByString(strValue As String)
        SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    Public Function Get__AutoNodoInString() As String
        Return GetInString(Table.__AutoNodoColumn)
    End Function
    ''' <summary>
    ''' Defaults fillData False and onlyNOTNULLColumns True are forwarded as given; the base row is
    ''' cast to PackagesRow, so a row of another type throws.
    ''' </summary>
    Public Overloads Function [NewRow](Optional fillData As Boolean = False, Optional onlyNOTNULLColumns As Boolean = True) As FdDataset.PackagesRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.PackagesRow)
    End Function

    ''' <summary>
    ''' The brackets only escape the identifier; the parameter is still named Package. Example:
    ''' Exists("A", "B") sends {"A", "B"}, so swapping the two strings compiles and asks the base
    ''' for a different key.
    ''' </summary>
    Public Overloads Function Exists(UtilizzoDatabase As String, [Package] As String) As Boolean
        Return Exists(New Object() {UtilizzoDatabase, [Package]})
    End Function

    ''' <summary>
    ''' Object parts, for values taken from a DataRow; with two String arguments VB binds to the
    ''' String overload instead, and both build the same array.
    ''' </summary>
    Public Overloads Function Exists(UtilizzoDatabase As Object, [Package] As Object) As Boolean
        Return Exists(New Object() {UtilizzoDatabase, [Package]})
    End Function
    ''' <summary>
    ''' Read and Find exist only with String parts; an Object key has to be converted by the caller.
    ''' </summary>
    Public Overloads Function Read(UtilizzoDatabase As String, [Package] As String) As Boolean
        Return [Read](New Object() {UtilizzoDatabase, [Package]})
    End Function

    Public Overloads Function Find(UtilizzoDatabase As String, [Package] As String) As Boolean
        Return Find(New Object() {UtilizzoDatabase, [Package]})
    End Function

    ''' <summary>
    ''' The Integer result is the base Fill count, passed back unchanged; LoadByPrimaryKeys differs
    ''' only in calling Load.
    ''' </summary>
    Public Function FillByPrimaryKeys(UtilizzoDatabase As Object, [Package] As Object) As Integer
        Return Fill(New Object() {UtilizzoDatabase, [Package]})
    End Function

    Public Function LoadByPrimaryKeys(UtilizzoDatabase As Object, [Package] As Object) As Integer
        Return Load(New Object() {UtilizzoDatabase, [Package]})
    End Function
End Class
''' <summary>
''' Static literals, callable without an instance; the wrapper never reads them, so changing one
''' here does not follow a rename in FdDataset or the reverse.
''' </summary>
Public Class FdPackagesSchema
    Public Shared Function GetTableName() As String
        Return "Packages"

    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"

    End Function
    Public Shared Function GetUtilizzoDatabaseColumnName() As String
        Return "UtilizzoDatabase"

    End Function
    ''' <summary>
    ''' The literal is plain "Package"; the brackets in the wrapper's parameters are not part of the
    ''' name.
    ''' </summary>
    Public Shared Function GetPackageColumnName() As String
        Return "Package"

    End Function
    Public Shared Function GetSequenzaUtilizzoColumnName() As String
        Return "SequenzaUtilizzo"

    End Function
    Public Shared Function GetSequenzaPackageColumnName() As String
        Return "SequenzaPackage"

    End Function
    Public Shared Function GetPathColumnName() As String
        Return "Path"

    End Function
    Public Shared Function GetEseguibileColumnName() As String
        Return "Eseguibile"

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
    ''' The UtenteCreazione to DataModifica names, rowguid and __AutoNodo are the same strings as in
    ''' the three menu schema classes.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"

    End Function
End Class
