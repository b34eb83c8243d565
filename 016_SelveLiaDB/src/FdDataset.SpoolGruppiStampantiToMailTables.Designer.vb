Option Strict Off
Option Explicit On

Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SpoolGruppiStampantiDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SpoolGruppiStampantiRowDeletedEvent) Is Nothing) Then
                RaiseEvent SpoolGruppiStampantiRowDeleted(Me, New SpoolGruppiStampantiRowChangeEvent(CType(e.Row,SpoolGruppiStampantiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SpoolGruppiStampantiRowDeletingEvent) Is Nothing) Then
                RaiseEvent SpoolGruppiStampantiRowDeleting(Me, New SpoolGruppiStampantiRowChangeEvent(CType(e.Row,SpoolGruppiStampantiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveSpoolGruppiStampantiRow(ByVal row As SpoolGruppiStampantiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As FdDataset = New FdDataset()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SpoolGruppiStampantiDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class SpoolGruppiStampantiDettaglioDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnrowguid As Global.System.Data.DataColumn
        
        Private columnGruppo As Global.System.Data.DataColumn
        
        Private columnServer As Global.System.Data.DataColumn
        
        Private columnStampante As Global.System.Data.DataColumn
        
        Private columnSequenza As Global.System.Data.DataColumn
        
        Private columnAttivo As Global.System.Data.DataColumn
        
        Private columnUtenteCreazione As Global.System.Data.DataColumn
        
        Private columnDataCreazione As Global.System.Data.DataColumn
        
        Private columnUtenteModifica As Global.System.Data.DataColumn
        
        Private columnDataModifica As Global.System.Data.DataColumn
        
        Private column__AutoNodo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SpoolGruppiStampantiDettaglio"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rowguidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrowguid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GruppoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGruppo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ServerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StampanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStampante
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SequenzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSequenza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AttivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UtenteCreazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtenteCreazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataCreazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataCreazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UtenteModificaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtenteModifica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataModificaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataModifica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property __AutoNodoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column__AutoNodo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SpoolGruppiStampantiDettaglioRow
            Get
                Return CType(Me.Rows(index),SpoolGruppiStampantiDettaglioRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolGruppiStampantiDettaglioRowChanging As SpoolGruppiStampantiDettaglioRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolGruppiStampantiDettaglioRowChanged As SpoolGruppiStampantiDettaglioRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolGruppiStampantiDettaglioRowDeleting As SpoolGruppiStampantiDettaglioRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolGruppiStampantiDettaglioRowDeleted As SpoolGruppiStampantiDettaglioRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddSpoolGruppiStampantiDettaglioRow(ByVal row As SpoolGruppiStampantiDettaglioRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddSpoolGruppiStampantiDettaglioRow(ByVal rowguid As System.Guid, ByVal Gruppo As String, ByVal Server As String, ByVal Stampante As String, ByVal Sequenza As Integer, ByVal Attivo As Boolean, ByVal UtenteCreazione As String, ByVal DataCreazione As Date, ByVal UtenteModifica As String, ByVal DataModifica As Date, ByVal __AutoNodo As Integer) As SpoolGruppiStampantiDettaglioRow
            Dim rowSpoolGruppiStampantiDettaglioRow As SpoolGruppiStampantiDettaglioRow = CType(Me.NewRow,SpoolGruppiStampantiDettaglioRow)
            Dim columnValuesArray() As Object = New Object() {rowguid, Gruppo, Server, Stampante, Sequenza, Attivo, UtenteCreazione, DataCreazione, UtenteModifica, DataModifica, __AutoNodo}
            rowSpoolGruppiStampantiDettaglioRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSpoolGruppiStampantiDettaglioRow)
            Return rowSpoolGruppiStampantiDettaglioRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByGruppoServerStampante(ByVal Gruppo As String, ByVal Server As String, ByVal Stampante As String) As SpoolGruppiStampantiDettaglioRow
            Return CType(Me.Rows.Find(New Object() {Gruppo, Server, Stampante}),SpoolGruppiStampantiDettaglioRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SpoolGruppiStampantiDettaglioDataTable = CType(MyBase.Clone,SpoolGruppiStampantiDettaglioDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SpoolGruppiStampantiDettaglioDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnrowguid = MyBase.Columns("rowguid")
            Me.columnGruppo = MyBase.Columns("Gruppo")
            Me.columnServer = MyBase.Columns("Server")
            Me.columnStampante = MyBase.Columns("Stampante")
            Me.columnSequenza = MyBase.Columns("Sequenza")
            Me.columnAttivo = MyBase.Columns("Attivo")
            Me.columnUtenteCreazione = MyBase.Columns("UtenteCreazione")
            Me.columnDataCreazione = MyBase.Columns("DataCreazione")
            Me.columnUtenteModifica = MyBase.Columns("UtenteModifica")
            Me.columnDataModifica = MyBase.Columns("DataModifica")
            Me.column__AutoNodo = MyBase.Columns("__AutoNodo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnrowguid = New Global.System.Data.DataColumn("rowguid", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrowguid)
            Me.columnGruppo = New Global.System.Data.DataColumn("Gruppo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGruppo)
            Me.columnServer = New Global.System.Data.DataColumn("Server", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServer)
            Me.columnStampante = New Global.System.Data.DataColumn("Stampante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStampante)
            Me.columnSequenza = New Global.System.Data.DataColumn("Sequenza", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSequenza)
            Me.columnAttivo = New Global.System.Data.DataColumn("Attivo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttivo)
            Me.columnUtenteCreazione = New Global.System.Data.DataColumn("UtenteCreazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtenteCreazione)
            Me.columnDataCreazione = New Global.System.Data.DataColumn("DataCreazione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCreazione)
            Me.columnUtenteModifica = New Global.System.Data.DataColumn("UtenteModifica", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtenteModifica)
            Me.columnDataModifica = New Global.System.Data.DataColumn("DataModifica", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataModifica)
            Me.column__AutoNodo = New Global.System.Data.DataColumn("__AutoNodo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column__AutoNodo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnGruppo, Me.columnServer, Me.columnStampante}, true))
            Me.columnGruppo.AllowDBNull = false
            Me.columnGruppo.MaxLength = 60
            Me.columnServer.AllowDBNull = false
            Me.columnServer.MaxLength = 60
            Me.columnStampante.AllowDBNull = false
            Me.columnStampante.MaxLength = 60
            Me.columnAttivo.AllowDBNull = false
            Me.columnUtenteCreazione.MaxLength = 30
            Me.columnUtenteModifica.MaxLength = 30
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSpoolGruppiStampantiDettaglioRow() As SpoolGruppiStampantiDettaglioRow
            Return CType(Me.NewRow,SpoolGruppiStampantiDettaglioRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SpoolGruppiStampantiDettaglioRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SpoolGruppiStampantiDettaglioRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SpoolGruppiStampantiDettaglioRowChangedEvent) Is Nothing) Then
                RaiseEvent SpoolGruppiStampantiDettaglioRowChanged(Me, New SpoolGruppiStampantiDettaglioRowChangeEvent(CType(e.Row,SpoolGruppiStampantiDettaglioRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SpoolGruppiStampantiDettaglioRowChangingEvent) Is Nothing) Then
                RaiseEvent SpoolGruppiStampantiDettaglioRowChanging(Me, New SpoolGruppiStampantiDettaglioRowChangeEvent(CType(e.Row,SpoolGruppiStampantiDettaglioRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SpoolGruppiStampantiDettaglioRowDeletedEvent) Is Nothing) Then
                RaiseEvent SpoolGruppiStampantiDettaglioRowDeleted(Me, New SpoolGruppiStampantiDettaglioRowChangeEvent(CType(e.Row,SpoolGruppiStampantiDettaglioRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SpoolGruppiStampantiDettaglioRowDeletingEvent) Is Nothing) Then
                RaiseEvent SpoolGruppiStampantiDettaglioRowDeleting(Me, New SpoolGruppiStampantiDettaglioRowChangeEvent(CType(e.Row,SpoolGruppiStampantiDettaglioRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveSpoolGruppiStampantiDettaglioRow(ByVal row As SpoolGruppiStampantiDettaglioRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As FdDataset = New FdDataset()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SpoolGruppiStampantiDettaglioDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SpoolMailDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnrowguid As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnServerSpool As Global.System.Data.DataColumn
        
        Private columnUtente As Global.System.Data.DataColumn
        
        Private columnDataOraEseguiIlAlle As Global.System.Data.DataColumn
        
        Private columnDataOraAccodatoIlAlle As Global.System.Data.DataColumn
        
        Private columnDataOraInviatoIlAlle As Global.System.Data.DataColumn
        
        Private columnPopup As Global.System.Data.DataColumn
        
        Private columnPopupNotificatoAlle As Global.System.Data.DataColumn
        
        Private columnPopupColore As Global.System.Data.DataColumn
        
        Private columnPopupTitolo As Global.System.Data.DataColumn
        
        Private columnPopupOggetto As Global.System.Data.DataColumn
        
        Private columnPopupTesto As Global.System.Data.DataColumn
        
        Private columnPopupChiusuraManuale As Global.System.Data.DataColumn
        
        Private columnMailServerNome As Global.System.Data.DataColumn
        
        Private columnMailAutenticazioneTipo As Global.System.Data.DataColumn
        
        Private columnMailUtente As Global.System.Data.DataColumn
        
        Private columnMailPassword As Global.System.Data.DataColumn
        
        Private columnMailBox As Global.System.Data.DataColumn
        
        Private columnMailMittente As Global.System.Data.DataColumn
        
        Private columnMailDestinatario As Global.System.Data.DataColumn
        
        Private columnMailCC As Global.System.Data.DataColumn
        
        Private columnMailBCC As Global.System.Data.DataColumn
        
        Private columnMailOggetto As Global.System.Data.DataColumn
        
        Private columnMailTesto As Global.System.Data.DataColumn
        
        Private columnMailInvioEsito As Global.System.Data.DataColumn
        
        Private columnRispostaAmbiente As Global.System.Data.DataColumn
        
        Private columnRispostaUtilizzo As Global.System.Data.DataColumn
        
        Private columnRispostaNomeTabella As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave1 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave2 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave3 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave4 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave5 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave6 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave7 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave8 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave1 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave2 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave3 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave4 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave5 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave6 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave7 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave8 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoStringa As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoDecimale As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoIntero As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoData As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoBooleano As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoNote As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoStringa As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoDecimale As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoIntero As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoData As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoBooleano As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoNote As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoRispostaAvvenutaDataOra As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoRispostaElaborataDataOra As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoRispostaUtente As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoRispostaAvvenutaDataOra As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoRispostaElaborataDataOra As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoRispostaUtente As Global.System.Data.DataColumn
        
        Private columnRispostaAvvenutaDataOra As Global.System.Data.DataColumn
        
        Private columnRispostaElaborataDataOra As Global.System.Data.DataColumn
        
        Private columnRispostaAggiornamentoEsito As Global.System.Data.DataColumn
        
        Private columnUtenteCreazione As Global.System.Data.DataColumn
        
        Private columnDataCreazione As Global.System.Data.DataColumn
        
        Private columnUtenteModifica As Global.System.Data.DataColumn
        
        Private columnDataModifica As Global.System.Data.DataColumn
        
        Private column__AutoNodo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SpoolMail"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rowguidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrowguid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ServerSpoolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServerSpool
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UtenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataOraEseguiIlAlleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataOraEseguiIlAlle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataOraAccodatoIlAlleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataOraAccodatoIlAlle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataOraInviatoIlAlleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataOraInviatoIlAlle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PopupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPopup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PopupNotificatoAlleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPopupNotificatoAlle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PopupColoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPopupColore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PopupTitoloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPopupTitolo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PopupOggettoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPopupOggetto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PopupTestoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPopupTesto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PopupChiusuraManualeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPopupChiusuraManuale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MailServerNomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailServerNome
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MailAutenticazioneTipoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailAutenticazioneTipo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MailUtenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailUtente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MailPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MailBoxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailBox
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MailMittenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailMittente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MailDestinatarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailDestinatario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MailCCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailCC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MailBCCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailBCC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MailOggettoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailOggetto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MailTestoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailTesto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MailInvioEsitoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMailInvioEsito
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaAmbienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaAmbiente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaUtilizzoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaUtilizzo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeTabellaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeTabella
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoChiave1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoChiave1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoChiave2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoChiave2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoChiave3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoChiave3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoChiave4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoChiave4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoChiave5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoChiave5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoChiave6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoChiave6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoChiave7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoChiave7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoChiave8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoChiave8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoChiave1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoChiave1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoChiave2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoChiave2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoChiave3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoChiave3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoChiave4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoChiave4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoChiave5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoChiave5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoChiave6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoChiave6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoChiave7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoChiave7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoChiave8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoChiave8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoStringaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoStringa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoDecimaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoDecimale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoInteroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoIntero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoBooleanoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoBooleano
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoStringaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoStringa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoDecimaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoDecimale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoInteroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoIntero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoBooleanoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoBooleano
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoRispostaAvvenutaDataOraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoRispostaAvvenutaDataOra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoRispostaElaborataDataOraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoRispostaElaborataDataOra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaNomeCampoRispostaUtenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaNomeCampoRispostaUtente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoRispostaAvvenutaDataOraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoRispostaAvvenutaDataOra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoRispostaElaborataDataOraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoRispostaElaborataDataOra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaValoreCampoRispostaUtenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaValoreCampoRispostaUtente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaAvvenutaDataOraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaAvvenutaDataOra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaElaborataDataOraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaElaborataDataOra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RispostaAggiornamentoEsitoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRispostaAggiornamentoEsito
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UtenteCreazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtenteCreazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataCreazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataCreazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UtenteModificaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtenteModifica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DataModificaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataModifica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property __AutoNodoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column__AutoNodo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SpoolMailRow
            Get
                Return CType(Me.Rows(index),SpoolMailRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolMailRowChanging As SpoolMailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolMailRowChanged As SpoolMailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolMailRowDeleting As SpoolMailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolMailRowDeleted As SpoolMailRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddSpoolMailRow(ByVal row As SpoolMailRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddSpoolMailRow(ByVal rowguid As System.Guid, ByVal ID As Decimal, ByVal ServerSpool As String, ByVal Utente As String, ByVal DataOraEseguiIlAlle As Date, ByVal DataOraAccodatoIlAlle As Date, ByVal DataOraInviatoIlAlle As Date, ByVal Popup As Boolean, ByVal PopupNotificatoAlle As Date, ByVal PopupColore As String, ByVal PopupTitolo As String, ByVal PopupOggetto As String, ByVal PopupTesto As String, ByVal PopupChiusuraManuale As Boolean, ByVal MailServerNome As String, ByVal MailAutenticazioneTipo As String, ByVal MailUtente As String, ByVal MailPassword As String, ByVal MailBox As String, ByVal MailMittente As String, ByVal MailDestinatario As String, ByVal MailCC As String, ByVal MailBCC As String, ByVal MailOggetto As String, ByVal MailTesto As String, ByVal MailInvioEsito As String, ByVal RispostaAmbiente As String, ByVal RispostaUtilizzo As String, ByVal RispostaNomeTabella As String, ByVal RispostaNomeCampoChiave1 As String, ByVal RispostaNomeCampoChiave2 As String, ByVal RispostaNomeCampoChiave3 As String, ByVal RispostaNomeCampoChiave4 As String, ByVal RispostaNomeCampoChiave5 As String, ByVal RispostaNomeCampoChiave6 As String, ByVal RispostaNomeCampoChiave7 As String, ByVal RispostaNomeCampoChiave8 As String, ByVal RispostaValoreCampoChiave1 As String, ByVal RispostaValoreCampoChiave2 As String, ByVal RispostaValoreCampoChiave3 As String, ByVal RispostaValoreCampoChiave4 As String, ByVal RispostaValoreCampoChiave5 As String, ByVal RispostaValoreCampoChiave6 As String, ByVal RispostaValoreCampoChiave7 As String, ByVal RispostaValoreCampoChiave8 As String, ByVal RispostaNomeCampoStringa As String, ByVal RispostaNomeCampoDecimale As String, ByVal RispostaNomeCampoIntero As String, ByVal RispostaNomeCampoData As String, ByVal RispostaNomeCampoBooleano As String, ByVal RispostaNomeCampoNote As String, ByVal RispostaValoreCampoStringa As String, ByVal RispostaValoreCampoDecimale As Decimal, ByVal RispostaValoreCampoIntero As Integer, ByVal RispostaValoreCampoData As Date, ByVal RispostaValoreCampoBooleano As Boolean, ByVal RispostaValoreCampoNote As String, ByVal RispostaNomeCampoRispostaAvvenutaDataOra As String, ByVal RispostaNomeCampoRispostaElaborataDataOra As String, ByVal RispostaNomeCampoRispostaUtente As String, ByVal RispostaValoreCampoRispostaAvvenutaDataOra As Date, ByVal RispostaValoreCampoRispostaElaborataDataOra As Date, ByVal RispostaValoreCampoRispostaUtente As String, ByVal RispostaAvvenutaDataOra As Date, ByVal RispostaElaborataDataOra As Date, ByVal RispostaAggiornamentoEsito As String, ByVal UtenteCreazione As String, ByVal DataCreazione As Date, ByVal UtenteModifica As String, ByVal DataModifica As Date, ByVal __AutoNodo As Integer) As SpoolMailRow
            Dim rowSpoolMailRow As SpoolMailRow = CType(Me.NewRow,SpoolMailRow)
            Dim columnValuesArray() As Object = New Object() {rowguid, ID, ServerSpool, Utente, DataOraEseguiIlAlle, DataOraAccodatoIlAlle, DataOraInviatoIlAlle, Popup, PopupNotificatoAlle, PopupColore, PopupTitolo, PopupOggetto, PopupTesto, PopupChiusuraManuale, MailServerNome, MailAutenticazioneTipo, MailUtente, MailPassword, MailBox, MailMittente, MailDestinatario, MailCC, MailBCC, MailOggetto, MailTesto, MailInvioEsito, RispostaAmbiente, RispostaUtilizzo, RispostaNomeTabella, RispostaNomeCampoChiave1, RispostaNomeCampoChiave2, RispostaNomeCampoChiave3, RispostaNomeCampoChiave4, RispostaNomeCampoChiave5, RispostaNomeCampoChiave6, RispostaNomeCampoChiave7, RispostaNomeCampoChiave8, RispostaValoreCampoChiave1, RispostaValoreCampoChiave2, RispostaValoreCampoChiave3, RispostaValoreCampoChiave4, RispostaValoreCampoChiave5, RispostaValoreCampoChiave6, RispostaValoreCampoChiave7, RispostaValoreCampoChiave8, RispostaNomeCampoStringa, RispostaNomeCampoDecimale, RispostaNomeCampoIntero, RispostaNomeCampoData, RispostaNomeCampoBooleano, RispostaNomeCampoNote, RispostaValoreCampoStringa, RispostaValoreCampoDecimale, RispostaValoreCampoIntero, RispostaValoreCampoData, RispostaValoreCampoBooleano, RispostaValoreCampoNote, RispostaNomeCampoRispostaAvvenutaDataOra, RispostaNomeCampoRispostaElaborataDataOra, RispostaNomeCampoRispostaUtente, RispostaValoreCampoRispostaAvvenutaDataOra, RispostaValoreCampoRispostaElaborataDataOra, RispostaValoreCampoRispostaUtente, RispostaAvvenutaDataOra, RispostaElaborataDataOra, RispostaAggiornamentoEsito, UtenteCreazione, DataCreazione, UtenteModifica, DataModifica, __AutoNodo}
            rowSpoolMailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSpoolMailRow)
            Return rowSpoolMailRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Decimal) As SpoolMailRow
            Return CType(Me.Rows.Find(New Object() {ID}),SpoolMailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SpoolMailDataTable = CType(MyBase.Clone,SpoolMailDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SpoolMailDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnrowguid = MyBase.Columns("rowguid")
            Me.columnID = MyBase.Columns("ID")
            Me.columnServerSpool = MyBase.Columns("ServerSpool")
            Me.columnUtente = MyBase.Columns("Utente")
            Me.columnDataOraEseguiIlAlle = MyBase.Columns("DataOraEseguiIlAlle")
            Me.columnDataOraAccodatoIlAlle = MyBase.Columns("DataOraAccodatoIlAlle")
            Me.columnDataOraInviatoIlAlle = MyBase.Columns("DataOraInviatoIlAlle")
            Me.columnPopup = MyBase.Columns("Popup")
            Me.columnPopupNotificatoAlle = MyBase.Columns("PopupNotificatoAlle")
            Me.columnPopupColore = MyBase.Columns("PopupColore")
            Me.columnPopupTitolo = MyBase.Columns("PopupTitolo")
            Me.columnPopupOggetto = MyBase.Columns("PopupOggetto")
            Me.columnPopupTesto = MyBase.Columns("PopupTesto")
            Me.columnPopupChiusuraManuale = MyBase.Columns("PopupChiusuraManuale")
            Me.columnMailServerNome = MyBase.Columns("MailServerNome")
            Me.columnMailAutenticazioneTipo = MyBase.Columns("MailAutenticazioneTipo")
            Me.columnMailUtente = MyBase.Columns("MailUtente")
            Me.columnMailPassword = MyBase.Columns("MailPassword")
            Me.columnMailBox = MyBase.Columns("MailBox")
            Me.columnMailMittente = MyBase.Columns("MailMittente")
            Me.columnMailDestinatario = MyBase.Columns("MailDestinatario")
            Me.columnMailCC = MyBase.Columns("MailCC")
            Me.columnMailBCC = MyBase.Columns("MailBCC")
            Me.columnMailOggetto = MyBase.Columns("MailOggetto")
            Me.columnMailTesto = MyBase.Columns("MailTesto")
            Me.columnMailInvioEsito = MyBase.Columns("MailInvioEsito")
            Me.columnRispostaAmbiente = MyBase.Columns("RispostaAmbiente")
            Me.columnRispostaUtilizzo = MyBase.Columns("RispostaUtilizzo")
            Me.columnRispostaNomeTabella = MyBase.Columns("RispostaNomeTabella")
            Me.columnRispostaNomeCampoChiave1 = MyBase.Columns("RispostaNomeCampoChiave1")
            Me.columnRispostaNomeCampoChiave2 = MyBase.Columns("RispostaNomeCampoChiave2")
            Me.columnRispostaNomeCampoChiave3 = MyBase.Columns("RispostaNomeCampoChiave3")
            Me.columnRispostaNomeCampoChiave4 = MyBase.Columns("RispostaNomeCampoChiave4")
            Me.columnRispostaNomeCampoChiave5 = MyBase.Columns("RispostaNomeCampoChiave5")
            Me.columnRispostaNomeCampoChiave6 = MyBase.Columns("RispostaNomeCampoChiave6")
            Me.columnRispostaNomeCampoChiave7 = MyBase.Columns("RispostaNomeCampoChiave7")
            Me.columnRispostaNomeCampoChiave8 = MyBase.Columns("RispostaNomeCampoChiave8")
            Me.columnRispostaValoreCampoChiave1 = MyBase.Columns("RispostaValoreCampoChiave1")
            Me.columnRispostaValoreCampoChiave2 = MyBase.Columns("RispostaValoreCampoChiave2")
            Me.columnRispostaValoreCampoChiave3 = MyBase.Columns("RispostaValoreCampoChiave3")
            Me.columnRispostaValoreCampoChiave4 = MyBase.Columns("RispostaValoreCampoChiave4")
            Me.columnRispostaValoreCampoChiave5 = MyBase.Columns("RispostaValoreCampoChiave5")
            Me.columnRispostaValoreCampoChiave6 = MyBase.Columns("RispostaValoreCampoChiave6")
            Me.columnRispostaValoreCampoChiave7 = MyBase.Columns("RispostaValoreCampoChiave7")
            Me.columnRispostaValoreCampoChiave8 = MyBase.Columns("RispostaValoreCampoChiave8")
            Me.columnRispostaNomeCampoStringa = MyBase.Columns("RispostaNomeCampoStringa")
            Me.columnRispostaNomeCampoDecimale = MyBase.Columns("RispostaNomeCampoDecimale")
            Me.columnRispostaNomeCampoIntero = MyBase.Columns("RispostaNomeCampoIntero")
            Me.columnRispostaNomeCampoData = MyBase.Columns("RispostaNomeCampoData")
            Me.columnRispostaNomeCampoBooleano = MyBase.Columns("RispostaNomeCampoBooleano")
            Me.columnRispostaNomeCampoNote = MyBase.Columns("RispostaNomeCampoNote")
            Me.columnRispostaValoreCampoStringa = MyBase.Columns("RispostaValoreCampoStringa")
            Me.columnRispostaValoreCampoDecimale = MyBase.Columns("RispostaValoreCampoDecimale")
            Me.columnRispostaValoreCampoIntero = MyBase.Columns("RispostaValoreCampoIntero")
            Me.columnRispostaValoreCampoData = MyBase.Columns("RispostaValoreCampoData")
            Me.columnRispostaValoreCampoBooleano = MyBase.Columns("RispostaValoreCampoBooleano")
            Me.columnRispostaValoreCampoNote = MyBase.Columns("RispostaValoreCampoNote")
            Me.columnRispostaNomeCampoRispostaAvvenutaDataOra = MyBase.Columns("RispostaNomeCampoRispostaAvvenutaDataOra")
            Me.columnRispostaNomeCampoRispostaElaborataDataOra = MyBase.Columns("RispostaNomeCampoRispostaElaborataDataOra")
            Me.columnRispostaNomeCampoRispostaUtente = MyBase.Columns("RispostaNomeCampoRispostaUtente")
            Me.columnRispostaValoreCampoRispostaAvvenutaDataOra = MyBase.Columns("RispostaValoreCampoRispostaAvvenutaDataOra")
            Me.columnRispostaValoreCampoRispostaElaborataDataOra = MyBase.Columns("RispostaValoreCampoRispostaElaborataDataOra")
            Me.columnRispostaValoreCampoRispostaUtente = MyBase.Columns("RispostaValoreCampoRispostaUtente")
            Me.columnRispostaAvvenutaDataOra = MyBase.Columns("RispostaAvvenutaDataOra")
            Me.columnRispostaElaborataDataOra = MyBase.Columns("RispostaElaborataDataOra")
            Me.columnRispostaAggiornamentoEsito = MyBase.Columns("RispostaAggiornamentoEsito")
            Me.columnUtenteCreazione = MyBase.Columns("UtenteCreazione")
            Me.columnDataCreazione = MyBase.Columns("DataCreazione")
            Me.columnUtenteModifica = MyBase.Columns("UtenteModifica")
            Me.columnDataModifica = MyBase.Columns("DataModifica")
            Me.column__AutoNodo = MyBase.Columns("__AutoNodo")
        End Sub
        
    End Class
    
End Class
