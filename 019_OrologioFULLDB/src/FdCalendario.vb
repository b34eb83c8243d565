' Gives typed access to the Calendario table of FdDataset on top of the generic FdTable base. It
' narrows the base Table and Row to the Calendario types and exposes each column as a DataColumn.
' It also offers string get/set pairs that forward the column to the base SetByString and
' GetInString. The lookup and loading methods take three values, Calendario, Negozio and Data, and
' pack them in that fixed order into an Object array for the base class. AdDBOrologioFULL creates
' one instance, using the shared database and the dataset's Calendario table.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data
Imports Vellelio.Env
Imports Vellelio.Data
Public Class FdCalendario
    ' Ereditata da FDTable
    Inherits Vellelio.Data.FdTable

    ''' <summary>
    ''' Binds nothing here. Every column property reads through Me.Table, so a table has to be
    ''' assigned before those properties are used.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Binds the typed table only; no FdDatabase is supplied by this constructor.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.CalendarioDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' The form used by AdDBOrologioFULL.InitializeTables, pairing the shared FdDatabase with the
    ''' dataset's own Calendario table.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.CalendarioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Shadows rather than overrides the base Table. Code holding this object as FdTable still sees
    ''' the base property, while code holding FdCalendario gets CalendarioDataTable. The getter
    ''' converts the base value implicitly, so a base table of any other type raises
    ''' InvalidCastException here.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.CalendarioDataTable
        Get
            Return MyBase.Table
        End Get
        Set(ByVal Value As FdDataset.CalendarioDataTable)
            MyBase.Table() = Value
        End Set
    End Property

    ''' <summary>
    ''' Each column property returns the typed table's column object itself, which can index rows or
    ''' build filters. The order is: rowguid, the three key values used by the lookup methods, six E
    ''' columns, six U columns, the creation and modification user and date columns, then
    ''' __AutoNodo.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Me.Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property CalendarioColumn() As DataColumn
        Get
            Return Me.Table.CalendarioColumn
        End Get
    End Property

    Public ReadOnly Property NegozioColumn() As DataColumn
        Get
            Return Me.Table.NegozioColumn
        End Get
    End Property

    Public ReadOnly Property DataColumn() As DataColumn
        Get
            Return Me.Table.DataColumn
        End Get
    End Property

    Public ReadOnly Property E1Column() As DataColumn
        Get
            Return Me.Table.E1Column
        End Get
    End Property

    Public ReadOnly Property E2Column() As DataColumn
        Get
            Return Me.Table.E2Column
        End Get
    End Property

    Public ReadOnly Property E3Column() As DataColumn
        Get
            Return Me.Table.E3Column
        End Get
    End Property

    Public ReadOnly Property E4Column() As DataColumn
        Get
            Return Me.Table.E4Column
        End Get
    End Property

    Public ReadOnly Property E5Column() As DataColumn
        Get
            Return Me.Table.E5Column
        End Get
    End Property

    Public ReadOnly Property E6Column() As DataColumn
        Get
            Return Me.Table.E6Column
        End Get
    End Property

    Public ReadOnly Property U1Column() As DataColumn
        Get
            Return Me.Table.U1Column
        End Get
    End Property

    Public ReadOnly Property U2Column() As DataColumn
        Get
            Return Me.Table.U2Column
        End Get
    End Property

    Public ReadOnly Property U3Column() As DataColumn
        Get
            Return Me.Table.U3Column
        End Get
    End Property

    Public ReadOnly Property U4Column() As DataColumn
        Get
            Return Me.Table.U4Column
        End Get
    End Property

    Public ReadOnly Property U5Column() As DataColumn
        Get
            Return Me.Table.U5Column
        End Get
    End Property

    Public ReadOnly Property U6Column() As DataColumn
        Get
            Return Me.Table.U6Column
        End Get
    End Property

    Public ReadOnly Property UtenteCreazioneColumn() As DataColumn
        Get
            Return Me.Table.UtenteCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property DataCreazioneColumn() As DataColumn
        Get
            Return Me.Table.DataCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property UtenteModificaColumn() As DataColumn
        Get
            Return Me.Table.UtenteModificaColumn
        End Get
    End Property

    Public ReadOnly Property DataModificaColumn() As DataColumn
        Get
            Return Me.Table.DataModificaColumn
        End Get
    End Property

    ''' <summary>
    ''' The leading underscores stay in every accessor name, matching the column name returned by
    ''' FdCalendarioSchema.
    ''' </summary>
    Public ReadOnly Property __AutoNodoColumn() As DataColumn
        Get
            Return Me.Table.__AutoNodoColumn
        End Get
    End Property

    ''' <summary>
    ''' Same shadowing as Table: the base Row is converted to CalendarioRow, while callers using the
    ''' FdTable type get the untyped row.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.CalendarioRow
        Get
            Return MyBase.Row
        End Get
    End Property

    ''' <summary>
    ''' Every Set…ByString and Get…InString pair below hands its column to the base SetByString or
    ''' GetInString, leaving any conversion between text and the column's type to those methods. The
    ''' pairs differ only in the column passed.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Me.Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return Me.GetInString(Me.Table.rowguidColumn)
    End Function

    Public Sub SetCalendarioByString(ByVal strValue As String)
        Me.SetByString(Me.Table.CalendarioColumn, strValue)
    End Sub

    Public Function GetCalendarioInString() As String
        Return Me.GetInString(Me.Table.CalendarioColumn)
    End Function

    Public Sub SetNegozioByString(ByVal strValue As String)
        Me.SetByString(Me.Table.NegozioColumn, strValue)
    End Sub

    Public Function GetNegozioInString() As String
        Return Me.GetInString(Me.Table.NegozioColumn)
    End Function

    Public Sub SetDataByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataColumn, strValue)
    End Sub

    Public Function GetDataInString() As String
        Return Me.GetInString(Me.Table.DataColumn)
    End Function

    Public Sub SetE1ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.E1Column, strValue)
    End Sub

    Public Function GetE1InString() As String
        Return Me.GetInString(Me.Table.E1Column)
    End Function

    Public Sub SetE2ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.E2Column, strValue)
    End Sub

    Public Function GetE2InString() As String
        Return Me.GetInString(Me.Table.E2Column)
    End Function

    Public Sub SetE3ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.E3Column, strValue)
    End Sub

    Public Function GetE3InString() As String
        Return Me.GetInString(Me.Table.E3Column)
    End Function

    Public Sub SetE4ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.E4Column, strValue)
    End Sub

    Public Function GetE4InString() As String
        Return Me.GetInString(Me.Table.E4Column)
    End Function

    Public Sub SetE5ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.E5Column, strValue)
    End Sub

    Public Function GetE5InString() As String
        Return Me.GetInString(Me.Table.E5Column)
    End Function

    Public Sub SetE6ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.E6Column, strValue)
    End Sub

    Public Function GetE6InString() As String
        Return Me.GetInString(Me.Table.E6Column)
    End Function

    Public Sub SetU1ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.U1Column, strValue)
    End Sub

    Public Function GetU1InString() As String
        Return Me.GetInString(Me.Table.U1Column)
    End Function

    Public Sub SetU2ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.U2Column, strValue)
    End Sub

    Public Function GetU2InString() As String
        Return Me.GetInString(Me.Table.U2Column)
    End Function

    Public Sub SetU3ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.U3Column, strValue)
    End Sub

    Public Function GetU3InString() As String
        Return Me.GetInString(Me.Table.U3Column)
    End Function

    Public Sub SetU4ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.U4Column, strValue)
    End Sub

    Public Function GetU4InString() As String
        Return Me.GetInString(Me.Table.U4Column)
    End Function

    Public Sub SetU5ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.U5Column, strValue)
    End Sub

    Public Function GetU5InString() As String
        Return Me.GetInString(Me.Table.U5Column)
    End Function

    Public Sub SetU6ByString(ByVal strValue As String)
        Me.SetByString(Me.Table.U6Column, strValue)
    End Sub

    Public Function GetU6InString() As String
        Return Me.GetInString(Me.Table.U6Column)
    End Function

    ''' <summary>
    ''' The creation and modification columns get the same plain string pairs as the data columns;
    ''' nothing in this class fills them on its own.
    ''' </summary>
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.UtenteCreazioneColumn, strValue)
    End Sub

    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
    End Function

    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataCreazioneColumn, strValue)
    End Sub

    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Me.Table.DataCreazioneColumn)
    End Function

    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.UtenteModificaColumn, strValue)
    End Sub

    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Me.Table.UtenteModificaColumn)
    End Function

    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataModificaColumn, strValue)
    End Sub

    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Me.Table.DataModificaColumn)
    End Function

    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.__AutoNodoColumn, strValue)
    End Sub

    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Me.Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' Shadows the base NewRow and forwards fillData and onlyNOTNULLColumns unchanged, then
    ''' converts the result to CalendarioRow. Calling NewRow() is therefore the same as
    ''' NewRow(False, True).
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.CalendarioRow
        Return MyBase.NewRow(fillData, onlyNOTNULLColumns)
    End Function

    ''' <summary>
    ''' Typed overload that builds the array as {Calendario, Negozio, Data}; for example, Exists(3,
    ''' 12, d) passes {3, 12, d} to the base Exists that takes an Object array. Swapping the
    ''' arguments would look up a different key.
    ''' </summary>
    Public Overloads Function Exists(ByVal Calendario As Int32, ByVal Negozio As Int32, ByVal Data As String) As Boolean
        Return Exists(New Object() {Calendario, Negozio, Data})
    End Function

    ''' <summary>
    ''' Object overload for values that are not Int32 or String, such as DBNull.Value, using the
    ''' same array order. A call with Int32, Int32 and String arguments binds to the typed overload
    ''' above; other argument types bind here.
    ''' </summary>
    Public Overloads Function Exists(ByVal Calendario As Object, ByVal Negozio As Object, ByVal Data As Object) As Boolean
        Return Exists(New Object() {Calendario, Negozio, Data})
    End Function

    ''' <summary>
    ''' Read has only the typed form and passes the same three-element array to the base Read that
    ''' takes an Object array.
    ''' </summary>
    Public Overloads Function Read(ByVal Calendario As Int32, ByVal Negozio As Int32, ByVal Data As String) As Boolean
        Return Read(New Object() {Calendario, Negozio, Data})
    End Function

    ''' <summary>
    ''' Like Read, Find has only the typed form and passes {Calendario, Negozio, Data} to the base
    ''' Find.
    ''' </summary>
    Public Overloads Function Find(ByVal Calendario As Int32, ByVal Negozio As Int32, ByVal Data As String) As Boolean
        Return Find(New Object() {Calendario, Negozio, Data})
    End Function

    ''' <summary>
    ''' Calls MyBase.Fill explicitly, so an override of Fill in a derived class is bypassed. It
    ''' returns whatever Int32 the base Fill reports.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal Calendario As Object, ByVal Negozio As Object, ByVal Data As Object) As Int32
        Return MyBase.Fill(New Object() {Calendario, Negozio, Data})
    End Function

    ''' <summary>
    ''' Unlike FillByPrimaryKeys, this calls Load without MyBase, so an override of Load in a class
    ''' derived from FdCalendario takes effect.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal Calendario As Object, ByVal Negozio As Object, ByVal Data As Object) As Int32
        Return Load(New Object() {Calendario, Negozio, Data})
    End Function

End Class
