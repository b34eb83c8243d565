' Exposes the VellelioReplica table through a typed subclass of FdTable, plus a separate class of
' shared column-name literals. Each typed member reads the table or row that the base holds and
' narrows it with CType, which Option Strict On requires for these conversions. Every column
' alias, string accessor and lookup goes through the Table property on each call, so the typed
' table has to be in place first; if Table returns Nothing, those members throw
' NullReferenceException when they dereference it. Lookups put the single key value Pubblicazione
' into a one-element Object array, hand it to the base Exists, Read, Find, Fill or Load, and
' return the base's result unchanged. The schema class holds no state and never touches the table.
Option Explicit On 
Option Strict On

Imports Vellelio.Data
Imports Vellelio.Utility

''' <summary>
''' Typed wrapper over the base table class for the VellelioReplica table. It keeps no state of its
''' own. Every member forwards to the base and only narrows the result to the VellelioReplica
''' types, so the handling of missing rows, null values and failed reads is whatever the base
''' does.
''' </summary>
Public Class FdVellelioReplica
    Inherits Vellelio.Data.FdTable


    '=================================================================================
    '******************************************************************************
    'Overridable Methods
    '******************************************************************************
    '=================================================================================


    '---------------------------------------------------------------------------------
    'Definitions
    '---------------------------------------------------------------------------------
    Public Sub New()
        ' No table is passed to the base here, so any typed table must come from the base or be
        ' assigned later through the Table setter before the column members or lookups are used.
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.VellelioReplicaDataTable)
        ' Taking the typed VellelioReplicaDataTable instead of a plain DataTable means the object
        ' stored in the base is one the CType in the Table getter accepts.
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.VellelioReplicaDataTable)
        ' Same as the one-argument form, but the FdDatabase is also handed to the base; this class
        ' keeps no field of its own for either argument.
        MyBase.New(dataBase, Table)
    End Sub


    '---------------------------------------------------------------------------------
    'Properties
    '---------------------------------------------------------------------------------
    Public Overridable Shadows Property Table() As FdDataset.VellelioReplicaDataTable
        Get
            ' The cast runs on every read and nothing is cached, so a table put in through the
            ' base's own Table member is seen at once. If that table is some other DataTable type,
            ' CType throws InvalidCastException. If it is Nothing, Nothing comes back.
            Return CType(MyBase.Table, FdDataset.VellelioReplicaDataTable)
        End Get
        Set(ByVal Value As FdDataset.VellelioReplicaDataTable)
            ' Stores through the base, so there is only one table reference and the getter
            ' above always sees what the base sees. Because only a VellelioReplicaDataTable can
            ' be set here, the cast in the getter cannot fail for a table assigned through
            ' this property.
            MyBase.Table = Value
        End Set
    End Property
    'Property Alias  
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            ' Each alias reads Table afresh, so it follows whichever table is currently held. The
            ' column comes from the typed table's own property rather than from a lookup by name
            ' string.
            Return Table.rowguidColumn
        End Get
    End Property
    ''' <summary>
    ''' The lookups further down take a single parameter named Pubblicazione as their whole key, and
    ''' this alias and the schema literal carry the same name.
    ''' </summary>
    Public ReadOnly Property PubblicazioneColumn() As DataColumn
        Get
            Return Table.PubblicazioneColumn
        End Get
    End Property
    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get
            Return Table.DescrizioneColumn
        End Get
    End Property
    Public ReadOnly Property IstanzaDiPubblicazioneColumn() As DataColumn
        Get
            Return Table.IstanzaDiPubblicazioneColumn
        End Get
    End Property
    Public ReadOnly Property IstanzaDiDistribuzioneColumn() As DataColumn
        Get
            Return Table.IstanzaDiDistribuzioneColumn
        End Get
    End Property
    Public ReadOnly Property DataBasePubblicazioneColumn() As DataColumn
        Get
            Return Table.DataBasePubblicazioneColumn
        End Get
    End Property
    Public ReadOnly Property SnapshotUtenteNomeColumn() As DataColumn
        Get
            Return Table.SnapshotUtenteNomeColumn
        End Get
    End Property
    Public ReadOnly Property SnapshotUtentePasswordColumn() As DataColumn
        Get
            Return Table.SnapshotUtentePasswordColumn
        End Get
    End Property
    Public ReadOnly Property SottoscrittoriGruppoNomeColumn() As DataColumn
        Get
            Return Table.SottoscrittoriGruppoNomeColumn
        End Get
    End Property
    Public ReadOnly Property FiltroPubblicazioneColumn() As DataColumn
        Get
            Return Table.FiltroPubblicazioneColumn
        End Get
    End Property
    Public ReadOnly Property FunzioniElencoColumn() As DataColumn
        Get
            Return Table.FunzioniElencoColumn
        End Get
    End Property
    Public ReadOnly Property UtenteNomeColumn() As DataColumn
        Get
            Return Table.UtenteNomeColumn
        End Get
    End Property
    Public ReadOnly Property UtentePasswordColumn() As DataColumn
        Get
            Return Table.UtentePasswordColumn
        End Get
    End Property
    Public ReadOnly Property AutenticazioneColumn() As DataColumn
        Get
            Return Table.AutenticazioneColumn
        End Get
    End Property
    Public ReadOnly Property TipoDiPubblicazioneColumn() As DataColumn
        Get
            Return Table.TipoDiPubblicazioneColumn
        End Get
    End Property
    Public ReadOnly Property EseguiSincronizzazionePianificataColumn() As DataColumn
        Get
            Return Table.EseguiSincronizzazionePianificataColumn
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
    ''' <summary>
    ''' The double-underscore name is used as it stands and matches the literal returned by
    ''' Get__AutoNodoColumnName in the schema class below.
    ''' </summary>
    Public ReadOnly Property __AutoNodoColumn() As DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property
    'Row Strong Type
    Public Overloads ReadOnly Property Row() As FdDataset.VellelioReplicaRow
        Get
            ' Overloads with the same signature hides the base Row only for calls made through
            ' this type. Through an FdTable reference the untyped base row comes back. The
            ' cast throws if the current row is not a VellelioReplicaRow.
            Return CType(MyBase.Row, FdDataset.VellelioReplicaRow)
        End Get
    End Property


    '---------------------------------------------------------------------------------
    'Methods
    '---------------------------------------------------------------------------------
    Public Sub SetrowguidByString(ByVal strValue As String)
        ' Each string setter and getter passes the typed table's column to the base SetByString or
        ' GetInString. Turning the text into the column's type and back is left entirely to the
        ' base, so an unparsable string fails however the base fails; no check is made here.
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        ' This uses Table.rowguidColumn directly instead of the rowguidColumn alias above. Both
        ' read the same typed-table property, so either path yields the same column.
        Return Me.GetInString(Table.rowguidColumn)
    End Function
    Public Sub SetPubblicazioneByString(ByVal strValue As String)
        Me.SetByString(Table.PubblicazioneColumn, strValue)
    End Sub
    Public Function GetPubblicazioneInString() As String
        Return Me.GetInString(Table.PubblicazioneColumn)
    End Function
    Public Sub SetDescrizioneByString(ByVal strValue As String)
        Me.SetByString(Table.DescrizioneColumn, strValue)
    End Sub
    Public Function GetDescrizioneInString() As String
        Return Me.GetInString(Table.DescrizioneColumn)
    End Function
    Public Sub SetIstanzaDiPubblicazioneByString(ByVal strValue As String)
        Me.SetByString(Table.IstanzaDiPubblicazioneColumn, strValue)
    End Sub
    Public Function GetIstanzaDiPubblicazioneInString() As String
        Return Me.GetInString(Table.IstanzaDiPubblicazioneColumn)
    End Function
    Public Sub SetIstanzaDiDistribuzioneByString(ByVal strValue As String)
        Me.SetByString(Table.IstanzaDiDistribuzioneColumn, strValue)
    End Sub
    Public Function GetIstanzaDiDistribuzioneInString() As String
        Return Me.GetInString(Table.IstanzaDiDistribuzioneColumn)
    End Function
    Public Sub SetDataBasePubblicazioneByString(ByVal strValue As String)
        Me.SetByString(Table.DataBasePubblicazioneColumn, strValue)
    End Sub
    Public Function GetDataBasePubblicazioneInString() As String
        Return Me.GetInString(Table.DataBasePubblicazioneColumn)
    End Function
    Public Sub SetSnapshotUtenteNomeByString(ByVal strValue As String)
        Me.SetByString(Table.SnapshotUtenteNomeColumn, strValue)
    End Sub
    Public Function GetSnapshotUtenteNomeInString() As String
        Return Me.GetInString(Table.SnapshotUtenteNomeColumn)
    End Function
    Public Sub SetSnapshotUtentePasswordByString(ByVal strValue As String)
        Me.SetByString(Table.SnapshotUtentePasswordColumn, strValue)
    End Sub
    Public Function GetSnapshotUtentePasswordInString() As String
        Return Me.GetInString(Table.SnapshotUtentePasswordColumn)
    End Function
    Public Sub SetSottoscrittoriGruppoNomeByString(ByVal strValue As String)
        Me.SetByString(Table.SottoscrittoriGruppoNomeColumn, strValue)
    End Sub
    Public Function GetSottoscrittoriGruppoNomeInString() As String
        Return Me.GetInString(Table.SottoscrittoriGruppoNomeColumn)
    End Function
    Public Sub SetFiltroPubblicazioneByString(ByVal strValue As String)
        Me.SetByString(Table.FiltroPubblicazioneColumn, strValue)
    End Sub
    Public Function GetFiltroPubblicazioneInString() As String
        Return Me.GetInString(Table.FiltroPubblicazioneColumn)
    End Function
    Public Sub SetFunzioniElencoByString(ByVal strValue As String)
        Me.SetByString(Table.FunzioniElencoColumn, strValue)
    End Sub
    Public Function GetFunzioniElencoInString() As String
        Return Me.GetInString(Table.FunzioniElencoColumn)
    End Function
    Public Sub SetUtenteNomeByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteNomeColumn, strValue)
    End Sub
    Public Function GetUtenteNomeInString() As String
        Return Me.GetInString(Table.UtenteNomeColumn)
    End Function
    Public Sub SetUtentePasswordByString(ByVal strValue As String)
        Me.SetByString(Table.UtentePasswordColumn, strValue)
    End Sub
    Public Function GetUtentePasswordInString() As String
        Return Me.GetInString(Table.UtentePasswordColumn)
    End Function
    Public Sub SetAutenticazioneByString(ByVal strValue As String)
        Me.SetByString(Table.AutenticazioneColumn, strValue)
    End Sub
    Public Function GetAutenticazioneInString() As String
        Return Me.GetInString(Table.AutenticazioneColumn)
    End Function
    Public Sub SetTipoDiPubblicazioneByString(ByVal strValue As String)
        Me.SetByString(Table.TipoDiPubblicazioneColumn, strValue)
    End Sub
    Public Function GetTipoDiPubblicazioneInString() As String
        Return Me.GetInString(Table.TipoDiPubblicazioneColumn)
    End Function
    Public Sub SetEseguiSincronizzazionePianificataByString(ByVal strValue As String)
        Me.SetByString(Table.EseguiSincronizzazionePianificataColumn, strValue)
    End Sub
    Public Function GetEseguiSincronizzazionePianificataInString() As String
        Return Me.GetInString(Table.EseguiSincronizzazionePianificataColumn)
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
    ''' Shadows, so these defaults (fillData False, onlyNOTNULLColumns True) apply only when the
    ''' call is made through this type. Both flags are passed on unchanged and the result is
    ''' narrowed to VellelioReplicaRow.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioReplicaRow
        ' If the base returns Nothing, CType passes Nothing on. A row of any other type throws
        ' InvalidCastException instead of being returned.
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.VellelioReplicaRow)
    End Function


    '---------------------------------------------------------------------------------
    'Methods Find/Load/Exists
    '---------------------------------------------------------------------------------
    Public Overloads Function Exists(ByVal Pubblicazione As String) As Boolean
        'get all parameter
        Dim n As Integer = 1
        Dim ret As Boolean
        ' With n = 1, Dim vals(n - 1) declares an upper bound of 0, so the array has exactly one
        ' slot, vals(0), for the Pubblicazione key. The base receives the values only by position.
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Pubblicazione
        'call base
        ret = MyBase.Exists(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' For a String argument, and for a bare Nothing, overload resolution picks the String version
    ''' above, because String is the more specific type. This Object version is reached with any
    ''' other type, for example DBNull.Value or a boxed number, and stores it in the array
    ''' unconverted. Both versions build the same array shape and call the same base Exists.
    ''' </summary>
    Public Overloads Function Exists(ByVal Pubblicazione As Object) As Boolean
        'get all parameter
        Dim n As Integer = 1
        Dim ret As Boolean
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Pubblicazione
        'call base
        ret = MyBase.Exists(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Read accepts only a String key, unlike Exists. A caller holding the key as Object must
    ''' convert it explicitly first, since Option Strict forbids the implicit narrowing from Object
    ''' to String.
    ''' </summary>
    Public Overloads Function Read(ByVal Pubblicazione As String) As Boolean
        'get all parameter
        Dim n As Integer = 1
        Dim ret As Boolean
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Pubblicazione
        'call base
        ret = MyBase.Read(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Builds the same one-element array as Read but hands it to the base Find. The Boolean comes
    ''' back exactly as the base gives it, with no check or side step here.
    ''' </summary>
    Public Overloads Function Find(ByVal Pubblicazione As String) As Boolean
        'get all parameter
        Dim n As Integer = 1
        Dim ret As Boolean
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Pubblicazione
        'call base
        ret = MyBase.Find(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Despite the name, this forwards to the base Fill with the one-element array. The Integer
    ''' from the base is returned unchanged, so what the count means is decided by the base.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal Pubblicazione As Object) As Integer
        'get all parameter
        Dim n As Integer = 1
        Dim ret As Integer
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Pubblicazione
        'call base
        ret = MyBase.Fill(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Pairs with FillByPrimaryKeys and differs only in calling the base Load instead of Fill. Both
    ''' take Object, so any value, including DBNull.Value, reaches the base without conversion.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal Pubblicazione As Object) As Integer
        'get all parameter
        Dim n As Integer = 1
        Dim ret As Integer
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Pubblicazione
        'call base
        ret = MyBase.Load(vals)
        'return
        Return ret
    End Function


End Class 'EOC

''' <summary>
''' Holds only shared functions that return literals, so it needs no instance and no table. The
''' strings are not read from the typed DataTable, so renaming a column there leaves these
''' unchanged, and the two can drift apart unless both are edited.
''' </summary>
Public Class FdVellelioReplicaSchema

    '=================================================================================
    '******************************************************************************
    'Shared Methods
    '******************************************************************************
    '=================================================================================

    Public Shared Function GetTableName() As String
        ' The table name is returned as a fixed literal; nothing here compares it with the name of
        ' the typed VellelioReplicaDataTable.
        Return "VellelioReplica"
    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    Public Shared Function GetPubblicazioneColumnName() As String
        ' Same text as the Pubblicazione parameter used as the single key in the wrapper's
        ' lookups.
        Return "Pubblicazione"
    End Function
    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
    End Function
    Public Shared Function GetIstanzaDiPubblicazioneColumnName() As String
        Return "IstanzaDiPubblicazione"
    End Function
    Public Shared Function GetIstanzaDiDistribuzioneColumnName() As String
        Return "IstanzaDiDistribuzione"
    End Function
    Public Shared Function GetDataBasePubblicazioneColumnName() As String
        Return "DataBasePubblicazione"
    End Function
    Public Shared Function GetSnapshotUtenteNomeColumnName() As String
        Return "SnapshotUtenteNome"
    End Function
    Public Shared Function GetSnapshotUtentePasswordColumnName() As String
        Return "SnapshotUtentePassword"
    End Function
    Public Shared Function GetSottoscrittoriGruppoNomeColumnName() As String
        Return "SottoscrittoriGruppoNome"
    End Function
    Public Shared Function GetFiltroPubblicazioneColumnName() As String
        Return "FiltroPubblicazione"
    End Function
    Public Shared Function GetFunzioniElencoColumnName() As String
        Return "FunzioniElenco"
    End Function
    Public Shared Function GetUtenteNomeColumnName() As String
        Return "UtenteNome"
    End Function
    Public Shared Function GetUtentePasswordColumnName() As String
        Return "UtentePassword"
    End Function
    Public Shared Function GetAutenticazioneColumnName() As String
        Return "Autenticazione"
    End Function
    Public Shared Function GetTipoDiPubblicazioneColumnName() As String
        Return "TipoDiPubblicazione"
    End Function
    Public Shared Function GetEseguiSincronizzazionePianificataColumnName() As String
        Return "EseguiSincronizzazionePianificata"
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
        ' Keeps its leading double underscore so it matches the __AutoNodoColumn alias in the
        ' wrapper class above.
        Return "__AutoNodo"
    End Function

End Class 'EOC
