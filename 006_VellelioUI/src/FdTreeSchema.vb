' A typed DataSet holding one table, "Nodi", of tree nodes: each row carries its own ID, a parent
' ID, a root ID, a progressive number, a description, a level and a deletable flag. FdTreeSchema
' owns a NodiDataTable. Its rows are built as NodiRow through the NewRowFromBuilder override, and
' each NodiRow reads and writes its values through the DataColumn fields cached on that table.
' After deserialization, cloning or removal of a table, InitVars must run so the cached table and
' column references point at the live objects in the collections. Row change and delete
' notifications are raised again as typed events carrying a NodiRowChangeEvent.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Schema

<Serializable(), _
 DebuggerStepThrough(), _
 DesignerCategory("code"), _
 ToolboxItem(True)> _
Public Class FdTreeSchema
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the "Nodi" table, returned by the Nodi property; it is Nothing when
    ''' InitVars finds no table with that name.
    ''' </summary>
    Private tableNodi As NodiDataTable

    ''' <summary>
    ''' Builds the schema from code through InitClass, then hooks SchemaChanged on both Tables and
    ''' Relations so that removing a table refreshes the cached references.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitClass()
        Dim schemaChangedHandler As CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Deserialization constructor: the schema arrives as an XML string under "XmlSchema". When it
    ''' is present, the table is rebuilt from that schema. When it is absent, InitClass builds the
    ''' default schema. In both cases GetSerializationData then loads the data into the tables that
    ''' exist.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New()
        Dim schemaChangedHandler As CollectionChangeEventHandler
        Dim strSchema As String = CStr(info.GetValue("XmlSchema", GetType(String)))
        Dim ds As DataSet
        If Not strSchema Is Nothing Then
            ds = New DataSet()
            ' The schema is read into a temporary plain DataSet first, so that "Nodi" can be added
            ' below as the typed NodiDataTable rather than a plain DataTable.
            ds.ReadXmlSchema(New XmlTextReader(New StringReader(strSchema)))
            If Not ds.Tables("Nodi") Is Nothing Then
                ' The copying constructor takes over only table-level settings and no columns; the
                ' columns come in with the Merge below.
                Me.Tables.Add(New NodiDataTable(ds.Tables("Nodi")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets Merge add the columns of ds to the typed table of the
            ' same name that is already in Tables.
            Me.Merge(ds, False, MissingSchemaAction.Add)
            ' Must follow Merge: the columns only exist now, and until InitVars runs, the column
            ' fields of the new table are Nothing.
            Me.InitVars()
        Else
            Me.InitClass()
        End If
        Me.GetSerializationData(info, context)
        schemaChangedHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content), _
     Browsable(False)> _
    Public ReadOnly Property Nodi() As NodiDataTable
        Get
            Return Me.tableNodi
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies schema but no rows; InitVars then binds the clone's tableNodi to the
    ''' table in the clone's own Tables collection.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As FdTreeSchema = CType(MyBase.Clone(), FdTreeSchema)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning False here and in ShouldSerializeRelations tells the designer not to persist these
    ''' collections, since InitClass defines them in code.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Reset clears the current tables and relations. The whole XML, schema and rows, is read into
    ''' a plain DataSet and brought in by Merge, following the same sequence as the deserialization
    ''' constructor.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        Me.Reset()
        Dim ds As DataSet = New DataSet()
        ds.ReadXml(reader)
        ' If the XML has no "Nodi" table, only the plain tables of ds are merged, and after
        ' InitVars tableNodi is Nothing.
        If ds.Tables("Nodi") IsNot Nothing Then
            Me.Tables.Add(New NodiDataTable(ds.Tables("Nodi")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, False, MissingSchemaAction.Add)
        Me.InitVars()
    End Sub

    Protected Overrides Function GetSchemaSerializable() As XmlSchema
        Dim stream As MemoryStream = New MemoryStream()
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' The writer leaves the stream position at its end, so it is rewound to 0; otherwise
        ' XmlSchema.Read would start at the end and find no content.
        stream.Position = 0
        Return XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' When the Tables collection has no "Nodi" table, tableNodi becomes Nothing and the column
    ''' refresh is skipped.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableNodi = CType(Me.Tables("Nodi"), NodiDataTable)
        If Me.tableNodi IsNot Nothing Then
            Me.tableNodi.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Fixed settings for a new instance. CaseSensitive False and the en-US locale govern string
    ''' comparison in this DataSet, and EnforceConstraints True makes the unique ID key effective
    ''' when rows are added.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "FdTreeSchema"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/FdTreeSchema.xsd"
        Me.Locale = New CultureInfo("en-US")
        Me.CaseSensitive = False
        Me.EnforceConstraints = True
        Me.tableNodi = New NodiDataTable()
        Me.Tables.Add(Me.tableNodi)
    End Sub

    Private Function ShouldSerializeNodi() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Only Remove triggers a refresh, because adding a table is not handled here. Code that adds a
    ''' "Nodi" table has to call InitVars itself, as the constructors and ReadXmlSerializable do.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As CollectionChangeEventArgs)
        If e.Action = CollectionChangeAction.Remove Then
            Me.InitVars()
        End If
    End Sub

    <DebuggerStepThrough()> _
    Public Class NodiDataTable
        Inherits DataTable
        Implements IEnumerable

        ''' <summary>
        ''' Column fields are filled either by InitClass, for a table built in code, or by InitVars,
        ''' for a table built from an existing schema; the properties of NodiRow read them.
        ''' </summary>
        Private columnID As DataColumn
        Private columnIDPadre As DataColumn
        Private columnIDRadice As DataColumn
        Private columnProgressivo As DataColumn
        Private columnDescrizione As DataColumn
        Private columnLivello As DataColumn
        Private columnCancellabile As DataColumn

        Friend Sub New()
            MyBase.New("Nodi")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Builds an empty typed table from an existing one, with no columns. CaseSensitive, Locale
        ''' and Namespace are copied only where the source table differs from its own DataSet, so a
        ''' setting the source table inherits stays inherited. The source table must belong to a
        ''' DataSet, because table.DataSet is read.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Rows.Count, which includes rows marked Deleted until their changes are accepted.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property IDColumn() As DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Friend ReadOnly Property IDPadreColumn() As DataColumn
            Get
                Return Me.columnIDPadre
            End Get
        End Property

        Friend ReadOnly Property IDRadiceColumn() As DataColumn
            Get
                Return Me.columnIDRadice
            End Get
        End Property

        Friend ReadOnly Property ProgressivoColumn() As DataColumn
            Get
                Return Me.columnProgressivo
            End Get
        End Property

        Friend ReadOnly Property DescrizioneColumn() As DataColumn
            Get
                Return Me.columnDescrizione
            End Get
        End Property

        Friend ReadOnly Property LivelloColumn() As DataColumn
            Get
                Return Me.columnLivello
            End Get
        End Property

        Friend ReadOnly Property CancellabileColumn() As DataColumn
            Get
                Return Me.columnCancellabile
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As NodiRow
            Get
                ' The cast is valid because NewRowFromBuilder makes every row a NodiRow; an index
                ' outside Rows raises the collection's exception.
                Return CType(Me.Rows(index), NodiRow)
            End Get
        End Property

        Public Event NodiRowChanged As NodiRowChangeEventHandler

        Public Event NodiRowChanging As NodiRowChangeEventHandler

        Public Event NodiRowDeleted As NodiRowChangeEventHandler

        Public Event NodiRowDeleting As NodiRowChangeEventHandler

        Public Overloads Sub AddNodiRow(ByVal row As NodiRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The ItemArray order must match the column order of InitClass. A second row with an ID
        ''' already present fails on Rows.Add because of the unique primary key: for example,
        ''' calling AddNodiRow with ID 3 twice throws on the second call.
        ''' </summary>
        Public Overloads Function AddNodiRow(ByVal ID As Integer, ByVal IDPadre As Integer, ByVal IDRadice As Integer, ByVal Progressivo As Integer, ByVal Descrizione As String, ByVal Livello As Integer, ByVal Cancellabile As Boolean) As NodiRow
            Dim rowNodiRow As NodiRow = CType(Me.NewRow(), NodiRow)
            rowNodiRow.ItemArray = New Object() {ID, IDPadre, IDRadice, Progressivo, Descrizione, Livello, Cancellabile}
            Me.Rows.Add(rowNodiRow)
            Return rowNodiRow
        End Function

        Public Function FindByID(ByVal ID As Integer) As NodiRow
            ' Uses the primary key set up in InitClass; it returns Nothing when no row has that
            ' ID.
            Return CType(Me.Rows.Find(New Object() {ID}), NodiRow)
        End Function

        ''' <summary>
        ''' Lets the table be used directly in For Each; the items come from Rows and are NodiRow
        ''' instances.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' InitVars rebinds the column fields to the clone's own Columns by name, so the clone does
        ''' not point at this table's columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As NodiDataTable = CType(MyBase.Clone(), NodiDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Makes the base Clone and Copy produce a NodiDataTable instead of a plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New NodiDataTable()
        End Function

        Friend Sub InitVars()
            ' Columns(name) gives Nothing for a missing column, so a schema lacking a column
            ' leaves that field Nothing, and the matching NodiRow property then fails.
            Me.columnID = Me.Columns("ID")
            Me.columnIDPadre = Me.Columns("IDPadre")
            Me.columnIDRadice = Me.Columns("IDRadice")
            Me.columnProgressivo = Me.Columns("Progressivo")
            Me.columnDescrizione = Me.Columns("Descrizione")
            Me.columnLivello = Me.Columns("Livello")
            Me.columnCancellabile = Me.Columns("Cancellabile")
        End Sub

        Private Sub InitClass()
            Me.columnID = New DataColumn("ID", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(Me.columnID)
            Me.columnIDPadre = New DataColumn("IDPadre", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(Me.columnIDPadre)
            Me.columnIDRadice = New DataColumn("IDRadice", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(Me.columnIDRadice)
            Me.columnProgressivo = New DataColumn("Progressivo", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(Me.columnProgressivo)
            Me.columnDescrizione = New DataColumn("Descrizione", GetType(String), Nothing, MappingType.Element)
            Me.Columns.Add(Me.columnDescrizione)
            Me.columnLivello = New DataColumn("Livello", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(Me.columnLivello)
            Me.columnCancellabile = New DataColumn("Cancellabile", GetType(Boolean), Nothing, MappingType.Element)
            Me.Columns.Add(Me.columnCancellabile)
            ' The True argument makes ID the primary key, which FindByID relies on.
            Me.Constraints.Add(New UniqueConstraint("FdTreeSchemaKey1", New DataColumn() {Me.columnID}, True))
            Me.columnID.AllowDBNull = False
            Me.columnID.Unique = True
            Me.columnIDPadre.AllowDBNull = False
            Me.columnIDRadice.AllowDBNull = False
            Me.columnProgressivo.AllowDBNull = False
            Me.columnDescrizione.AllowDBNull = False
            ' Only Descrizione and Cancellabile have defaults. A row from NewNodiRow that gets no
            ' values for the non-null integer columns is refused when added to Rows.
            Me.columnDescrizione.DefaultValue = "##  Inserisci la descrizione qui ##"
            Me.columnLivello.AllowDBNull = False
            Me.columnCancellabile.AllowDBNull = False
            Me.columnCancellabile.DefaultValue = True
        End Sub

        Public Function NewNodiRow() As NodiRow
            Return CType(Me.NewRow(), NodiRow)
        End Function

        ''' <summary>
        ''' The single place where rows are created as NodiRow; the casts in Item, NewNodiRow and
        ''' FindByID depend on it.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New NodiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(NodiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base handler runs first, so untyped RowChanged subscribers are notified before
            ' the typed event; the other three overrides follow the same order.
            MyBase.OnRowChanged(e)
            RaiseEvent NodiRowChanged(Me, New NodiRowChangeEvent(CType(e.Row, NodiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' Raised before the change is applied, while RowChanged follows it.
            RaiseEvent NodiRowChanging(Me, New NodiRowChangeEvent(CType(e.Row, NodiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent NodiRowDeleted(Me, New NodiRowChangeEvent(CType(e.Row, NodiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent NodiRowDeleting(Me, New NodiRowChangeEvent(CType(e.Row, NodiRow), e.Action))
        End Sub

        Public Sub RemoveNodiRow(ByVal row As NodiRow)
            ' Rows.Remove takes the row out at once, so unlike a row Delete it leaves no Deleted
            ' row to restore.
            Me.Rows.Remove(row)
        End Sub

    End Class

    <DebuggerStepThrough()> _
    Public Class NodiRow
        Inherits DataRow

        Private tableNodi As NodiDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Each row caches its typed table at creation; every property finds its column through
            ' it.
            Me.tableNodi = CType(Me.Table, NodiDataTable)
        End Sub

        Public Property ID() As Integer
            Get
                ' No DBNull check: the schema forbids nulls in every column, and a DBNull value
                ' would make this CType throw.
                Return CType(Me(Me.tableNodi.IDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNodi.IDColumn) = value
            End Set
        End Property

        Public Property IDPadre() As Integer
            Get
                Return CType(Me(Me.tableNodi.IDPadreColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNodi.IDPadreColumn) = value
            End Set
        End Property

        Public Property IDRadice() As Integer
            Get
                Return CType(Me(Me.tableNodi.IDRadiceColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNodi.IDRadiceColumn) = value
            End Set
        End Property

        Public Property Progressivo() As Integer
            Get
                Return CType(Me(Me.tableNodi.ProgressivoColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNodi.ProgressivoColumn) = value
            End Set
        End Property

        Public Property Descrizione() As String
            Get
                Return CType(Me(Me.tableNodi.DescrizioneColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableNodi.DescrizioneColumn) = value
            End Set
        End Property

        Public Property Livello() As Integer
            Get
                Return CType(Me(Me.tableNodi.LivelloColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableNodi.LivelloColumn) = value
            End Set
        End Property

        Public Property Cancellabile() As Boolean
            Get
                Return CType(Me(Me.tableNodi.CancellabileColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableNodi.CancellabileColumn) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Immutable pair of a row and its DataRowAction, handed to the four typed table events.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class NodiRowChangeEvent
        Inherits EventArgs

        Private eventRow As NodiRow
        Private eventAction As DataRowAction

        Public Sub New(ByVal row As NodiRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As NodiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Signature shared by NodiRowChanged, NodiRowChanging, NodiRowDeleted and NodiRowDeleting.
    ''' </summary>
    Public Delegate Sub NodiRowChangeEventHandler(ByVal sender As Object, ByVal e As NodiRowChangeEvent)

End Class
