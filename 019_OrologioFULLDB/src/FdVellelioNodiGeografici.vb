' Types FdTable for a VellelioNodiGeograficiDataTable whose key is the single integer
' NodoGeograficoCodice. Its four column properties and string accessor pairs read Table on each
' call, so a later table assignment is seen at once. Row and NewRow cast the base results to
' VellelioNodiGeograficiRow, and the key methods give the one code value unchanged to the base
' Exists, Read, Find, Fill and Load.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Vellelio.Data

''' <summary>
''' Typed view over FdTable for the VellelioNodiGeografici table, keyed by the single integer
''' NodoGeograficoCodice.
''' </summary>
Public Class FdVellelioNodiGeografici
    Inherits FdTable

#Region "Oggetti Annidati"

#End Region


#Region "Eventi"


    ''' <summary>
    ''' Passes no table to the base. The members below all go through Table, so it must hold a
    ''' VellelioNodiGeograficiDataTable before they are used.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Gives the base a table of the right type, so the typed getter casts successfully; no
    ''' FdDatabase is passed here.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.VellelioNodiGeograficiDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Within this body the Table parameter hides the property, so the argument reaches the base
    ''' alongside the database.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.VellelioNodiGeograficiDataTable)
        MyBase.New(dataBase, Table)
    End Sub

#End Region


#Region "Proprietà"

    ''' <summary>
    ''' Shadows the base property: an FdTable reference reaches the untyped base Table, and only
    ''' this class type sees the cast.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioNodiGeograficiDataTable
        Get
            ' A table of another type throws InvalidCastException here; an unset one returns
            ' Nothing, and each accessor below then throws NullReferenceException.
            Return DirectCast(MyBase.Table, FdDataset.VellelioNodiGeograficiDataTable)
        End Get
        Set(ByVal value As FdDataset.VellelioNodiGeograficiDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property
    Public ReadOnly Property NodoGeograficoCodiceColumn() As DataColumn
        Get
            Return Table.NodoGeograficoCodiceColumn
        End Get
    End Property
    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get
            Return Table.DescrizioneColumn
        End Get
    End Property
    Public ReadOnly Property __AutoNodoColumn() As DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property

    ''' <summary>
    ''' Casts the base Row; Nothing stays Nothing, and a row of another type throws
    ''' InvalidCastException.
    ''' </summary>
    Public Overloads ReadOnly Property Row() As FdDataset.VellelioNodiGeograficiRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.VellelioNodiGeograficiRow)
        End Get
    End Property


#End Region

#Region "Metodi"



    ''' <summary>
    ''' Each string pair only picks a column of the current Table and hands it, with the text, to
    ''' the base SetByString or GetInString.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return GetInString(Table.rowguidColumn)
    End Function

    Public Sub SetNodoGeograficoCodiceByString(ByVal strValue As String)
        SetByString(Table.NodoGeograficoCodiceColumn, strValue)
    End Sub

    Public Function GetNodoGeograficoCodiceInString() As String
        Return GetInString(Table.NodoGeograficoCodiceColumn)
    End Function

    Public Sub SetDescrizioneByString(ByVal strValue As String)
        SetByString(Table.DescrizioneColumn, strValue)
    End Sub

    Public Function GetDescrizioneInString() As String
        Return GetInString(Table.DescrizioneColumn)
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
    ''' With no arguments it asks the base for a row with fillData False and onlyNOTNULLColumns
    ''' True, then casts it; an FdTable reference calls the base NewRow instead.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioNodiGeograficiRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.VellelioNodiGeograficiRow)
    End Function

    ''' <summary>
    ''' An Integer argument binds to this overload; a value typed only at run time, such as
    ''' DBNull.Value, goes to the Object one below, and both reach the same base Exists.
    ''' </summary>
    Public Overloads Function Exists(ByVal NodoGeograficoCodice As Integer) As Boolean
        Return MyBase.Exists(NodoGeograficoCodice)
    End Function
    Public Overloads Function Exists(ByVal NodoGeograficoCodice As Object) As Boolean
        Return MyBase.Exists(NodoGeograficoCodice)
    End Function
    Public Overloads Function Read(ByVal NodoGeograficoCodice As Integer) As Boolean
        Return MyBase.Read(NodoGeograficoCodice)
    End Function
    Public Overloads Function Find(ByVal NodoGeograficoCodice As Integer) As Boolean
        Return MyBase.Find(NodoGeograficoCodice)
    End Function
    ''' <summary>
    ''' FillByPrimaryKeys and LoadByPrimaryKeys forward the code to the base Fill and Load and
    ''' return their Integer unchanged.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal NodoGeograficoCodice As Object) As Integer
        Return MyBase.Fill(NodoGeograficoCodice)
    End Function
    Public Overloads Function LoadByPrimaryKeys(ByVal NodoGeograficoCodice As Object) As Integer
        Return MyBase.Load(NodoGeograficoCodice)
    End Function
#End Region

End Class
