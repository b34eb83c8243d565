Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.EserciziContabiliDataTable (table EserciziContabili of the commerce database).
''' </summary>
Public Class FdEserciziContabili
    Inherits FdTable

    ''' <summary>
    ''' The constructors add no logic and forward to FdTable; the typed overloads only narrow the
    ''' accepted table to EserciziContabiliDataTable.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.EserciziContabiliDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.EserciziContabiliDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' The getter casts the base table, so a table of another type set through the base reference
    ''' throws InvalidCastException on read.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.EserciziContabiliDataTable
        Get
            Return CType(MyBase.Table, FdDataset.EserciziContabiliDataTable)
        End Get
        Set(ByVal value As FdDataset.EserciziContabiliDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.EserciziContabiliRow
        Get
            Return CType(MyBase.Row, FdDataset.EserciziContabiliRow)
        End Get
    End Property

#Region " Clausola Where : Esercizio "

    ''' <summary>
    ''' Boxes the Integer Esercizio key into a one-element object array for the base Read, and
    ''' returns the base's Boolean result unchanged; for example, Read(5) passes {5}.
    ''' </summary>
    Public Function Read(ByVal Esercizio As Integer) As Boolean
        Return MyBase.Read(New Object() {Esercizio})
    End Function

#End Region

End Class
