' Callers work with typed VellelioTabelleStorico tables and rows here, while FdTable does the
' reading, lookup and row creation. Data flows down through MyBase for casts, NewRow and the keyed
' lookups, and through the inherited SetByString and GetInString for text values. Both paths go
' through the Table property, so a table has to be set before any column or text member is used.
' The Tabella key travels as a one-element Object array.
Imports Vellelio.Data

''' <summary>
''' Typed wrapper over FdTable for VellelioTabelleStorico, keyed by the Tabella column. Members
''' only cast or forward to the base.
''' </summary>
Public Class FdVellelioTabelleStorico
    Inherits FdTable

    ''' <summary>
    ''' The three constructors differ only in what they pass to MyBase.New, and none sets anything
    ''' itself.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub
    Public Sub New(ByVal Table As FdDataset.VellelioTabelleStoricoDataTable)
        MyBase.New(Table)

    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.VellelioTabelleStoricoDataTable)
        MyBase.New(dataBase, Table)

    End Sub

    ''' <summary>
    ''' A Shadows typed view of the base table, so an FdTable reference still sees the untyped
    ''' property. CType returns Nothing when there is no table and throws InvalidCastException for a
    ''' table of another type.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioTabelleStoricoDataTable
        Get
            Return CType(MyBase.Table, FdDataset.VellelioTabelleStoricoDataTable)
        End Get
        Set(ByVal value As FdDataset.VellelioTabelleStoricoDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    ''' <summary>
    ''' Like every column property here, it dereferences Table and throws NullReferenceException
    ''' when none is set.
    ''' </summary>
    Public ReadOnly Property TabellaColumn() As DataColumn
        Get
            Return Table.TabellaColumn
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
    ''' Typed base Row: Nothing passes through, and a different row type throws
    ''' InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.VellelioTabelleStoricoRow
        Get
            Return CType(MyBase.Row, FdDataset.VellelioTabelleStoricoRow)
        End Get
    End Property

    Public Sub SetrowguidByString(ByVal strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function

    ''' <summary>
    ''' Writes the key column from text, following the conversion rules of the base SetByString.
    ''' </summary>
    Public Sub SetTabellaByString(ByVal strValue As String)
        SetByString(Table.TabellaColumn, strValue)
    End Sub

    Public Function GetTabellaInString() As String
        Return Me.GetInString(Table.TabellaColumn)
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
    ''' NewRow() forwards fillData False and onlyNOTNULLColumns True, then casts the base row to
    ''' VellelioTabelleStoricoRow.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioTabelleStoricoRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.VellelioTabelleStoricoRow)
    End Function


#Region " Clausola Where : Tabella "

    ''' <summary>
    ''' Exists("Negozi") reaches the base as New Object() {"Negozi"}. Non-String arguments go to the
    ''' Object overload, which builds the same array.
    ''' </summary>
    Public Function Exists(ByVal Tabella As String) As Boolean
        Return MyBase.Exists(New Object() {Tabella})
    End Function

    Public Function Exists(ByVal Tabella As Object) As Boolean
        Return MyBase.Exists(New Object() {Tabella})
    End Function

    ''' <summary>
    ''' Read and Find come only in this String form, and the two loaders below only take Object.
    ''' </summary>
    Public Function Read(ByVal Tabella As String) As Boolean
        Return MyBase.Read(New Object() {Tabella})
    End Function

    Public Function Find(ByVal Tabella As String) As Boolean
        Return MyBase.Find(New Object() {Tabella})
    End Function

    ''' <summary>
    ''' The Integer that the base Fill returns is passed back without change.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal Tabella As Object) As Integer
        Return MyBase.Fill(New Object() {Tabella})
    End Function

    Public Function LoadByPrimaryKeys(ByVal Tabella As Object) As Integer
        Return MyBase.Load(New Object() {Tabella})
    End Function

#End Region

End Class
