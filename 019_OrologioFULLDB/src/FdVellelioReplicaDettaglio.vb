' Wraps the VellelioReplicaDettaglio data table in Vellelio.Data.FdTable and uses explicit CType
' casts to narrow the table, its eleven column objects, the current row and new rows to the
' generated FdDataset types. The string accessors pass a column and a raw string to FdTable's
' SetByString and GetInString. All the lookups follow one path: declare a two-slot array, put
' Pubblicazione at index 0 and TabellaNome at index 1, call the base method of the same name (Fill
' or Load for the PrimaryKeys variants) and return its result unchanged. Column and accessor
' members read Table on every call, so reassigning Table redirects all of them.
Imports Vellelio.Data
Imports Vellelio.Utility

''' <summary>
''' Same wrapper pattern as FdVellelioReplica, over VellelioReplicaDettaglio. What differs is the
''' two-part key used by the lookups below.
''' </summary>
Public Class FdVellelioReplicaDettaglio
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
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.VellelioReplicaDettaglioDataTable)
        ' Passes the typed table to FdTable, and the Table getter later casts the base value back
        ' to this same type.
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.VellelioReplicaDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub


    '---------------------------------------------------------------------------------
    'Properties
    '---------------------------------------------------------------------------------
    Public Overridable Shadows Property Table() As FdDataset.VellelioReplicaDettaglioDataTable
        Get
            ' Shadows hides every base member named Table for code typed as this class. The CType
            ' throws InvalidCastException if the base holds a table of another type, and the
            ' setter writes to the base, so both views stay on one object.
            Return CType(MyBase.Table, FdDataset.VellelioReplicaDettaglioDataTable)
        End Get
        Set(ByVal Value As FdDataset.VellelioReplicaDettaglioDataTable)
            MyBase.Table = Value
        End Set
    End Property
    'Property Alias  
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            ' Column aliases read through Table on every call, so a reassigned table is picked up
            ' at once. If no table is held, the access raises NullReferenceException.
            Return Table.rowguidColumn
        End Get
    End Property
    Public ReadOnly Property PubblicazioneColumn() As DataColumn
        Get
            Return Table.PubblicazioneColumn
        End Get
    End Property
    Public ReadOnly Property TabellaNomeColumn() As DataColumn
        Get
            Return Table.TabellaNomeColumn
        End Get
    End Property
    Public ReadOnly Property SequenzaColumn() As DataColumn
        Get
            Return Table.SequenzaColumn
        End Get
    End Property
    Public ReadOnly Property DirezioneDiSincronizzazioneColumn() As DataColumn
        Get
            Return Table.DirezioneDiSincronizzazioneColumn
        End Get
    End Property
    Public ReadOnly Property FiltroTabellaColumn() As DataColumn
        Get
            Return Table.FiltroTabellaColumn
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
    'Row Strong Type
    Public Overloads ReadOnly Property Row() As FdDataset.VellelioReplicaDettaglioRow
        Get
            ' Hides the base Row only for calls typed as this class. The cast throws if the
            ' current row is not a VellelioReplicaDettaglioRow.
            Return CType(MyBase.Row, FdDataset.VellelioReplicaDettaglioRow)
        End Get
    End Property


    '---------------------------------------------------------------------------------
    'Methods
    '---------------------------------------------------------------------------------
    Public Sub SetrowguidByString(ByVal strValue As String)
        ' Every Set/Get pair in this section differs only in its column. Each one fetches that
        ' column from Table at call time and hands it, with the raw string, to the FdTable helper
        ' that does the conversion.
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function
    Public Sub SetPubblicazioneByString(ByVal strValue As String)
        Me.SetByString(Table.PubblicazioneColumn, strValue)
    End Sub
    Public Function GetPubblicazioneInString() As String
        Return Me.GetInString(Table.PubblicazioneColumn)
    End Function
    Public Sub SetTabellaNomeByString(ByVal strValue As String)
        Me.SetByString(Table.TabellaNomeColumn, strValue)
    End Sub
    Public Function GetTabellaNomeInString() As String
        Return Me.GetInString(Table.TabellaNomeColumn)
    End Function
    Public Sub SetSequenzaByString(ByVal strValue As String)
        Me.SetByString(Table.SequenzaColumn, strValue)
    End Sub
    Public Function GetSequenzaInString() As String
        Return Me.GetInString(Table.SequenzaColumn)
    End Function
    Public Sub SetDirezioneDiSincronizzazioneByString(ByVal strValue As String)
        Me.SetByString(Table.DirezioneDiSincronizzazioneColumn, strValue)
    End Sub
    Public Function GetDirezioneDiSincronizzazioneInString() As String
        Return Me.GetInString(Table.DirezioneDiSincronizzazioneColumn)
    End Function
    Public Sub SetFiltroTabellaByString(ByVal strValue As String)
        Me.SetByString(Table.FiltroTabellaColumn, strValue)
    End Sub
    Public Function GetFiltroTabellaInString() As String
        Return Me.GetInString(Table.FiltroTabellaColumn)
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
    ''' Shadows hides every base NewRow overload for code typed as this class. The flags pass
    ''' through unchanged, and the CType throws InvalidCastException if the base returns a row of
    ''' another type.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioReplicaDettaglioRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.VellelioReplicaDettaglioRow)
    End Function


    '---------------------------------------------------------------------------------
    'Methods Find/Load/Exists
    '---------------------------------------------------------------------------------
    Public Overloads Function Exists(ByVal Pubblicazione As String, ByVal TabellaNome As String) As Boolean
        'get all parameter
        Dim n As Integer = 2
        ' n fixes the key width at 2, and vals(n - 1) declares upper bound 1, which gives slots 0
        ' and 1. Adding a key part would mean raising n and filling the new slot in key order.
        Dim ret As Boolean
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Pubblicazione
        ' Pubblicazione must sit at index 0 and TabellaNome at index 1. For example,
        ' Exists("Pub1", "Ordini") sends {"Pub1", "Ordini"}, and swapping the slots would look
        ' each value up in the wrong key column.
        vals(1) = TabellaNome
        'call base
        ret = MyBase.Exists(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Object overload for keys not typed String, such as DBNull.Value or boxed values. Two String
    ''' arguments bind to the overload above, but both build the same array and return the base
    ''' result.
    ''' </summary>
    Public Overloads Function Exists(ByVal Pubblicazione As Object, ByVal TabellaNome As Object) As Boolean
        'get all parameter
        Dim n As Integer = 2
        Dim ret As Boolean
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Pubblicazione
        vals(1) = TabellaNome
        'call base
        ret = MyBase.Exists(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Uses the same key packing as Exists, then calls the base Read and returns its Boolean
    ''' unchanged.
    ''' </summary>
    Public Overloads Function Read(ByVal Pubblicazione As String, ByVal TabellaNome As String) As Boolean
        'get all parameter
        Dim n As Integer = 2
        Dim ret As Boolean
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Pubblicazione
        vals(1) = TabellaNome
        'call base
        ret = MyBase.Read(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Uses the same packing, then calls the base Find. Read and Find have only the String form,
    ''' while Exists adds an Object overload.
    ''' </summary>
    Public Overloads Function Find(ByVal Pubblicazione As String, ByVal TabellaNome As String) As Boolean
        'get all parameter
        Dim n As Integer = 2
        Dim ret As Boolean
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Pubblicazione
        vals(1) = TabellaNome
        'call base
        ret = MyBase.Find(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Takes Object keys so that DBNull.Value or Nothing can be handed on. It packs them as
    ''' Pubblicazione then TabellaNome, calls the base Fill and returns its Integer as is.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal Pubblicazione As Object, ByVal TabellaNome As Object) As Integer
        'get all parameter
        Dim n As Integer = 2
        Dim ret As Integer
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Pubblicazione
        vals(1) = TabellaNome
        'call base
        ret = MyBase.Fill(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Identical to FillByPrimaryKeys except that it calls the base Load. Keep the two key orders
    ''' the same so both methods address the same row.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal Pubblicazione As Object, ByVal TabellaNome As Object) As Integer
        'get all parameter
        Dim n As Integer = 2
        Dim ret As Integer
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Pubblicazione
        vals(1) = TabellaNome
        'call base
        ret = MyBase.Load(vals)
        'return
        Return ret
    End Function


End Class 'EOC
