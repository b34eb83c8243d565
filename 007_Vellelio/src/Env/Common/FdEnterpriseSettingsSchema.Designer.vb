Option Strict Off
Option Explicit On

Namespace Env.Common

'''<summary>
'''Impostazioni generiche della Enterprise (Configuration\Settings.xml).
'''Typed DataSet, read and written as XML (DataSet.ReadXml/WriteXml).
'''</summary>
<Global.System.Serializable(), Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class FdEnterpriseSettingsSchema
    Inherits Global.System.Data.DataSet

    Private tableSettings As SettingsDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "FdEnterpriseSettingsSchema"
        Me.tableSettings = New SettingsDataTable()
        MyBase.Tables.Add(Me.tableSettings)
    End Sub

    Public ReadOnly Property Settings() As SettingsDataTable
        Get
            Return Me.tableSettings
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As FdEnterpriseSettingsSchema = CType(MyBase.Clone, FdEnterpriseSettingsSchema)
        cln.tableSettings = CType(cln.Tables("Settings"), SettingsDataTable)
        cln.tableSettings.InitVars()
        Return cln
    End Function

    Public Class SettingsDataTable
        Inherits Global.System.Data.TypedTableBase(Of SettingsRow)

        Private columnName As Global.System.Data.DataColumn
        Private columnLogo As Global.System.Data.DataColumn
        Private columnSolutionPath As Global.System.Data.DataColumn
        Private columnFrameworkPath As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "Settings"
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnLogo = New Global.System.Data.DataColumn("Logo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo)
            Me.columnSolutionPath = New Global.System.Data.DataColumn("SolutionPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSolutionPath)
            Me.columnFrameworkPath = New Global.System.Data.DataColumn("FrameworkPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrameworkPath)
        End Sub

        Friend Sub InitVars()
            Me.columnName = MyBase.Columns("Name")
            Me.columnLogo = MyBase.Columns("Logo")
            Me.columnSolutionPath = MyBase.Columns("SolutionPath")
            Me.columnFrameworkPath = MyBase.Columns("FrameworkPath")
        End Sub

        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        Public ReadOnly Property LogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo
            End Get
        End Property

        Public ReadOnly Property SolutionPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolutionPath
            End Get
        End Property

        Public ReadOnly Property FrameworkPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFrameworkPath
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

        Public Property Name() As String
            Get
                Try
                    Return CType(Me(Me.tableSettings.NameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'Settings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSettings.NameColumn) = value
            End Set
        End Property

        Public Property Logo() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableSettings.LogoColumn), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo' in table 'Settings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableSettings.LogoColumn) = value
            End Set
        End Property

        Public Property SolutionPath() As String
            Get
                Try
                    Return CType(Me(Me.tableSettings.SolutionPathColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SolutionPath' in table 'Settings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSettings.SolutionPathColumn) = value
            End Set
        End Property

        Public Property FrameworkPath() As String
            Get
                Try
                    Return CType(Me(Me.tableSettings.FrameworkPathColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FrameworkPath' in table 'Settings' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableSettings.FrameworkPathColumn) = value
            End Set
        End Property

        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableSettings.NameColumn)
        End Function

        Public Sub SetNameNull()
            Me(Me.tableSettings.NameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLogoNull() As Boolean
            Return Me.IsNull(Me.tableSettings.LogoColumn)
        End Function

        Public Sub SetLogoNull()
            Me(Me.tableSettings.LogoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSolutionPathNull() As Boolean
            Return Me.IsNull(Me.tableSettings.SolutionPathColumn)
        End Function

        Public Sub SetSolutionPathNull()
            Me(Me.tableSettings.SolutionPathColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFrameworkPathNull() As Boolean
            Return Me.IsNull(Me.tableSettings.FrameworkPathColumn)
        End Function

        Public Sub SetFrameworkPathNull()
            Me(Me.tableSettings.FrameworkPathColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class

End Namespace
