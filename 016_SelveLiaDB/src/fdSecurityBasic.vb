' Wraps the Utenti and UtentiDettaglio tables of FdDataset in FdTable subclasses, and pairs each
' with a schema class of literal table and column names. Each wrapper narrows the base Table and
' Row to the typed dataset classes with DirectCast and exposes every column as a DataColumn.
' String get and set calls go through the inherited GetInString and SetByString. Key lookups pack
' their typed arguments into an Object array for the inherited Exists, Read, Find, Fill or Load.
' Every member except the constructors reads Table, so a typed table must be in place before they
' are used.
Imports Vellelio.Data

#Region " FdUtenti "
''' <summary>
''' Wrapper for the Utenti table, whose key lookups take the single value Utente; each member
''' narrows a type or builds a key array and then delegates to FdTable.
''' </summary>
Public Class FdUtenti
    Inherits FdTable

    ''' <summary>
    ''' Passes no table to the base, so Table must later hold a UtentiDataTable before any column
    ''' property, accessor or key method is called.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Taking UtentiDataTable rather than a general table means a table of another type is rejected
    ''' at compile time instead of failing later in the Table getter's cast.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.UtentiDataTable)
        MyBase.New(Table)
    End Sub
    ''' <summary>
    ''' Same as the previous constructor, but also hands an FdDatabase to the base constructor,
    ''' ahead of the table.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.UtentiDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' The getter casts with DirectCast, which yields Nothing when the base holds no table and
    ''' throws InvalidCastException when it holds a table of another type; the setter stores into
    ''' the base property. Because this is Shadows, code holding the object as FdTable reaches the
    ''' base Table, not this typed one.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.UtentiDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.UtentiDataTable)
        End Get
        Set(ByVal value As FdDataset.UtentiDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Each column property reads Table afresh on every call, so after Table is replaced the
    ''' properties return the new table's columns; none of them caches a column.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property UtenteColumn() As DataColumn
        Get
            Return Table.UtenteColumn
        End Get
    End Property

    Public ReadOnly Property StatusColumn() As DataColumn
        Get
            Return Table.StatusColumn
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
    ''' DirectCast gives Nothing when the base has no current row and throws InvalidCastException if
    ''' the base row belongs to another table type.
    ''' </summary>
    Public Overloads ReadOnly Property Row() As FdDataset.UtentiRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.UtentiRow)
        End Get
    End Property

    ''' <summary>
    ''' Each Set...ByString and Get...InString pair hands the column taken from Table to the
    ''' inherited SetByString or GetInString, so conversion and empty or null handling are whatever
    ''' those base methods do; the pairs differ only in the column.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function
    Public Sub SetUtenteByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteColumn, strValue)
    End Sub
    Public Function GetUtenteInString() As String
        Return Me.GetInString(Table.UtenteColumn)
    End Function
    Public Sub SetStatusByString(ByVal strValue As String)
        Me.SetByString(Table.StatusColumn, strValue)
    End Sub
    Public Function GetStatusInString() As String
        Return Me.GetInString(Table.StatusColumn)
    End Function
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Table.UtenteCreazioneColumn)
    End Function
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Table.DataCreazioneColumn)
    End Function
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Table.UtenteModificaColumn)
    End Function
    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Table.DataModificaColumn, strValue)
    End Sub
    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Table.DataModificaColumn)
    End Function
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' The defaults, fillData False and onlyNOTNULLColumns True, are passed through unchanged, and
    ''' the row the base returns is cast to UtentiRow, throwing InvalidCastException if it is of
    ''' another type.
    ''' </summary>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.UtentiRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.UtentiRow)
    End Function

    ''' <summary>
    ''' The key is one value, so the String goes into a one-element array; a call with a String, or
    ''' with Nothing, binds here because String is more specific than Object.
    ''' </summary>
    Public Overloads Function Exists(ByVal Utente As String) As Boolean
        Return MyBase.Exists(New Object() {Utente})
    End Function
    ''' <summary>
    ''' For values not typed as String, such as DBNull or a field read from another row; the value
    ''' enters the array unconverted, so any conversion is left to the base Exists.
    ''' </summary>
    Public Overloads Function Exists(ByVal Utente As Object) As Boolean
        Return MyBase.Exists(New Object() {Utente})
    End Function

    ''' <summary>
    ''' Read and Find build the same one-element key array and differ only in the base method they
    ''' reach; unlike Exists, neither has an Object overload, so non-String values need converting
    ''' first.
    ''' </summary>
    Public Overloads Function Read(ByVal Utente As String) As Boolean
        Return MyBase.Read(New Object() {Utente})
    End Function
    Public Overloads Function Find(ByVal Utente As String) As Boolean
        Return MyBase.Find(New Object() {Utente})
    End Function
    ''' <summary>
    ''' Calls the base Fill, not a method of the same name, and returns its Integer unchanged;
    ''' LoadByPrimaryKeys below does the same with the base Load.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal Utente As Object) As Integer
        Return MyBase.Fill(New Object() {Utente})
    End Function
    Public Overloads Function LoadByPrimaryKeys(ByVal Utente As Object) As Integer
        Return MyBase.Load(New Object() {Utente})
    End Function
End Class

#End Region

#Region " FdUtentiSchema "
''' <summary>
''' Shared literals naming the Utenti table and its columns, usable without an instance or a loaded
''' table; each column name matches the stem of the corresponding FdUtenti property.
''' </summary>
Public Class FdUtentiSchema

    ''' <summary>
    ''' Nothing ties these literals to FdDataset at compile time, so renaming the table or a column
    ''' means editing the string here as well.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "Utenti"
    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    Public Shared Function GetUtenteColumnName() As String
        Return "Utente"
    End Function
    Public Shared Function GetStatusColumnName() As String
        Return "Status"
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
    ''' The double leading underscore is part of the name and is spelled the same here as in the
    ''' FdUtenti members.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function

End Class

#End Region
#Region " FdUtentiDettaglio "
''' <summary>
''' Wrapper for UtentiDettaglio, whose key lookups take two values, Utente then Progressivo; apart
''' from the key and the extra columns it follows the FdUtenti pattern.
''' </summary>
Public Class FdUtentiDettaglio
    Inherits FdTable

    ''' <summary>
    ''' Passes no table to the base, so Table must later hold a UtentiDettaglioDataTable before any
    ''' member that reads it is called.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal Table As FdDataset.UtentiDettaglioDataTable)
        MyBase.New(Table)
    End Sub
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.UtentiDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Same typed shadowing as in FdUtenti: the cast yields Nothing for no table and throws
    ''' InvalidCastException for a table of another type.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.UtentiDettaglioDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.UtentiDettaglioDataTable)
        End Get
        Set(ByVal value As FdDataset.UtentiDettaglioDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Each column property reads Table afresh, so a replaced table is reflected straight away.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property UtenteColumn() As DataColumn
        Get
            Return Table.UtenteColumn
        End Get
    End Property

    Public ReadOnly Property ProgressivoColumn() As DataColumn
        Get
            Return Table.ProgressivoColumn
        End Get
    End Property

    Public ReadOnly Property SequenzaColumn() As DataColumn
        Get
            Return Table.SequenzaColumn
        End Get
    End Property

    Public ReadOnly Property DettaglioTipoRecordColumn() As DataColumn
        Get
            Return Table.DettaglioTipoRecordColumn
        End Get
    End Property

    Public ReadOnly Property DatoColumn() As DataColumn
        Get
            Return Table.DatoColumn
        End Get
    End Property

    Public ReadOnly Property NoteColumn() As DataColumn
        Get
            Return Table.NoteColumn
        End Get
    End Property

    Public ReadOnly Property StatusColumn() As DataColumn
        Get
            Return Table.StatusColumn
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
    ''' DirectCast returns Nothing for no current row and throws InvalidCastException for a row of
    ''' another table type.
    ''' </summary>
    Public Overloads ReadOnly Property Row() As FdDataset.UtentiDettaglioRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.UtentiDettaglioRow)
        End Get
    End Property

    ''' <summary>
    ''' Each accessor pair hands one column of Table to the inherited SetByString or GetInString;
    ''' string conversion is left entirely to those base methods.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function
    Public Sub SetUtenteByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteColumn, strValue)
    End Sub
    Public Function GetUtenteInString() As String
        Return Me.GetInString(Table.UtenteColumn)
    End Function
    Public Sub SetProgressivoByString(ByVal strValue As String)
        Me.SetByString(Table.ProgressivoColumn, strValue)
    End Sub
    Public Function GetProgressivoInString() As String
        Return Me.GetInString(Table.ProgressivoColumn)
    End Function
    Public Sub SetSequenzaByString(ByVal strValue As String)
        Me.SetByString(Table.SequenzaColumn, strValue)
    End Sub
    Public Function GetSequenzaInString() As String
        Return Me.GetInString(Table.SequenzaColumn)
    End Function
    Public Sub SetDettaglioTipoRecordByString(ByVal strValue As String)
        Me.SetByString(Table.DettaglioTipoRecordColumn, strValue)
    End Sub
    Public Function GetDettaglioTipoRecordInString() As String
        Return Me.GetInString(Table.DettaglioTipoRecordColumn)
    End Function
    Public Sub SetDatoByString(ByVal strValue As String)
        Me.SetByString(Table.DatoColumn, strValue)
    End Sub
    Public Function GetDatoInString() As String
        Return Me.GetInString(Table.DatoColumn)
    End Function
    Public Sub SetNoteByString(ByVal strValue As String)
        Me.SetByString(Table.NoteColumn, strValue)
    End Sub
    Public Function GetNoteInString() As String
        Return Me.GetInString(Table.NoteColumn)
    End Function
    Public Sub SetStatusByString(ByVal strValue As String)
        Me.SetByString(Table.StatusColumn, strValue)
    End Sub
    Public Function GetStatusInString() As String
        Return Me.GetInString(Table.StatusColumn)
    End Function
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Table.UtenteCreazioneColumn)
    End Function
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Table.DataCreazioneColumn)
    End Function
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Table.UtenteModificaColumn)
    End Function
    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Table.DataModificaColumn, strValue)
    End Sub
    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Table.DataModificaColumn)
    End Function
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' The defaults are passed through unchanged, and the base row is cast to UtentiDettaglioRow.
    ''' </summary>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.UtentiDettaglioRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.UtentiDettaglioRow)
    End Function

    ''' <summary>
    ''' The composite key is packed as {Utente, Progressivo}, in that order. Example: Exists("ABC",
    ''' 3L) binds to the Object overload instead, because Long to Object widens while Long to
    ''' Integer narrows, so the array then holds a Long 3 rather than an Integer.
    ''' </summary>
    Public Overloads Function Exists(ByVal Utente As String, ByVal Progressivo As Integer) As Boolean
        Return MyBase.Exists(New Object() {Utente, Progressivo})
    End Function
    ''' <summary>
    ''' Values enter the array exactly as given, Utente first; swapping the arguments still
    ''' compiles, since both parameters are Object.
    ''' </summary>
    Public Overloads Function Exists(ByVal Utente As Object, ByVal Progressivo As Object) As Boolean
        Return MyBase.Exists(New Object() {Utente, Progressivo})
    End Function

    ''' <summary>
    ''' Read and Find take the same two-element key array as Exists and differ only in the base
    ''' method called.
    ''' </summary>
    Public Overloads Function Read(ByVal Utente As String, ByVal Progressivo As Integer) As Boolean
        Return MyBase.Read(New Object() {Utente, Progressivo})
    End Function
    Public Overloads Function Find(ByVal Utente As String, ByVal Progressivo As Integer) As Boolean
        Return MyBase.Find(New Object() {Utente, Progressivo})
    End Function
    ''' <summary>
    ''' Calls the base Fill with the two-element key and returns its Integer unchanged.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal Utente As Object, ByVal Progressivo As Object) As Integer
        Return MyBase.Fill(New Object() {Utente, Progressivo})
    End Function
    ''' <summary>
    ''' Calls the base Load, not Fill, with the same key array and order.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal Utente As Object, ByVal Progressivo As Object) As Integer
        Return MyBase.Load(New Object() {Utente, Progressivo})
    End Function
End Class

#End Region

#Region " FdUtentiDettaglioSchema "
''' <summary>
''' Shared literal names for UtentiDettaglio and its columns; the Utente, Status and audit names
''' repeat those in FdUtentiSchema but are separate copies.
''' </summary>
Public Class FdUtentiDettaglioSchema

    Public Shared Function GetTableName() As String
        Return "UtentiDettaglio"
    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    Public Shared Function GetUtenteColumnName() As String
        Return "Utente"
    End Function
    Public Shared Function GetProgressivoColumnName() As String
        Return "Progressivo"
    End Function
    Public Shared Function GetSequenzaColumnName() As String
        Return "Sequenza"
    End Function
    Public Shared Function GetDettaglioTipoRecordColumnName() As String
        Return "DettaglioTipoRecord"
    End Function
    Public Shared Function GetDatoColumnName() As String
        Return "Dato"
    End Function
    Public Shared Function GetNoteColumnName() As String
        Return "Note"
    End Function
    Public Shared Function GetStatusColumnName() As String
        Return "Status"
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
    ''' The double underscore is kept exactly as in the wrapper's member names.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function

End Class

#End Region
