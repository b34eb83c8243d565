' Wraps four typed DataTables of FdDataset (Licenze, Negozi, Lettori and IndividuiTimbrature),
' each through a pair of classes. A Schema class of shared functions returns fixed table and
' column name strings. An FdTable subclass narrows the base Table and Row to the typed versions
' and adds per-column string accessors and key-based lookups. Every column accessor, string getter
' and setter reaches its column through the Table property, so whatever table the constructor or
' the Table setter supplies is the one they act on. Key lookups pack typed key values into an
' Object array in a fixed order and hand it to the FdTable base, which does the actual work.
Imports Vellelio.Data

''' <summary>
''' Names are returned as literals, so callers can get them without an FdLicenze instance or a
''' loaded table. FdLicenze below never reads these strings, because it takes its columns from the
''' typed table, so an edit here is not seen by it.
''' </summary>
Public Class FdLicenzeSchema
    ''' <summary>
    ''' The table name differs from the class name only by the Fd prefix; the same pattern holds for
    ''' Negozi, Lettori and IndividuiTimbrature.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "Licenze"
    End Function
    ''' <summary>
    ''' The rowguid, UtenteCreazione, DataCreazione, UtenteModifica, DataModifica and __AutoNodo
    ''' names are repeated with identical strings in all four schema classes of this file.
    ''' </summary>
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    Public Shared Function GetIntestatarioColumnName() As String
        Return "Intestatario"
    End Function
    Public Shared Function GetMnemonicoColumnName() As String
        Return "Mnemonico"
    End Function
    Public Shared Function GetIndirizzoMailColumnName() As String
        Return "IndirizzoMail"
    End Function
    Public Shared Function GetUtenteColumnName() As String
        Return "Utente"
    End Function
    ''' <summary>
    ''' The password column names are plain strings like every other; nothing in this class treats
    ''' them differently.
    ''' </summary>
    Public Shared Function GetUtentePasswordColumnName() As String
        Return "UtentePassword"
    End Function
    Public Shared Function GetUtenteNegozioColumnName() As String
        Return "UtenteNegozio"
    End Function
    Public Shared Function GetUtenteNegozioPasswordColumnName() As String
        Return "UtenteNegozioPassword"
    End Function
    Public Shared Function GetSQLUserColumnName() As String
        Return "SQLUser"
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
    ''' __AutoNodo is used as it stands; its double underscore is part of the returned string.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function
End Class
''' <summary>
''' Typed facade over FdTable for the Licenze table. It declares no fields: each member either casts
''' a base member to the Licenze types or forwards to a base method with the column or key values
''' filled in.
''' </summary>
Public Class FdLicenze
    Inherits FdTable

    ''' <summary>
    ''' Leaves the choice of table to FdTable. Column properties and string helpers all go through
    ''' Table, so they work only once the base holds a LicenzeDataTable, whether FdTable supplies
    ''' one or the Table setter does.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The given table is handed to the base unchanged; this overload and the next are the only
    ''' ones that fix the typed table at construction.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.LicenzeDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Arguments reach the base constructor in the same order, database first and table second.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.LicenzeDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Shadows hides FdTable.Table by name, so code that holds this object as an FdTable gets the
    ''' base property and its untyped table, while code that holds it as FdLicenze gets this one.
    ''' The getter casts with CType: it returns Nothing when the base holds Nothing and throws
    ''' InvalidCastException when the base holds a table of another type. Overridable lets a
    ''' subclass replace this typed property in turn.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.LicenzeDataTable
        Get
            Return CType(MyBase.Table, FdDataset.LicenzeDataTable)
        End Get
        Set(ByVal Value As FdDataset.LicenzeDataTable)
            ' The setter accepts only a LicenzeDataTable, so a table that comes in this way cannot
            ' later fail the cast in the getter.
            MyBase.Table = Value
        End Set
    End Property

    ''' <summary>
    ''' Each column property reads Table on every call rather than caching the column, so after
    ''' Table is replaced it returns the new table's column. If Table is Nothing, the call throws
    ''' NullReferenceException.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property
    Public ReadOnly Property IntestatarioColumn() As DataColumn
        Get
            Return Table.IntestatarioColumn
        End Get
    End Property
    Public ReadOnly Property MnemonicoColumn() As DataColumn
        Get
            Return Table.MnemonicoColumn
        End Get
    End Property
    Public ReadOnly Property IndirizzoMailColumn() As DataColumn
        Get
            Return Table.IndirizzoMailColumn
        End Get
    End Property
    Public ReadOnly Property UtenteColumn() As DataColumn
        Get
            Return Table.UtenteColumn
        End Get
    End Property
    Public ReadOnly Property UtentePasswordColumn() As DataColumn
        Get
            Return Table.UtentePasswordColumn
        End Get
    End Property
    Public ReadOnly Property UtenteNegozioColumn() As DataColumn
        Get
            Return Table.UtenteNegozioColumn
        End Get
    End Property
    Public ReadOnly Property UtenteNegozioPasswordColumn() As DataColumn
        Get
            Return Table.UtenteNegozioPasswordColumn
        End Get
    End Property
    Public ReadOnly Property SQLUserColumn() As DataColumn
        Get
            Return Table.SQLUserColumn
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
    ''' Shadows FdTable.Row and casts it to LicenzeRow. Which row is current is decided by FdTable.
    ''' A Nothing row comes back as Nothing, and a row of another table type raises
    ''' InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.LicenzeRow
        Get
            Return CType(MyBase.Row, FdDataset.LicenzeRow)
        End Get
    End Property
    ''' <summary>
    ''' Each Set/Get pair passes the DataColumn object taken from Table, not the name string from
    ''' FdLicenzeSchema, to the base SetByString or GetInString. Converting between text and the
    ''' column's data type, including empty or Nothing strings, is left wholly to the base.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return GetInString(Table.rowguidColumn)
    End Function
    Public Sub SetIntestatarioByString(ByVal strValue As String)
        Me.SetByString(Table.IntestatarioColumn, strValue)
    End Sub
    Public Function GetIntestatarioInString() As String
        Return GetInString(Table.IntestatarioColumn)
    End Function
    Public Sub SetMnemonicoByString(ByVal strValue As String)
        Me.SetByString(Table.MnemonicoColumn, strValue)
    End Sub
    Public Function GetMnemonicoInString() As String
        Return GetInString(Table.MnemonicoColumn)
    End Function
    Public Sub SetIndirizzoMailByString(ByVal strValue As String)
        Me.SetByString(Table.IndirizzoMailColumn, strValue)
    End Sub
    Public Function GetIndirizzoMailInString() As String
        Return GetInString(Table.IndirizzoMailColumn)
    End Function
    Public Sub SetUtenteByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteColumn, strValue)
    End Sub
    Public Function GetUtenteInString() As String
        Return GetInString(Table.UtenteColumn)
    End Function
    ''' <summary>
    ''' Password values go through the same SetByString and GetInString path as every other column,
    ''' with no extra step in this class.
    ''' </summary>
    Public Sub SetUtentePasswordByString(ByVal strValue As String)
        Me.SetByString(Table.UtentePasswordColumn, strValue)
    End Sub
    Public Function GetUtentePasswordInString() As String
        Return GetInString(Table.UtentePasswordColumn)
    End Function
    Public Sub SetUtenteNegozioByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteNegozioColumn, strValue)
    End Sub
    Public Function GetUtenteNegozioInString() As String
        Return GetInString(Table.UtenteNegozioColumn)
    End Function
    Public Sub SetUtenteNegozioPasswordByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteNegozioPasswordColumn, strValue)
    End Sub
    Public Function GetUtenteNegozioPasswordInString() As String
        Return GetInString(Table.UtenteNegozioPasswordColumn)
    End Function
    Public Sub SetSQLUserByString(ByVal strValue As String)
        Me.SetByString(Table.SQLUserColumn, strValue)
    End Sub
    Public Function GetSQLUserInString() As String
        Return GetInString(Table.SQLUserColumn)
    End Function
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    Public Function GetUtenteCreazioneInString() As String
        Return GetInString(Table.UtenteCreazioneColumn)
    End Function
    ''' <summary>
    ''' Text for the creation date passes to SetByString unchanged, so which date formats are
    ''' accepted depends on the base.
    ''' </summary>
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    Public Function GetDataCreazioneInString() As String
        Return GetInString(Table.DataCreazioneColumn)
    End Function
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    Public Function GetUtenteModificaInString() As String
        Return GetInString(Table.UtenteModificaColumn)
    End Function
    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Table.DataModificaColumn, strValue)
    End Sub
    Public Function GetDataModificaInString() As String
        Return GetInString(Table.DataModificaColumn)
    End Function
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    Public Function Get__AutoNodoInString() As String
        Return GetInString(Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' Both options keep the defaults shown and are passed through unchanged. The row
    ''' FdTable.NewRow builds is cast to LicenzeRow, so callers get typed column properties without
    ''' a cast of their own.
    ''' </summary>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.LicenzeRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.LicenzeRow)
    End Function

    ''' <summary>
    ''' Intestatario is the only key value for Licenze. It is wrapped as a one-element Object array,
    ''' the form taken by each of the base Exists, Read, Find, Fill and Load calls in this class. A
    ''' Nothing string is still wrapped, giving an array that holds Nothing, so the base decides
    ''' what that means.
    ''' </summary>
    Public Overloads Function Exists(ByVal Intestatario As String) As Boolean
        Return MyBase.Exists(New Object() {Intestatario})
    End Function
    ''' <summary>
    ''' Takes any value without conversion, such as DBNull.Value or a field read from another row. A
    ''' String argument binds to the overload above, and anything else binds here.
    ''' </summary>
    Public Overloads Function Exists(ByVal Intestatario As [Object]) As Boolean
        Return MyBase.Exists(New [Object]() {Intestatario})
    End Function
    ''' <summary>
    ''' Read and Find build the same one-element array and differ only in the base method they call;
    ''' each returns that method's Boolean unchanged.
    ''' </summary>
    Public Overloads Function Read(ByVal Intestatario As String) As Boolean
        Return MyBase.Read(New Object() {Intestatario})
    End Function
    Public Overloads Function Find(ByVal Intestatario As String) As Boolean
        Return MyBase.Find(New Object() {Intestatario})
    End Function
    ''' <summary>
    ''' Typed as Object so a boxed or DBNull key goes in as it is. The Integer result of the base
    ''' Fill is returned unchanged.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal Intestatario As [Object]) As Integer
        Return MyBase.Fill(New [Object]() {Intestatario})
    End Function
    ''' <summary>
    ''' Mirrors FillByPrimaryKeys but calls the base Load; the key array is built the same way.
    ''' </summary>
    Public Function LoadByPrimaryKeys(ByVal Intestatario As [Object]) As Integer
        Return MyBase.Load(New [Object]() {Intestatario})
    End Function
End Class


''' <summary>
''' Negozio names a column here and also a column of Lettori and IndividuiTimbrature, all with the
''' same string, so one name can serve all three tables.
''' </summary>
Public Class FdNegoziSchema
    Public Shared Function GetTableName() As String
        Return "Negozi"
    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    Public Shared Function GetNegozioColumnName() As String
        Return "Negozio"
    End Function
    ''' <summary>
    ''' GruppoDiNegozi is only a name here; FdNegozi has no lookup keyed on it.
    ''' </summary>
    Public Shared Function GetGruppoDiNegoziColumnName() As String
        Return "GruppoDiNegozi"
    End Function
    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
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
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function
End Class
''' <summary>
''' Typed facade over FdTable for the Negozi table, built the same way as FdLicenze. Its key is a
''' single Int32 Negozio instead of a string.
''' </summary>
Public Class FdNegozi
    Inherits FdTable

    ''' <summary>
    ''' As with FdLicenze, the typed members need the base to hold a NegoziDataTable before they are
    ''' used.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal Table As FdDataset.NegoziDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Database and table go to the base constructor unchanged and in the same order.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.NegoziDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' CType in the getter returns Nothing for a Nothing base table and throws InvalidCastException
    ''' for a table of another type. Shadows means an FdTable-typed reference bypasses this
    ''' property.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.NegoziDataTable
        Get
            Return CType(MyBase.Table, FdDataset.NegoziDataTable)
        End Get
        Set(ByVal Value As FdDataset.NegoziDataTable)
            ' Accepting only a NegoziDataTable keeps the getter's cast valid for tables set
            ' through here.
            MyBase.Table = Value
        End Set
    End Property

    ''' <summary>
    ''' Read from Table on each call, so the column follows any later change of Table; a Nothing
    ''' Table gives NullReferenceException.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property
    Public ReadOnly Property NegozioColumn() As DataColumn
        Get
            Return Table.NegozioColumn
        End Get
    End Property
    Public ReadOnly Property GruppoDiNegoziColumn() As DataColumn
        Get
            Return Table.GruppoDiNegoziColumn
        End Get
    End Property
    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get
            Return Table.DescrizioneColumn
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
    ''' Casts the base current row to NegoziRow. A Nothing row stays Nothing, and a row of another
    ''' type throws InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.NegoziRow
        Get
            Return CType(MyBase.Row, FdDataset.NegoziRow)
        End Get
    End Property
    ''' <summary>
    ''' Same pattern as FdLicenze: the DataColumn from Table, not a schema string, reaches
    ''' SetByString and GetInString, and the base does any text conversion.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return GetInString(Table.rowguidColumn)
    End Function
    ''' <summary>
    ''' Negozio is also the key column. Setting it by string changes the value a later key lookup
    ''' would have to match, but nothing here checks the two against each other.
    ''' </summary>
    Public Sub SetNegozioByString(ByVal strValue As String)
        Me.SetByString(Table.NegozioColumn, strValue)
    End Sub
    Public Function GetNegozioInString() As String
        Return GetInString(Table.NegozioColumn)
    End Function
    Public Sub SetGruppoDiNegoziByString(ByVal strValue As String)
        Me.SetByString(Table.GruppoDiNegoziColumn, strValue)
    End Sub
    Public Function GetGruppoDiNegoziInString() As String
        Return GetInString(Table.GruppoDiNegoziColumn)
    End Function
    Public Sub SetDescrizioneByString(ByVal strValue As String)
        Me.SetByString(Table.DescrizioneColumn, strValue)
    End Sub
    Public Function GetDescrizioneInString() As String
        Return GetInString(Table.DescrizioneColumn)
    End Function
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    Public Function GetUtenteCreazioneInString() As String
        Return GetInString(Table.UtenteCreazioneColumn)
    End Function
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    Public Function GetDataCreazioneInString() As String
        Return GetInString(Table.DataCreazioneColumn)
    End Function
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    Public Function GetUtenteModificaInString() As String
        Return GetInString(Table.UtenteModificaColumn)
    End Function
    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Table.DataModificaColumn, strValue)
    End Sub
    Public Function GetDataModificaInString() As String
        Return GetInString(Table.DataModificaColumn)
    End Function
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    Public Function Get__AutoNodoInString() As String
        Return GetInString(Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' Defaults and pass-through as in FdLicenze.NewRow; only the cast target differs.
    ''' </summary>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.NegoziRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.NegoziRow)
    End Function

    ''' <summary>
    ''' The Int32 key is boxed into a one-element array. The Object overload below boxes nothing
    ''' new, so, for example, a Long 7 reaches the base as a Long rather than an Int32. Read and
    ''' Find take only Int32, so a Long given to them must convert first (implicitly only with
    ''' Option Strict off), and a value outside Int32 range raises OverflowException.
    ''' </summary>
    Public Overloads Function Exists(ByVal Negozio As Int32) As Boolean
        Return MyBase.Exists(New Object() {Negozio})
    End Function
    ''' <summary>
    ''' The Object value is passed as is, with no check that it is an integer.
    ''' </summary>
    Public Overloads Function Exists(ByVal Negozio As [Object]) As Boolean
        Return MyBase.Exists(New [Object]() {Negozio})
    End Function
    ''' <summary>
    ''' Returns the base Read result unchanged for the one-element key array.
    ''' </summary>
    Public Overloads Function Read(ByVal Negozio As Int32) As Boolean
        Return MyBase.Read(New Object() {Negozio})
    End Function
    ''' <summary>
    ''' Same array as Read; only the base method called differs.
    ''' </summary>
    Public Overloads Function Find(ByVal Negozio As Int32) As Boolean
        Return MyBase.Find(New Object() {Negozio})
    End Function
    ''' <summary>
    ''' Object parameter, so the key can be DBNull or any boxed type; the base Fill's Integer result
    ''' is returned as is.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal Negozio As [Object]) As Integer
        Return MyBase.Fill(New [Object]() {Negozio})
    End Function
    ''' <summary>
    ''' Same array as FillByPrimaryKeys, sent to the base Load instead.
    ''' </summary>
    Public Function LoadByPrimaryKeys(ByVal Negozio As [Object]) As Integer
        Return MyBase.Load(New [Object]() {Negozio})
    End Function
End Class


''' <summary>
''' CodiceLettore and Negozio here use the same strings as the columns of the same names in
''' IndividuiTimbrature.
''' </summary>
Public Class FdLettoriSchema
    Public Shared Function GetTableName() As String
        Return "Lettori"
    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    ''' <summary>
    ''' CodiceLettore is the key used by the FdLettori lookups below.
    ''' </summary>
    Public Shared Function GetCodiceLettoreColumnName() As String
        Return "CodiceLettore"
    End Function
    Public Shared Function GetNegozioColumnName() As String
        Return "Negozio"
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
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function
End Class
''' <summary>
''' Typed facade over FdTable for the Lettori table, built like FdLicenze, with the string
''' CodiceLettore as its single key.
''' </summary>
Public Class FdLettori
    Inherits FdTable

    ''' <summary>
    ''' The typed members work only once the base holds a LettoriDataTable.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal Table As FdDataset.LettoriDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Arguments go to the base constructor in the given order.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.LettoriDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Hides FdTable.Table for references typed as FdLettori. The getter's CType returns Nothing
    ''' for a Nothing table and throws InvalidCastException for a table of another type.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.LettoriDataTable
        Get
            Return CType(MyBase.Table, FdDataset.LettoriDataTable)
        End Get
        Set(ByVal Value As FdDataset.LettoriDataTable)
            ' Only a LettoriDataTable can be stored through here, so the getter's cast holds for
            ' it.
            MyBase.Table = Value
        End Set
    End Property

    ''' <summary>
    ''' Each column property reads Table afresh, so the columns follow a replaced table; a Nothing
    ''' Table throws NullReferenceException.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property
    Public ReadOnly Property CodiceLettoreColumn() As DataColumn
        Get
            Return Table.CodiceLettoreColumn
        End Get
    End Property
    Public ReadOnly Property NegozioColumn() As DataColumn
        Get
            Return Table.NegozioColumn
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
    ''' Current row from FdTable, cast to LettoriRow; Nothing stays Nothing, and another row type
    ''' throws InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.LettoriRow
        Get
            Return CType(MyBase.Row, FdDataset.LettoriRow)
        End Get
    End Property
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return GetInString(Table.rowguidColumn)
    End Function
    ''' <summary>
    ''' The DataColumn from Table reaches SetByString; the base does the parsing. Changing the key
    ''' column this way is not checked against existing rows here.
    ''' </summary>
    Public Sub SetCodiceLettoreByString(ByVal strValue As String)
        Me.SetByString(Table.CodiceLettoreColumn, strValue)
    End Sub
    Public Function GetCodiceLettoreInString() As String
        Return GetInString(Table.CodiceLettoreColumn)
    End Function
    ''' <summary>
    ''' The Negozio value is set as text; nothing in this class checks that a matching Negozi row
    ''' exists.
    ''' </summary>
    Public Sub SetNegozioByString(ByVal strValue As String)
        Me.SetByString(Table.NegozioColumn, strValue)
    End Sub
    Public Function GetNegozioInString() As String
        Return GetInString(Table.NegozioColumn)
    End Function
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    Public Function GetUtenteCreazioneInString() As String
        Return GetInString(Table.UtenteCreazioneColumn)
    End Function
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    Public Function GetDataCreazioneInString() As String
        Return GetInString(Table.DataCreazioneColumn)
    End Function
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    Public Function GetUtenteModificaInString() As String
        Return GetInString(Table.UtenteModificaColumn)
    End Function
    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Table.DataModificaColumn, strValue)
    End Sub
    Public Function GetDataModificaInString() As String
        Return GetInString(Table.DataModificaColumn)
    End Function
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    Public Function Get__AutoNodoInString() As String
        Return GetInString(Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' Pass-through to the base NewRow with the same defaults, with the result cast to LettoriRow.
    ''' </summary>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.LettoriRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.LettoriRow)
    End Function

    ''' <summary>
    ''' CodiceLettore is wrapped as a one-element array. A Nothing string still yields an array
    ''' holding Nothing, and the base decides the outcome.
    ''' </summary>
    Public Overloads Function Exists(ByVal CodiceLettore As String) As Boolean
        Return MyBase.Exists(New Object() {CodiceLettore})
    End Function
    ''' <summary>
    ''' Passes any value unconverted, and a String argument prefers the overload above.
    ''' </summary>
    Public Overloads Function Exists(ByVal CodiceLettore As [Object]) As Boolean
        Return MyBase.Exists(New [Object]() {CodiceLettore})
    End Function
    ''' <summary>
    ''' Returns the base Read result unchanged for the one-element array.
    ''' </summary>
    Public Overloads Function Read(ByVal CodiceLettore As String) As Boolean
        Return MyBase.Read(New Object() {CodiceLettore})
    End Function
    ''' <summary>
    ''' Same array as Read, sent to the base Find.
    ''' </summary>
    Public Overloads Function Find(ByVal CodiceLettore As String) As Boolean
        Return MyBase.Find(New Object() {CodiceLettore})
    End Function
    ''' <summary>
    ''' Object key passed as is to Fill; the Integer result is returned unchanged.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal CodiceLettore As [Object]) As Integer
        Return MyBase.Fill(New [Object]() {CodiceLettore})
    End Function
    ''' <summary>
    ''' Same key array as FillByPrimaryKeys, sent to the base Load.
    ''' </summary>
    Public Function LoadByPrimaryKeys(ByVal CodiceLettore As [Object]) As Integer
        Return MyBase.Load(New [Object]() {CodiceLettore})
    End Function
End Class


''' <summary>
''' Shares Negozio and CodiceLettore with the Negozi and Lettori schemas; Individuo and Tick appear
''' only here.
''' </summary>
Public Class FdIndividuiTimbratureSchema
    Public Shared Function GetTableName() As String
        Return "IndividuiTimbrature"
    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    Public Shared Function GetIndividuoColumnName() As String
        Return "Individuo"
    End Function
    ''' <summary>
    ''' Tick is the second part of the two-part key used by FdIndividuiTimbrature, typed as Decimal
    ''' in its lookups.
    ''' </summary>
    Public Shared Function GetTickColumnName() As String
        Return "Tick"
    End Function
    ''' <summary>
    ''' DataOra is a separate column from Tick and takes no part in any lookup here.
    ''' </summary>
    Public Shared Function GetDataOraColumnName() As String
        Return "DataOra"
    End Function
    Public Shared Function GetCodiceLettoreColumnName() As String
        Return "CodiceLettore"
    End Function
    ''' <summary>
    ''' CodiceIButton is used as it stands; it is only a column name in this file.
    ''' </summary>
    Public Shared Function GetCodiceIButtonColumnName() As String
        Return "CodiceIButton"
    End Function
    Public Shared Function GetNegozioColumnName() As String
        Return "Negozio"
    End Function
    ''' <summary>
    ''' EntrataUscita and Estratta are only columns here; none of the lookups below filters on them.
    ''' </summary>
    Public Shared Function GetEntrataUscitaColumnName() As String
        Return "EntrataUscita"
    End Function
    Public Shared Function GetEstrattaColumnName() As String
        Return "Estratta"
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
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function
End Class
''' <summary>
''' Typed facade over FdTable for the IndividuiTimbrature table. Unlike the other three, it keys
''' rows on two values, Individuo and Tick, which every lookup packs in that fixed order.
''' </summary>
Public Class FdIndividuiTimbrature
    Inherits FdTable

    ''' <summary>
    ''' The typed members need the base to hold an IndividuiTimbratureDataTable before they are
    ''' used.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal Table As FdDataset.IndividuiTimbratureDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Database and table are passed to the base in the given order.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.IndividuiTimbratureDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' The CType cast returns Nothing for a Nothing base table and throws InvalidCastException for
    ''' any other table type. Through an FdTable reference the base Table is used instead.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.IndividuiTimbratureDataTable
        Get
            Return CType(MyBase.Table, FdDataset.IndividuiTimbratureDataTable)
        End Get
        Set(ByVal Value As FdDataset.IndividuiTimbratureDataTable)
            ' Only an IndividuiTimbratureDataTable can be stored here, so the getter's cast holds
            ' for it.
            MyBase.Table = Value
        End Set
    End Property

    ''' <summary>
    ''' Read from Table on every call, so the column follows a replaced table; a Nothing Table
    ''' throws NullReferenceException.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property
    Public ReadOnly Property IndividuoColumn() As DataColumn
        Get
            Return Table.IndividuoColumn
        End Get
    End Property
    ''' <summary>
    ''' Returns the column that forms the second half of the key.
    ''' </summary>
    Public ReadOnly Property TickColumn() As DataColumn
        Get
            Return Table.TickColumn
        End Get
    End Property
    Public ReadOnly Property DataOraColumn() As DataColumn
        Get
            Return Table.DataOraColumn
        End Get
    End Property
    Public ReadOnly Property CodiceLettoreColumn() As DataColumn
        Get
            Return Table.CodiceLettoreColumn
        End Get
    End Property
    Public ReadOnly Property CodiceIButtonColumn() As DataColumn
        Get
            Return Table.CodiceIButtonColumn
        End Get
    End Property
    Public ReadOnly Property NegozioColumn() As DataColumn
        Get
            Return Table.NegozioColumn
        End Get
    End Property
    Public ReadOnly Property EntrataUscitaColumn() As DataColumn
        Get
            Return Table.EntrataUscitaColumn
        End Get
    End Property
    Public ReadOnly Property EstrattaColumn() As DataColumn
        Get
            Return Table.EstrattaColumn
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
    ''' Current row from FdTable, cast to IndividuiTimbratureRow; a Nothing row gives Nothing, and
    ''' another type throws InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.IndividuiTimbratureRow
        Get
            Return CType(MyBase.Row, FdDataset.IndividuiTimbratureRow)
        End Get
    End Property
    ''' <summary>
    ''' Each helper hands the typed DataColumn to the base; any parsing of text, such as for Tick,
    ''' DataOra or the boolean-looking Estratta, depends on the base.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return GetInString(Table.rowguidColumn)
    End Function
    Public Sub SetIndividuoByString(ByVal strValue As String)
        Me.SetByString(Table.IndividuoColumn, strValue)
    End Sub
    Public Function GetIndividuoInString() As String
        Return GetInString(Table.IndividuoColumn)
    End Function
    ''' <summary>
    ''' Tick text goes to SetByString unchanged, so its decimal separator and range are whatever the
    ''' base accepts.
    ''' </summary>
    Public Sub SetTickByString(ByVal strValue As String)
        Me.SetByString(Table.TickColumn, strValue)
    End Sub
    Public Function GetTickInString() As String
        Return GetInString(Table.TickColumn)
    End Function
    Public Sub SetDataOraByString(ByVal strValue As String)
        Me.SetByString(Table.DataOraColumn, strValue)
    End Sub
    Public Function GetDataOraInString() As String
        Return GetInString(Table.DataOraColumn)
    End Function
    Public Sub SetCodiceLettoreByString(ByVal strValue As String)
        Me.SetByString(Table.CodiceLettoreColumn, strValue)
    End Sub
    Public Function GetCodiceLettoreInString() As String
        Return GetInString(Table.CodiceLettoreColumn)
    End Function
    Public Sub SetCodiceIButtonByString(ByVal strValue As String)
        Me.SetByString(Table.CodiceIButtonColumn, strValue)
    End Sub
    Public Function GetCodiceIButtonInString() As String
        Return GetInString(Table.CodiceIButtonColumn)
    End Function
    Public Sub SetNegozioByString(ByVal strValue As String)
        Me.SetByString(Table.NegozioColumn, strValue)
    End Sub
    Public Function GetNegozioInString() As String
        Return GetInString(Table.NegozioColumn)
    End Function
    Public Sub SetEntrataUscitaByString(ByVal strValue As String)
        Me.SetByString(Table.EntrataUscitaColumn, strValue)
    End Sub
    Public Function GetEntrataUscitaInString() As String
        Return GetInString(Table.EntrataUscitaColumn)
    End Function
    ''' <summary>
    ''' Estratta is set as text like any other column; this class adds no rule for it.
    ''' </summary>
    Public Sub SetEstrattaByString(ByVal strValue As String)
        Me.SetByString(Table.EstrattaColumn, strValue)
    End Sub
    Public Function GetEstrattaInString() As String
        Return GetInString(Table.EstrattaColumn)
    End Function
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    Public Function GetUtenteCreazioneInString() As String
        Return GetInString(Table.UtenteCreazioneColumn)
    End Function
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    Public Function GetDataCreazioneInString() As String
        Return GetInString(Table.DataCreazioneColumn)
    End Function
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    Public Function GetUtenteModificaInString() As String
        Return GetInString(Table.UtenteModificaColumn)
    End Function
    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Table.DataModificaColumn, strValue)
    End Sub
    Public Function GetDataModificaInString() As String
        Return GetInString(Table.DataModificaColumn)
    End Function
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    Public Function Get__AutoNodoInString() As String
        Return GetInString(Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' Same pass-through and defaults as in the other classes, with the result cast to
    ''' IndividuiTimbratureRow.
    ''' </summary>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.IndividuiTimbratureRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.IndividuiTimbratureRow)
    End Function

    ''' <summary>
    ''' Two-part key packed as {Individuo, Tick} in that order. For example, Exists(12, 3.5D) hands
    ''' the base {12, 3.5D}. An Integer tick such as 40 widens to 40D before boxing, so the array
    ''' always carries a Decimal from this overload.
    ''' </summary>
    Public Overloads Function Exists(ByVal Individuo As Int32, ByVal Tick As Decimal) As Boolean
        Return MyBase.Exists(New Object() {Individuo, Tick})
    End Function
    ''' <summary>
    ''' No conversion: a Double tick stays a Double in the array rather than a Decimal, and a String
    ''' Individuo stays a String. Only the element order matches the typed overload.
    ''' </summary>
    Public Overloads Function Exists(ByVal Individuo As [Object], ByVal Tick As [Object]) As Boolean
        Return MyBase.Exists(New [Object]() {Individuo, Tick})
    End Function
    ''' <summary>
    ''' Same {Individuo, Tick} array as Exists; returns the base Read result unchanged.
    ''' </summary>
    Public Overloads Function Read(ByVal Individuo As Int32, ByVal Tick As Decimal) As Boolean
        Return MyBase.Read(New Object() {Individuo, Tick})
    End Function
    ''' <summary>
    ''' Same array as Read, sent to the base Find.
    ''' </summary>
    Public Overloads Function Find(ByVal Individuo As Int32, ByVal Tick As Decimal) As Boolean
        Return MyBase.Find(New Object() {Individuo, Tick})
    End Function
    ''' <summary>
    ''' Object parameters, so either key part can be DBNull or any boxed value; the base Fill's
    ''' Integer result comes back unchanged.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal Individuo As [Object], ByVal Tick As [Object]) As Integer
        Return MyBase.Fill(New [Object]() {Individuo, Tick})
    End Function
    ''' <summary>
    ''' Same two-element array as FillByPrimaryKeys, in the same order, sent to the base Load.
    ''' </summary>
    Public Function LoadByPrimaryKeys(ByVal Individuo As [Object], ByVal Tick As [Object]) As Integer
        Return MyBase.Load(New [Object]() {Individuo, Tick})
    End Function
End Class
