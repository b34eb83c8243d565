' Typed access to the GruppiDiNegozi table on top of FdTable from Vellelio.Data. No member here
' holds state or logic of its own. Each one either casts a base result to the GruppiDiNegozi
' dataset types or forwards a column, a string or a key to a base method, so loading, lookup and
' row handling all happen in FdTable. Column properties and the string accessors read through the
' Table property, so a table must be in place before they are used. The key methods wrap the
' single GruppoDiNegozi value in a one-element array before calling the base.
Imports Vellelio.Data

Public Class FdGruppiDiNegozi
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal Table As FdDataset.GruppiDiNegoziDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.GruppiDiNegoziDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Shadows, not Overrides: code holding this object as an FdTable reaches the base, untyped
    ''' Table. The getter's CType returns Nothing when no table is set and throws
    ''' InvalidCastException if the base holds a table of another type.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.GruppiDiNegoziDataTable
        Get
            Return CType(MyBase.Table, FdDataset.GruppiDiNegoziDataTable)
        End Get
        Set(ByVal value As FdDataset.GruppiDiNegoziDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Like every column property here, this dereferences Table, so it throws
    ''' NullReferenceException when no table is set.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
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
    ''' Typed view of the base Row. A base value of Nothing comes back as Nothing, and a row of
    ''' another type throws InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.GruppiDiNegoziRow
        Get
            Return CType(MyBase.Row, FdDataset.GruppiDiNegoziRow)
        End Get
    End Property

    ''' <summary>
    ''' Only picks the column. Converting the string to the column's type, and back again in the
    ''' getters, is left to the base SetByString and GetInString.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function

    Public Sub SetGruppoDiNegoziByString(ByVal strValue As String)
        SetByString(Table.GruppoDiNegoziColumn, strValue)
    End Sub

    Public Function GetGruppoDiNegoziInString() As String
        Return Me.GetInString(Table.GruppoDiNegoziColumn)
    End Function

    Public Sub SetDescrizioneByString(ByVal strValue As String)
        SetByString(Table.DescrizioneColumn, strValue)
    End Sub

    Public Function GetDescrizioneInString() As String
        Return Me.GetInString(Table.DescrizioneColumn)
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
    ''' Both flags pass to the base unchanged, so NewRow() with no arguments asks for fillData False
    ''' and onlyNOTNULLColumns True.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.GruppiDiNegoziRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.GruppiDiNegoziRow)
    End Function


#Region " Clausola Where : GruppoDiNegozi "

    ''' <summary>
    ''' A String argument binds here and a non-String one binds to the Object overload. Both build
    ''' the same array, so Exists("A1") hands the base New Object() {"A1"}.
    ''' </summary>
    Public Function Exists(ByVal GruppoDiNegozi As String) As Boolean
        Return MyBase.Exists(New Object() {GruppoDiNegozi})
    End Function

    Public Function Exists(ByVal GruppoDiNegozi As Object) As Boolean
        Return MyBase.Exists(New Object() {GruppoDiNegozi})
    End Function

    ''' <summary>
    ''' Read and Find have only this String form, while the two loaders below take only Object.
    ''' </summary>
    Public Function Read(ByVal GruppoDiNegozi As String) As Boolean
        Return MyBase.Read(New Object() {GruppoDiNegozi})
    End Function

    Public Function Find(ByVal GruppoDiNegozi As String) As Boolean
        Return MyBase.Find(New Object() {GruppoDiNegozi})
    End Function

    ''' <summary>
    ''' The key goes in as the only array element and the Integer from the base Fill comes back
    ''' unchanged, as it does from Load below.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal GruppoDiNegozi As Object) As Integer
        Return MyBase.Fill(New Object() {GruppoDiNegozi})
    End Function

    Public Function LoadByPrimaryKeys(ByVal GruppoDiNegozi As Object) As Integer
        Return MyBase.Load(New Object() {GruppoDiNegozi})
    End Function

#End Region

End Class
