' Puts the VellelioReplicaSottoscrizioni data table behind Vellelio.Data.FdTable, and uses
' explicit casts to return the table, its thirteen column objects, the current row and new rows as
' the generated FdDataset types. Each string accessor takes a column from Table and passes it,
' with a raw string, to FdTable's SetByString or GetInString. Every lookup fills a two-slot Object
' array with Nodo at index 0 and Pubblicazione at index 1, calls the base method of the same name
' (Fill or Load for the PrimaryKeys variants) and returns that result untouched. Because the
' column and accessor members read Table on every call, assigning a new table redirects all of
' them.
Imports Vellelio.Data
Imports Vellelio.Utility

''' <summary>
''' Same wrapper pattern over VellelioReplicaSottoscrizioni. Its key has two parts: Nodo, typed
''' Integer in the lookups, and then Pubblicazione.
''' </summary>
Public Class FdVellelioReplicaSottoscrizioni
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

    Public Sub New(ByVal Table As FdDataset.VellelioReplicaSottoscrizioniDataTable)
        ' Passes the typed table to FdTable, and the Table getter casts the base value back to
        ' this same type.
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.VellelioReplicaSottoscrizioniDataTable)
        ' The FdDatabase goes to the base along with the table, and this class keeps no reference
        ' of its own to it.
        MyBase.New(dataBase, Table)
    End Sub


    '---------------------------------------------------------------------------------
    'Properties
    '---------------------------------------------------------------------------------
    Public Overridable Shadows Property Table() As FdDataset.VellelioReplicaSottoscrizioniDataTable
        Get
            ' Shadows hides every base Table member for code typed as this class. The CType throws
            ' InvalidCastException when the base holds a table of another type, while the setter
            ' stores into the base so both views share one object.
            Return CType(MyBase.Table, FdDataset.VellelioReplicaSottoscrizioniDataTable)
        End Get
        Set(ByVal Value As FdDataset.VellelioReplicaSottoscrizioniDataTable)
            MyBase.Table = Value
        End Set
    End Property
    'Property Alias  
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            ' Each alias reads Table at call time, and with no table held the member access raises
            ' NullReferenceException.
            Return Table.rowguidColumn
        End Get
    End Property
    Public ReadOnly Property NodoColumn() As DataColumn
        Get
            ' Nodo is the first key part, and the lookups below take it as Integer or Object and
            ' place it at index 0.
            Return Table.NodoColumn
        End Get
    End Property
    Public ReadOnly Property PubblicazioneColumn() As DataColumn
        Get
            Return Table.PubblicazioneColumn
        End Get
    End Property
    Public ReadOnly Property IstanzaDiSottoscrizioneColumn() As DataColumn
        Get
            Return Table.IstanzaDiSottoscrizioneColumn
        End Get
    End Property
    Public ReadOnly Property DatabaseSottoscrizioneColumn() As DataColumn
        Get
            Return Table.DatabaseSottoscrizioneColumn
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
    Public Overloads ReadOnly Property Row() As FdDataset.VellelioReplicaSottoscrizioniRow
        Get
            ' Hides the base Row for references typed as this class. The cast throws
            ' InvalidCastException when the current row belongs to another row type.
            Return CType(MyBase.Row, FdDataset.VellelioReplicaSottoscrizioniRow)
        End Get
    End Property


    '---------------------------------------------------------------------------------
    'Methods
    '---------------------------------------------------------------------------------
    Public Sub SetrowguidByString(ByVal strValue As String)
        ' All the Set/Get pairs here share one shape: fetch the column from Table at call time and
        ' pass it, with the raw string, to the FdTable helper. Only the column differs.
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function
    Public Sub SetNodoByString(ByVal strValue As String)
        ' Nodo is an Integer in the lookups, but here it travels as a string, and SetByString
        ' turns the text into the column's type.
        Me.SetByString(Table.NodoColumn, strValue)
    End Sub
    Public Function GetNodoInString() As String
        Return Me.GetInString(Table.NodoColumn)
    End Function
    Public Sub SetPubblicazioneByString(ByVal strValue As String)
        Me.SetByString(Table.PubblicazioneColumn, strValue)
    End Sub
    Public Function GetPubblicazioneInString() As String
        Return Me.GetInString(Table.PubblicazioneColumn)
    End Function
    Public Sub SetIstanzaDiSottoscrizioneByString(ByVal strValue As String)
        Me.SetByString(Table.IstanzaDiSottoscrizioneColumn, strValue)
    End Sub
    Public Function GetIstanzaDiSottoscrizioneInString() As String
        Return Me.GetInString(Table.IstanzaDiSottoscrizioneColumn)
    End Function
    Public Sub SetDatabaseSottoscrizioneByString(ByVal strValue As String)
        Me.SetByString(Table.DatabaseSottoscrizioneColumn, strValue)
    End Sub
    Public Function GetDatabaseSottoscrizioneInString() As String
        Return Me.GetInString(Table.DatabaseSottoscrizioneColumn)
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
    ''' Shadows hides every base NewRow overload for code typed as this class, so only this two-flag
    ''' form can be reached through it.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioReplicaSottoscrizioniRow
        ' The defaults apply only through this type. Both flags are passed on unchanged and
        ' the result is narrowed to VellelioReplicaSottoscrizioniRow.
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.VellelioReplicaSottoscrizioniRow)
    End Function


    '---------------------------------------------------------------------------------
    'Methods Find/Load/Exists
    '---------------------------------------------------------------------------------
    Public Overloads Function Exists(ByVal Nodo As Integer, ByVal Pubblicazione As String) As Boolean
        'get all parameter
        Dim n As Integer = 2
        ' n is the key width, and vals(n - 1) declares upper bound 1, so the array has only slots
        ' 0 and 1.
        Dim ret As Boolean
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Nodo
        ' Nodo comes first, then Pubblicazione. For example, Exists(3, "PubA") builds {3, "PubA"}
        ' with 3 boxed as Integer, and reversing the slots would compare each value against the
        ' other key column.
        vals(1) = Pubblicazione
        'call base
        ret = MyBase.Exists(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Object overload for untyped or DBNull keys. A Long Nodo binds here because Long to Integer
    ''' narrows while Long to Object widens, whereas an Integer Nodo with a String Pubblicazione
    ''' binds to the overload above.
    ''' </summary>
    Public Overloads Function Exists(ByVal Nodo As Object, ByVal Pubblicazione As Object) As Boolean
        'get all parameter
        Dim n As Integer = 2
        Dim ret As Boolean
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Nodo
        vals(1) = Pubblicazione
        'call base
        ret = MyBase.Exists(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Read takes the same typed key as the first Exists, so Nodo is boxed as an Integer. A Nodo of
    ''' 0 is passed as 0, not as a missing value.
    ''' </summary>
    Public Overloads Function Read(ByVal Nodo As Integer, ByVal Pubblicazione As String) As Boolean
        'get all parameter
        Dim n As Integer = 2
        Dim ret As Boolean
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Nodo
        vals(1) = Pubblicazione
        'call base
        ret = MyBase.Read(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Find packs the key the same way and returns the base Find's Boolean unchanged. Read and Find
    ''' have only the typed form, Exists adds an Object overload, and the PrimaryKeys methods take
    ''' Object alone.
    ''' </summary>
    Public Overloads Function Find(ByVal Nodo As Integer, ByVal Pubblicazione As String) As Boolean
        'get all parameter
        Dim n As Integer = 2
        Dim ret As Boolean
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Nodo
        vals(1) = Pubblicazione
        'call base
        ret = MyBase.Find(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Object keys let DBNull.Value or a boxed value of another numeric type pass through
    ''' untouched. The Integer from the base Fill is returned as is.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal Nodo As Object, ByVal Pubblicazione As Object) As Integer
        'get all parameter
        Dim n As Integer = 2
        Dim ret As Integer
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Nodo
        vals(1) = Pubblicazione
        'call base
        ret = MyBase.Fill(vals)
        'return
        Return ret
    End Function
    ''' <summary>
    ''' Differs from FillByPrimaryKeys only in calling the base Load. Both must keep Nodo at index 0
    ''' so they address the same row.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal Nodo As Object, ByVal Pubblicazione As Object) As Integer
        'get all parameter
        Dim n As Integer = 2
        Dim ret As Integer
        Dim vals(n - 1) As Object
        'setup unput parameter
        vals(0) = Nodo
        vals(1) = Pubblicazione
        'call base
        ret = MyBase.Load(vals)
        'return
        Return ret
    End Function


End Class 'EOC
