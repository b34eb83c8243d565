Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.VellelioFilesBinaryDataTable (table VellelioFilesBinary of the commerce database).
''' </summary>
Public Class FdVellelioFilesBinary
    Inherits FdTable

    ''' <summary>
    ''' The parameterless constructor leaves FdTable to set itself up. The typed Table and Row
    ''' getters cast whatever the base then holds, so they return Nothing until a table is present.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Passes the typed table straight to FdTable. Because the parameter is typed, the Table
    ''' getter's cast back to VellelioFilesBinaryDataTable succeeds afterwards.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.VellelioFilesBinaryDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.VellelioFilesBinaryDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.VellelioFilesBinaryDataTable
        Get
            ' If MyBase.Table is Nothing, CType gives Nothing. If the base holds a DataTable of
            ' another type, the cast throws InvalidCastException.
            Return CType(MyBase.Table, FdDataset.VellelioFilesBinaryDataTable)
        End Get
        Set(ByVal value As FdDataset.VellelioFilesBinaryDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.VellelioFilesBinaryRow
        Get
            ' Follows the same cast rule as Table, so a base row of another row type throws
            ' instead of returning Nothing.
            Return CType(MyBase.Row, FdDataset.VellelioFilesBinaryRow)
        End Get
    End Property

#Region " Clausola Where : Categoria, Nome, Deposito, Postazione "

    ''' <summary>
    ''' Deposito is boxed into the Object array next to the three strings. The values go in the
    ''' fixed order Categoria, Nome, Deposito, Postazione, and the Boolean result is the base Read's
    ''' own.
    ''' </summary>
    Public Function Read(ByVal Categoria As String, ByVal Nome As String, ByVal Deposito As Integer, ByVal Postazione As String) As Boolean
        Return MyBase.Read(New Object() {Categoria, Nome, Deposito, Postazione})
    End Function

#End Region

End Class
