''' <summary>
''' The tables Env.Initialize reads from the commerce database: the user's workstation (vwPostazioni,
''' by Postazione), its depot (vwDepositi, by Deposito) and the parameters (Parametri). Their columns
''' are those of the database objects, in the same order and types, since Env compares the two
''' structures (FdFunzioniShared.ConfrontoStrutturaTraDueTabelle) before reading.
''' </summary>
Partial Public Class InternalConfiguration
    Inherits Global.System.Data.DataSet

    Private ReadOnly tablevwPostazioni As vwPostazioniDataTable
    Private ReadOnly tablevwDepositi As vwDepositiDataTable
    Private ReadOnly tableParametri As ParametriDataTable

    ''' <summary>
    ''' Each table is created once here and added to Tables, so Tables holds vwPostazioni,
    ''' vwDepositi and Parametri in that order, and the properties below return these same instances
    ''' rather than looking them up by name.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.DataSetName = "InternalConfiguration"
        Me.tablevwPostazioni = New vwPostazioniDataTable()
        MyBase.Tables.Add(Me.tablevwPostazioni)
        Me.tablevwDepositi = New vwDepositiDataTable()
        MyBase.Tables.Add(Me.tablevwDepositi)
        Me.tableParametri = New ParametriDataTable()
        MyBase.Tables.Add(Me.tableParametri)
    End Sub

    Public ReadOnly Property vwPostazioni() As vwPostazioniDataTable
        Get
            Return Me.tablevwPostazioni
        End Get
    End Property

    Public ReadOnly Property vwDepositi() As vwDepositiDataTable
        Get
            Return Me.tablevwDepositi
        End Get
    End Property

    Public ReadOnly Property Parametri() As ParametriDataTable
        Get
            Return Me.tableParametri
        End Get
    End Property

    ''' <summary>Table vwPostazioni with typed rows.</summary>
    Partial Public Class vwPostazioniDataTable
        Inherits Global.System.Data.TypedTableBase(Of vwPostazioniRow)

        ''' <summary>
        ''' Columns are added in the declared order. Making Postazione the primary key disallows
        ''' nulls in it and rejects a second row with the same Postazione through a
        ''' ConstraintException.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "vwPostazioni"
            Me.Columns.Add("Postazione", GetType(String))
            Me.Columns.Add("Deposito", GetType(Integer))
            Me.Columns.Add("Reparto", GetType(Integer))
            Me.Columns.Add("Sequenza", GetType(Integer))
            ' Sequenza is a column here, but vwPostazioniRow has no typed property for it, so it
            ' is read only through the row indexer.
            Me.PrimaryKey = New Global.System.Data.DataColumn() {Me.Columns("Postazione")}
        End Sub

        ''' <summary>
        ''' DataTable calls this when cloning or copying the table, so a copy is again a
        ''' vwPostazioniDataTable and gets its columns from the constructor above.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vwPostazioniDataTable()
        End Function

        ''' <summary>
        ''' Returning vwPostazioniRow here makes NewRow and filled rows castable to the typed row
        ''' class.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vwPostazioniRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vwPostazioniRow)
        End Function
    End Class

    Partial Public Class vwPostazioniRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The row has no public constructor, so rows are obtained through the table, which passes
        ''' the builder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Postazione() As String
            Get
                ' A null Postazione comes back as DBNull.Value, and CType of that to String throws
                ' an InvalidCastException instead of returning Nothing.
                Return CType(Me("Postazione"), String)
            End Get
            Set(ByVal value As String)
                Me("Postazione") = value
            End Set
        End Property

        Public Property Deposito() As Integer
            Get
                ' The same applies to Deposito: if the column holds DBNull, reading the Integer
                ' throws, so callers can rely on the value only when the column was filled.
                Return CType(Me("Deposito"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Deposito") = value
            End Set
        End Property

        Public Property Reparto() As Integer
            Get
                Return CType(Me("Reparto"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Reparto") = value
            End Set
        End Property
    End Class

    ''' <summary>Table vwDepositi with typed rows.</summary>
    Partial Public Class vwDepositiDataTable
        Inherits Global.System.Data.TypedTableBase(Of vwDepositiRow)

        ''' <summary>
        ''' Deposito is the key, so each depot appears at most once. Pseudonimo and Sequenza have no
        ''' typed properties in vwDepositiRow.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "vwDepositi"
            Me.Columns.Add("Deposito", GetType(Integer))
            Me.Columns.Add("Pseudonimo", GetType(String))
            Me.Columns.Add("Sequenza", GetType(Integer))
            Me.Columns.Add("Paese", GetType(String))
            Me.Columns.Add("Nodo", GetType(Integer))
            Me.PrimaryKey = New Global.System.Data.DataColumn() {Me.Columns("Deposito")}
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vwDepositiDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vwDepositiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vwDepositiRow)
        End Function
    End Class

    Partial Public Class vwDepositiRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Paese() As String
            Get
                ' A null Paese makes this getter throw instead of returning Nothing.
                Return CType(Me("Paese"), String)
            End Get
            Set(ByVal value As String)
                Me("Paese") = value
            End Set
        End Property

        Public Property Nodo() As Integer
            Get
                Return CType(Me("Nodo"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Nodo") = value
            End Set
        End Property
    End Class

    ''' <summary>Table Parametri with typed rows.</summary>
    Partial Public Class ParametriDataTable
        Inherits Global.System.Data.TypedTableBase(Of ParametriRow)

        ''' <summary>
        ''' Each row stores its value in the one Valore column that matches its type. The others
        ''' stay null, and UtenteCreazione, DataCreazione, UtenteModifica and DataModifica record
        ''' who changed the row and when.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "Parametri"
            Me.Columns.Add("Categoria", GetType(String))
            Me.Columns.Add("Parametro", GetType(String))
            Me.Columns.Add("Deposito", GetType(Integer))
            Me.Columns.Add("Postazione", GetType(String))
            Me.Columns.Add("ValoreIntero", GetType(Integer))
            Me.Columns.Add("ValoreStringa", GetType(String))
            Me.Columns.Add("ValoreData", GetType(Date))
            Me.Columns.Add("ValoreDecimale", GetType(Decimal))
            Me.Columns.Add("ValoreBooleano", GetType(Boolean))
            Me.Columns.Add("UtenteCreazione", GetType(String))
            Me.Columns.Add("DataCreazione", GetType(Date))
            Me.Columns.Add("UtenteModifica", GetType(String))
            Me.Columns.Add("DataModifica", GetType(Date))
            ' The four key columns become non-nullable, and rows are unique only across all four.
            ' For example, Categoria "Clienti", Parametro "PathFoto", Deposito 1 and Postazione
            ' "A" twice is rejected, while the same row with Postazione "B" is accepted.
            Me.PrimaryKey = New Global.System.Data.DataColumn() {Me.Columns("Categoria"), Me.Columns("Parametro"), Me.Columns("Deposito"), Me.Columns("Postazione")}
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ParametriDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ParametriRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ParametriRow)
        End Function
    End Class

    Partial Public Class ParametriRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' ParametriRow declares no typed properties, so each column, including the Valore columns,
        ''' is read through the indexer by column name.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
End Class
