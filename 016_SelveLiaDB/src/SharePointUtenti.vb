''' <summary>
''' Wraps the generated SharePointUtentiDataTable in a strongly typed layer over the base FdTable,
''' so callers get typed table, row and column members instead of plain DataTable objects. Every
''' typed member casts or delegates to the base class, which keeps the real table, current row and
''' data access. Key lookups take a single NomeUtente value, pack it into a one-element object array
''' and pass it to the matching base method. The companion schema class returns the same table and
''' column names as plain strings, usable without any instance.
''' </summary>
Public Class FdSharePointUtenti
    Inherits Vellelio.Data.FdTable
    Public Sub New()
        MyBase.New
    End Sub
    ''' <summary>
    ''' The typed table is widened to DataTable for the base constructor, so only generated
    ''' SharePointUtenti tables can be passed in here, while the base still stores a plain
    ''' DataTable.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.SharePointUtentiDataTable)
        MyBase.New(CType(Table,System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Same as the table-only constructor, but also hands the database object to the base, which
    ''' the data-access calls below presumably need.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.SharePointUtentiDataTable)
        MyBase.New(dataBase, CType(Table,System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Shadows the base Table so callers see the typed table; the getter casts back and throws
    ''' InvalidCastException if the base holds a DataTable of another type, while Nothing passes
    ''' through as Nothing.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.SharePointUtentiDataTable
        Get
            Return CType(MyBase.Table,FdDataset.SharePointUtentiDataTable)
        End Get
        Set
            MyBase.Table = CType(value, System.Data.DataTable)
        End Set
    End Property
    ''' <summary>
    ''' Each column property reads Table on every call, so after Table is reassigned they return
    ''' columns of the new table, and they throw NullReferenceException while Table is Nothing.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As  System.Data.DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property NomeUtenteColumn() As  System.Data.DataColumn
        Get
            Return Table.NomeUtenteColumn
        End Get
    End Property

    Public ReadOnly Property AutomaticoUtenteColumn() As  System.Data.DataColumn
        Get
            Return Table.AutomaticoUtenteColumn
        End Get
    End Property

    Public ReadOnly Property AutomaticoPasswordColumn() As  System.Data.DataColumn
        Get
            Return Table.AutomaticoPasswordColumn
        End Get
    End Property

    Public ReadOnly Property AutomaticoDominioColumn() As  System.Data.DataColumn
        Get
            Return Table.AutomaticoDominioColumn
        End Get
    End Property

    Public ReadOnly Property ManualeUtenteColumn() As  System.Data.DataColumn
        Get
            Return Table.ManualeUtenteColumn
        End Get
    End Property

    Public ReadOnly Property ManualePasswordColumn() As  System.Data.DataColumn
        Get
            Return Table.ManualePasswordColumn
        End Get
    End Property

    Public ReadOnly Property ManualeDominioColumn() As  System.Data.DataColumn
        Get
            Return Table.ManualeDominioColumn
        End Get
    End Property

    Public ReadOnly Property UtenteCreazioneColumn() As  System.Data.DataColumn
        Get
            Return Table.UtenteCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property DataCreazioneColumn() As  System.Data.DataColumn
        Get
            Return Table.DataCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property UtenteModificaColumn() As  System.Data.DataColumn
        Get
            Return Table.UtenteModificaColumn
        End Get
    End Property

    Public ReadOnly Property DataModificaColumn() As  System.Data.DataColumn
        Get
            Return Table.DataModificaColumn
        End Get
    End Property

    ''' <summary>
    ''' The double-underscore name is kept exactly as the typed table defines it; the schema class
    ''' returns the same text.
    ''' </summary>
    Public ReadOnly Property __AutoNodoColumn() As  System.Data.DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property

    ''' <summary>
    ''' Casts the base current row to the typed row, giving typed field access; a row from another
    ''' table type would fail the cast.
    ''' </summary>
    Public ReadOnly Shadows Property Row() As FdDataset.SharePointUtentiRow
        Get
            Return CType(MyBase.Row,FdDataset.SharePointUtentiRow)
        End Get
    End Property
    ''' <summary>
    ''' Each SetXByString pair routes through the base SetByString with the matching typed column,
    ''' so text-to-column conversion and null handling stay in one place in the base class.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub

    ''' <summary>
    ''' Each GetXInString counterpart reads the same column through the base GetInString, so the
    ''' string form matches what SetByString accepts.
    ''' </summary>
    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function

    Public Sub SetNomeUtenteByString(ByVal strValue As String)
        SetByString(Table.NomeUtenteColumn, strValue)
    End Sub

    Public Function GetNomeUtenteInString() As String
        Return Me.GetInString(Table.NomeUtenteColumn)
    End Function

    Public Sub SetAutomaticoUtenteByString(ByVal strValue As String)
        SetByString(Table.AutomaticoUtenteColumn, strValue)
    End Sub

    Public Function GetAutomaticoUtenteInString() As String
        Return Me.GetInString(Table.AutomaticoUtenteColumn)
    End Function

    Public Sub SetAutomaticoPasswordByString(ByVal strValue As String)
        SetByString(Table.AutomaticoPasswordColumn, strValue)
    End Sub

    Public Function GetAutomaticoPasswordInString() As String
        Return Me.GetInString(Table.AutomaticoPasswordColumn)
    End Function

    Public Sub SetAutomaticoDominioByString(ByVal strValue As String)
        SetByString(Table.AutomaticoDominioColumn, strValue)
    End Sub

    Public Function GetAutomaticoDominioInString() As String
        Return Me.GetInString(Table.AutomaticoDominioColumn)
    End Function

    Public Sub SetManualeUtenteByString(ByVal strValue As String)
        SetByString(Table.ManualeUtenteColumn, strValue)
    End Sub

    Public Function GetManualeUtenteInString() As String
        Return Me.GetInString(Table.ManualeUtenteColumn)
    End Function

    Public Sub SetManualePasswordByString(ByVal strValue As String)
        SetByString(Table.ManualePasswordColumn, strValue)
    End Sub

    Public Function GetManualePasswordInString() As String
        Return Me.GetInString(Table.ManualePasswordColumn)
    End Function

    Public Sub SetManualeDominioByString(ByVal strValue As String)
        SetByString(Table.ManualeDominioColumn, strValue)
    End Sub

    Public Function GetManualeDominioInString() As String
        Return Me.GetInString(Table.ManualeDominioColumn)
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
    ''' Defaults match the base call: no data filling and, if filling, only NOT NULL columns; the
    ''' result is cast to the typed row.
    ''' </summary>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = false, Optional ByVal onlyNOTNULLColumns As Boolean = true) As FdDataset.SharePointUtentiRow
        Return CType(MyBase.NewRow(fillData,onlyNOTNULLColumns),FdDataset.SharePointUtentiRow)
    End Function
    ''' <summary>
    ''' Dim fdArgs(0) creates a one-element array (upper bound 0), holding NomeUtente as the only
    ''' key value passed to the base lookup.
    ''' </summary>
    Public Overloads Function Exists(ByVal NomeUtente As String) As Boolean
        Dim fdArgs(0) As Object
        fdArgs(0) = NomeUtente
        Return MyBase.Exists(fdArgs)
    End Function

    ''' <summary>
    ''' Object overload lets callers pass a raw value such as a field read from another row; a
    ''' String argument still binds to the String overload, and both build the same one-element
    ''' array.
    ''' </summary>
    Public Overloads Function Exists(ByVal NomeUtente As Object) As Boolean
        Dim fdArgs(0) As Object
        fdArgs(0) = NomeUtente
        Return MyBase.Exists(fdArgs)
    End Function
    ''' <summary>
    ''' Read only has a String overload, so non-string key values must be converted by the caller
    ''' first.
    ''' </summary>
    Public Overloads Function Read(ByVal NomeUtente As String) As Boolean
        Dim fdArgs(0) As Object
        fdArgs(0) = NomeUtente
        Return MyBase.Read(fdArgs)
    End Function
    ''' <summary>
    ''' Find also takes only a String key and returns the base result unchanged.
    ''' </summary>
    Public Overloads Function Find(ByVal NomeUtente As String) As Boolean
        Dim fdArgs(0) As Object
        fdArgs(0) = NomeUtente
        Return MyBase.Find(fdArgs)
    End Function
    ''' <summary>
    ''' Despite the plural name, exactly one key value, NomeUtente, is packed; the Integer comes
    ''' straight from the base Fill.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal NomeUtente As Object) As Integer
        Dim fdArgs(0) As Object
        fdArgs(0) = NomeUtente
        Return MyBase.Fill(fdArgs)
    End Function
    ''' <summary>
    ''' Mirrors FillByPrimaryKeys but calls the base Load, returning its Integer unchanged.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal NomeUtente As Object) As Integer
        Dim fdArgs(0) As Object
        fdArgs(0) = NomeUtente
        Return MyBase.Load(fdArgs)
    End Function
End Class
''' <summary>
''' Shared functions returning fixed names, so table and column names can be used as strings without
''' creating FdSharePointUtenti or a dataset.
''' </summary>
Public Class FdSharePointUtentiSchema
    ''' <summary>
    ''' Must stay equal to the typed table name; nothing here checks it against the dataset.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "SharePointUtenti"
    End Function
    ''' <summary>
    ''' The lowercase rowguid matches the casing used by rowguidColumn in the wrapper above.
    ''' </summary>
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function

    Public Shared Function GetNomeUtenteColumnName() As String
        Return "NomeUtente"
    End Function

    Public Shared Function GetAutomaticoUtenteColumnName() As String
        Return "AutomaticoUtente"
    End Function

    Public Shared Function GetAutomaticoPasswordColumnName() As String
        Return "AutomaticoPassword"
    End Function

    Public Shared Function GetAutomaticoDominioColumnName() As String
        Return "AutomaticoDominio"
    End Function

    Public Shared Function GetManualeUtenteColumnName() As String
        Return "ManualeUtente"
    End Function

    Public Shared Function GetManualePasswordColumnName() As String
        Return "ManualePassword"
    End Function

    Public Shared Function GetManualeDominioColumnName() As String
        Return "ManualeDominio"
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
    ''' Returns the name exactly as written, leading double underscore included, matching
    ''' __AutoNodoColumn.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function

End Class
