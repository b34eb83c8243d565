Option Strict Off
Option Explicit On

Namespace Env.Common

'''<summary>
'''Licenze della Enterprise (Configuration\Licences.xml): una chiave per prodotto.
'''Typed DataSet, read and written as XML (DataSet.ReadXml/WriteXml).
'''</summary>
<Global.System.Serializable(), Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class FdEnterpriseLicencesSchema
    Inherits Global.System.Data.DataSet

    Private tableLicences As LicencesDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "FdEnterpriseLicencesSchema"
        Me.tableLicences = New LicencesDataTable()
        MyBase.Tables.Add(Me.tableLicences)
    End Sub

    Public ReadOnly Property Licences() As LicencesDataTable
        Get
            Return Me.tableLicences
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As FdEnterpriseLicencesSchema = CType(MyBase.Clone, FdEnterpriseLicencesSchema)
        cln.tableLicences = CType(cln.Tables("Licences"), LicencesDataTable)
        cln.tableLicences.InitVars()
        Return cln
    End Function

    Public Class LicencesDataTable
        Inherits Global.System.Data.TypedTableBase(Of LicencesRow)

        Private columnProductID As Global.System.Data.DataColumn
        Private columnKey As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "Licences"
            Me.columnProductID = New Global.System.Data.DataColumn("ProductID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductID)
            Me.columnKey = New Global.System.Data.DataColumn("Key", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKey)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("FdEnterpriseLicencesSchemaKey1", New Global.System.Data.DataColumn() {Me.columnProductID}, True))
            Me.columnProductID.AllowDBNull = False
            Me.columnProductID.Unique = True
        End Sub

        Friend Sub InitVars()
            Me.columnProductID = MyBase.Columns("ProductID")
            Me.columnKey = MyBase.Columns("Key")
        End Sub

        Public ReadOnly Property ProductIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductID
            End Get
        End Property

        Public ReadOnly Property KeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKey
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As LicencesRow
            Get
                Return CType(Me.Rows(index), LicencesRow)
            End Get
        End Property

        Public Function NewLicencesRow() As LicencesRow
            Return CType(Me.NewRow, LicencesRow)
        End Function

        Public Overloads Sub AddLicencesRow(ByVal row As LicencesRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByProductID(ByVal ProductID As Integer) As LicencesRow
            Return CType(Me.Rows.Find(New Object() {ProductID}), LicencesRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LicencesDataTable = CType(MyBase.Clone, LicencesDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LicencesDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LicencesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LicencesRow)
        End Function
    End Class

    Public Class LicencesRow
        Inherits Global.System.Data.DataRow

        Private tableLicences As LicencesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLicences = CType(Me.Table, LicencesDataTable)
        End Sub

        Public Property ProductID() As Integer
            Get
                Return CType(Me(Me.tableLicences.ProductIDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableLicences.ProductIDColumn) = value
            End Set
        End Property

        Public Property Key() As String
            Get
                Try
                    Return CType(Me(Me.tableLicences.KeyColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Key' in table 'Licences' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLicences.KeyColumn) = value
            End Set
        End Property

        Public Function IsKeyNull() As Boolean
            Return Me.IsNull(Me.tableLicences.KeyColumn)
        End Function

        Public Sub SetKeyNull()
            Me(Me.tableLicences.KeyColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class

End Namespace
