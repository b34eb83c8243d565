' Exposes the VellelioDatasetDettaglio table through FdTable, converting the Table, Row and NewRow
' results with DirectCast to the typed table and row. Column properties and the By-String
' accessors fetch each DataColumn from Table at call time and pass it to the base SetByString or
' GetInString. The two-part key lookups on DataSet and OggettoNome pass both values as separate
' arguments to the matching base member. The other two wrappers in this document instead pack
' their keys into an Object array.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Vellelio.Data

''' <summary>
''' Typed view over FdTable for the VellelioDatasetDettaglio table. Every member below reads through
''' Table, so the wrapped table must be a FdDataset.VellelioDatasetDettaglioDataTable.
''' </summary>
Public Class FdVellelioDatasetDettaglio
    Inherits FdTable

#Region "Oggetti Annidati"

#End Region


#Region "Eventi"


    ''' <summary>
    ''' Passes no table to the base. Each column, Row and string accessor goes through Table, so
    ''' Table has to hold a VellelioDatasetDettaglioDataTable before any of them is used.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Gives the base the typed table without an FdDatabase.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.VellelioDatasetDettaglioDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Hands the FdDatabase and the typed table to the base together.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.VellelioDatasetDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

#End Region


#Region "Proprietà"

    ''' <summary>
    ''' DirectCast performs no conversion. A base table of another type throws InvalidCastException,
    ''' while Nothing passes through as Nothing, which leaves the column properties to throw
    ''' NullReferenceException.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioDatasetDettaglioDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.VellelioDatasetDettaglioDataTable)
        End Get
        Set(ByVal value As FdDataset.VellelioDatasetDettaglioDataTable)
            ' Stores through the base property that the getter casts back, so the typed and
            ' untyped views share one table.
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Like every column property here, it dereferences Table on each call, so it follows a
    ''' reassigned Table.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property
    Public ReadOnly Property DataSetColumn() As DataColumn
        Get
            Return Table.DataSetColumn
        End Get
    End Property
    Public ReadOnly Property OggettoNomeColumn() As DataColumn
        Get
            Return Table.OggettoNomeColumn
        End Get
    End Property
    Public ReadOnly Property OggettoTipoColumn() As DataColumn
        Get
            Return Table.OggettoTipoColumn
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
    ''' Declared Overloads rather than Shadows, so it hides the base Row by signature only.
    ''' DirectCast throws InvalidCastException if the current row is not a
    ''' VellelioDatasetDettaglioRow.
    ''' </summary>
    Public Overloads ReadOnly Property Row() As FdDataset.VellelioDatasetDettaglioRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.VellelioDatasetDettaglioRow)
        End Get
    End Property


#End Region

#Region "Metodi"



    ''' <summary>
    ''' Calls the inherited SetByString directly and hands it the column object rather than a column
    ''' name.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return GetInString(Table.rowguidColumn)
    End Function

    Public Sub SetDataSetByString(ByVal strValue As String)
        SetByString(Table.DataSetColumn, strValue)
    End Sub

    Public Function GetDataSetInString() As String
        Return GetInString(Table.DataSetColumn)
    End Function

    Public Sub SetOggettoNomeByString(ByVal strValue As String)
        SetByString(Table.OggettoNomeColumn, strValue)
    End Sub

    Public Function GetOggettoNomeInString() As String
        Return GetInString(Table.OggettoNomeColumn)
    End Function

    Public Sub SetOggettoTipoByString(ByVal strValue As String)
        SetByString(Table.OggettoTipoColumn, strValue)
    End Sub

    Public Function GetOggettoTipoInString() As String
        Return GetInString(Table.OggettoTipoColumn)
    End Function

    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub

    Public Function GetUtenteCreazioneInString() As String
        Return GetInString(Table.UtenteCreazioneColumn)
    End Function

    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        SetByString(Table.DataCreazioneColumn, strValue)
    End Sub

    Public Function GetDataCreazioneInString() As String
        Return GetInString(Table.DataCreazioneColumn)
    End Function

    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        SetByString(Table.UtenteModificaColumn, strValue)
    End Sub

    Public Function GetUtenteModificaInString() As String
        Return GetInString(Table.UtenteModificaColumn)
    End Function

    Public Sub SetDataModificaByString(ByVal strValue As String)
        SetByString(Table.DataModificaColumn, strValue)
    End Sub

    Public Function GetDataModificaInString() As String
        Return GetInString(Table.DataModificaColumn)
    End Function

    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        SetByString(Table.__AutoNodoColumn, strValue)
    End Sub

    Public Function Get__AutoNodoInString() As String
        Return GetInString(Table.__AutoNodoColumn)
    End Function

#End Region

#Region "Funzioni"

    ''' <summary>
    ''' Shadows every base NewRow by name. Both flags pass through unchanged, and DirectCast gives
    ''' the typed row, throwing InvalidCastException if the base returns another row type.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioDatasetDettaglioRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.VellelioDatasetDettaglioRow)
    End Function

    ''' <summary>
    ''' Passes DataSet and OggettoNome as two separate arguments in that order, and overload
    ''' resolution on FdTable decides which base Exists receives them.
    ''' </summary>
    Public Overloads Function Exists(ByVal DataSet As String, ByVal OggettoNome As String) As Boolean
        Return MyBase.Exists(DataSet, OggettoNome)
    End Function
    ''' <summary>
    ''' The Object form takes values, such as DBNull.Value, that the String form cannot.
    ''' </summary>
    Public Overloads Function Exists(ByVal DataSet As Object, ByVal OggettoNome As Object) As Boolean
        Return MyBase.Exists(DataSet, OggettoNome)
    End Function
    Public Overloads Function Read(ByVal DataSet As String, ByVal OggettoNome As String) As Boolean
        Return MyBase.Read(DataSet, OggettoNome)
    End Function
    ''' <summary>
    ''' Declared Overloads rather than Shadows, unlike Find in the other two wrappers, so base Find
    ''' overloads with other signatures stay visible on this type.
    ''' </summary>
    Public Overloads Function Find(ByVal DataSet As String, ByVal OggettoNome As String) As Boolean
        Return MyBase.Find(DataSet, OggettoNome)
    End Function
    ''' <summary>
    ''' Returns the Integer from the base Fill unchanged, with the key values sent across as two
    ''' arguments.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal DataSet As Object, ByVal OggettoNome As Object) As Integer
        Return MyBase.Fill(DataSet, OggettoNome)
    End Function
    ''' <summary>
    ''' Sends the same arguments as FillByPrimaryKeys to the base Load.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal DataSet As Object, ByVal OggettoNome As Object) As Integer
        Return MyBase.Load(DataSet, OggettoNome)
    End Function
#End Region

End Class
