' Offers a typed wrapper over a VellelioNodoGeograficoLocale table, built on FdTable. The typed
' table supplied at construction or through Table is kept by the base. Every column property,
' every string accessor and the Row cast fetch it again through Table, while the lookups forward
' the Chiave key to the base without change.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Vellelio.Data

''' <summary>
''' Typed view over FdTable for the VellelioNodoGeograficoLocale table. It has three columns and a
''' single integer key, Chiave.
''' </summary>
Public Class FdVellelioNodoGeograficoLocale
    Inherits FdTable

#Region "Oggetti Annidati"

#End Region


#Region "Eventi"


    ''' <summary>
    ''' Passes no table to the base. The members below all go through Table, so it must hold a
    ''' VellelioNodoGeograficoLocaleDataTable before they are used.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.VellelioNodoGeograficoLocaleDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.VellelioNodoGeograficoLocaleDataTable)
        MyBase.New(dataBase, Table)
    End Sub

#End Region


#Region "Proprietà"

    ''' <summary>
    ''' With Shadows, callers that hold an FdTable reference use the base Table, which can take any
    ''' table. The setter here limits assignment to the typed table.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioNodoGeograficoLocaleDataTable
        Get
            ' An empty base returns Nothing, after which the column members throw a
            ' NullReferenceException. A table of another type raises InvalidCastException on this
            ' cast.
            Return DirectCast(MyBase.Table, FdDataset.VellelioNodoGeograficoLocaleDataTable)
        End Get
        Set(ByVal value As FdDataset.VellelioNodoGeograficoLocaleDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Column properties fetch Table on each call, so replacing Table changes the column they
    ''' return.
    ''' </summary>
    Public ReadOnly Property ChiaveColumn() As DataColumn
        Get
            Return Table.ChiaveColumn
        End Get
    End Property
    Public ReadOnly Property NodoLocaleCodiceColumn() As DataColumn
        Get
            Return Table.NodoLocaleCodiceColumn
        End Get
    End Property
    Public ReadOnly Property ReplicaColumn() As DataColumn
        Get
            Return Table.ReplicaColumn
        End Get
    End Property

    ''' <summary>
    ''' The base Row is cast to the typed row. A Nothing row stays Nothing, and a row of another
    ''' type throws.
    ''' </summary>
    Public Overloads ReadOnly Property Row() As FdDataset.VellelioNodoGeograficoLocaleRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.VellelioNodoGeograficoLocaleRow)
        End Get
    End Property


#End Region

#Region "Metodi"



    ''' <summary>
    ''' The base SetByString and GetInString do the text conversion; these pairs only pick the
    ''' column.
    ''' </summary>
    Public Sub SetChiaveByString(ByVal strValue As String)
        SetByString(Table.ChiaveColumn, strValue)
    End Sub

    Public Function GetChiaveInString() As String
        Return GetInString(Table.ChiaveColumn)
    End Function

    Public Sub SetNodoLocaleCodiceByString(ByVal strValue As String)
        SetByString(Table.NodoLocaleCodiceColumn, strValue)
    End Sub

    Public Function GetNodoLocaleCodiceInString() As String
        Return GetInString(Table.NodoLocaleCodiceColumn)
    End Function

    Public Sub SetReplicaByString(ByVal strValue As String)
        SetByString(Table.ReplicaColumn, strValue)
    End Sub

    Public Function GetReplicaInString() As String
        Return GetInString(Table.ReplicaColumn)
    End Function

#End Region

#Region "Funzioni"

    ''' <summary>
    ''' Shadows hides every base NewRow overload by name. fillData False and onlyNOTNULLColumns True
    ''' are passed on, and a returned row of the wrong type throws at the cast.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioNodoGeograficoLocaleRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.VellelioNodoGeograficoLocaleRow)
    End Function

    ''' <summary>
    ''' Exists(5) binds the Integer overload, and an Object-typed argument binds the one after it.
    ''' Both reach the same base Exists.
    ''' </summary>
    Public Overloads Function Exists(ByVal Chiave As Integer) As Boolean
        Return MyBase.Exists(Chiave)
    End Function
    Public Overloads Function Exists(ByVal Chiave As Object) As Boolean
        Return MyBase.Exists(Chiave)
    End Function
    Public Overloads Function Read(ByVal Chiave As Integer) As Boolean
        Return MyBase.Read(Chiave)
    End Function
    Public Overloads Function Find(ByVal Chiave As Integer) As Boolean
        Return MyBase.Find(Chiave)
    End Function
    ''' <summary>
    ''' FillByPrimaryKeys calls the base Fill and LoadByPrimaryKeys the base Load, returning the
    ''' base's Integer untouched.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal Chiave As Object) As Integer
        Return MyBase.Fill(Chiave)
    End Function
    Public Overloads Function LoadByPrimaryKeys(ByVal Chiave As Object) As Integer
        Return MyBase.Load(Chiave)
    End Function
#End Region

End Class
