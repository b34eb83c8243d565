Option Strict Off
Option Explicit On

Namespace Env.Common

'''<summary>
'''Impostazioni della macchina per l'utente: percorso della Enterprise (Settings.xml).
'''Typed DataSet, read and written as XML (DataSet.ReadXml/WriteXml).
'''</summary>
<Global.System.Serializable(), Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class FdMachineSettingsSchema
    Inherits Global.System.Data.DataSet

    Private tableSettings As SettingsDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "FdMachineSettingsSchema"
        Me.tableSettings = New SettingsDataTable()
        MyBase.Tables.Add(Me.tableSettings)
    End Sub

    Public ReadOnly Property Settings() As SettingsDataTable
        Get
            Return Me.tableSettings
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As FdMachineSettingsSchema = CType(MyBase.Clone, FdMachineSettingsSchema)
        cln.tableSettings = CType(cln.Tables("Settings"), SettingsDataTable)
        cln.tableSettings.InitVars()
        Return cln
    End Function

    Public Class SettingsDataTable
        Inherits Global.System.Data.TypedTableBase(Of SettingsRow)

        Private columnEnterprisePath As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "Settings"
            Me.columnEnterprisePath = New Global.System.Data.DataColumn("EnterprisePath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnterprisePath)
        End Sub

        Friend Sub InitVars()
            Me.columnEnterprisePath = MyBase.Columns("EnterprisePath")
        End Sub

        Public ReadOnly Property EnterprisePathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnterprisePath
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As SettingsRow
            Get
                Return CType(Me.Rows(index), SettingsRow)
            End Get
        End Property

        Public Function NewSettingsRow() As SettingsRow
            Return CType(Me.NewRow, SettingsRow)
        End Function

        Public Overloads Sub AddSettingsRow(ByVal row As SettingsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SettingsDataTable = CType(MyBase.Clone, SettingsDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SettingsDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SettingsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SettingsRow)
        End Function
    End Class

    Public Class SettingsRow
        Inherits Global.System.Data.DataRow

        Private tableSettings As SettingsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSettings = CType(Me.Table, SettingsDataTable)
        End Sub

        Public Property EnterprisePath() As String
            Get
                Try
                    Return CType(Me(Me.tableSettings.EnterprisePathColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnterprisePath' in table 'Settings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSettings.EnterprisePathColumn) = value
            End Set
        End Property

        Public Function IsEnterprisePathNull() As Boolean
            Return Me.IsNull(Me.tableSettings.EnterprisePathColumn)
        End Function

        Public Sub SetEnterprisePathNull()
            Me(Me.tableSettings.EnterprisePathColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class

End Namespace
