' Typed access to VellelioVersione rows over FdTable. Base results are cast to the
' VellelioVersione dataset types, and columns, text values and keys are handed to FdTable, which
' does the loading, lookup and row creation. Column and text members reach the data through the
' Table property, so a table must be set before they run. Every keyed lookup boxes the Chiave
' value into a one-element Object array before calling the base.
Imports Vellelio.Data

''' <summary>
''' Typed wrapper over FdTable for VellelioVersione, keyed by the Integer Chiave column. Nothing in
''' this class sets Versione or Modificato; they are plain columns here.
''' </summary>
Public Class FdVellelioVersione
    Inherits FdTable

    Public Sub New()
        MyBase.New()

    End Sub
    Public Sub New(ByVal Table As FdDataset.VellelioVersioneDataTable)
        MyBase.New(Table)

    End Sub

    ''' <summary>
    ''' Only this constructor passes a database along with the table. The others give MyBase.New
    ''' less, and none of them does anything else.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.VellelioVersioneDataTable)
        MyBase.New(dataBase, Table)

    End Sub

    ''' <summary>
    ''' Overridable Shadows: subclasses may override this typed property, but an FdTable reference
    ''' reaches the base one. CType yields Nothing when no table is set and throws
    ''' InvalidCastException for a table of another type.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioVersioneDataTable
        Get
            Return CType(MyBase.Table, FdDataset.VellelioVersioneDataTable)
        End Get
        Set(ByVal value As FdDataset.VellelioVersioneDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property ChiaveColumn() As DataColumn
        Get
            Return Table.ChiaveColumn
        End Get
    End Property

    ''' <summary>
    ''' Versione and Modificato, like every column property here, read through Table and throw
    ''' NullReferenceException when there is no table.
    ''' </summary>
    Public ReadOnly Property VersioneColumn() As DataColumn
        Get
            Return Table.VersioneColumn
        End Get
    End Property

    Public ReadOnly Property ModificatoColumn() As DataColumn
        Get
            Return Table.ModificatoColumn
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
    ''' Cast of the base Row: a different row type throws InvalidCastException, and Nothing stays
    ''' Nothing.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.VellelioVersioneRow
        Get
            Return CType(MyBase.Row, FdDataset.VellelioVersioneRow)
        End Get
    End Property

    Public Sub SetrowguidByString(ByVal strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function

    Public Sub SetChiaveByString(ByVal strValue As String)
        SetByString(Table.ChiaveColumn, strValue)
    End Sub

    Public Function GetChiaveInString() As String
        Return Me.GetInString(Table.ChiaveColumn)
    End Function

    ''' <summary>
    ''' Versione and Modificato can be written from text through these setters. How the text becomes
    ''' the column's value is up to the base SetByString.
    ''' </summary>
    Public Sub SetVersioneByString(ByVal strValue As String)
        SetByString(Table.VersioneColumn, strValue)
    End Sub

    Public Function GetVersioneInString() As String
        Return Me.GetInString(Table.VersioneColumn)
    End Function

    Public Sub SetModificatoByString(ByVal strValue As String)
        SetByString(Table.ModificatoColumn, strValue)
    End Sub

    Public Function GetModificatoInString() As String
        Return Me.GetInString(Table.ModificatoColumn)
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
    ''' NewRow() alone forwards fillData False and onlyNOTNULLColumns True, and the base row comes
    ''' back cast to VellelioVersioneRow.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioVersioneRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.VellelioVersioneRow)
    End Function


#Region " Clausola Where : Chiave "

    ''' <summary>
    ''' Exists(1) reaches the base as New Object() {1}. Integer and types that widen to Integer bind
    ''' here. A Long or a Decimal widens only to Object, so it binds to the Object overload.
    ''' </summary>
    Public Function Exists(ByVal Chiave As Integer) As Boolean
        Return MyBase.Exists(New Object() {Chiave})
    End Function

    Public Function Exists(ByVal Chiave As Object) As Boolean
        Return MyBase.Exists(New Object() {Chiave})
    End Function

    ''' <summary>
    ''' Read and Find accept only Integer, so a Long needs a narrowing conversion. That is refused
    ''' at compile time under Option Strict On, and otherwise throws OverflowException when the
    ''' value is out of Integer range.
    ''' </summary>
    Public Function Read(ByVal Chiave As Integer) As Boolean
        Return MyBase.Read(New Object() {Chiave})
    End Function

    Public Function Find(ByVal Chiave As Integer) As Boolean
        Return MyBase.Find(New Object() {Chiave})
    End Function

    ''' <summary>
    ''' The loaders take Object, so the key keeps the caller's type inside the one-element array.
    ''' The base's Integer result is returned unchanged.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal Chiave As Object) As Integer
        Return MyBase.Fill(New Object() {Chiave})
    End Function

    Public Function LoadByPrimaryKeys(ByVal Chiave As Object) As Integer
        Return MyBase.Load(New Object() {Chiave})
    End Function

#End Region

End Class
