Option Strict Off
Option Explicit On

Namespace DBInfo
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("FdDBSchema"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class FdDBSchema
    Inherits Global.System.Data.DataSet
    
    Private tableStored_Procedure As Stored_ProcedureDataTable
    
    Private tableColumns As ColumnsDataTable
    
    Private tableIndexes As IndexesDataTable
    
    Private tableTablesViews As TablesViewsDataTable
    
    Private tablePrimaryKey As PrimaryKeyDataTable
    
    Private tableForeingh_Keys As Foreingh_KeysDataTable
    
    Private tableCheck_Constraints As Check_ConstraintsDataTable
    
    Private relationColumns As Global.System.Data.DataRelation
    
    Private relationIndexes As Global.System.Data.DataRelation
    
    Private relationPrimaryKeys As Global.System.Data.DataRelation
    
    Private relationRelations As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Stored Procedure")) Is Nothing) Then
                MyBase.Tables.Add(New Stored_ProcedureDataTable(ds.Tables("Stored Procedure")))
            End If
            If (Not (ds.Tables("Columns")) Is Nothing) Then
                MyBase.Tables.Add(New ColumnsDataTable(ds.Tables("Columns")))
            End If
            If (Not (ds.Tables("Indexes")) Is Nothing) Then
                MyBase.Tables.Add(New IndexesDataTable(ds.Tables("Indexes")))
            End If
            If (Not (ds.Tables("TablesViews")) Is Nothing) Then
                MyBase.Tables.Add(New TablesViewsDataTable(ds.Tables("TablesViews")))
            End If
            If (Not (ds.Tables("PrimaryKey")) Is Nothing) Then
                MyBase.Tables.Add(New PrimaryKeyDataTable(ds.Tables("PrimaryKey")))
            End If
            If (Not (ds.Tables("Foreingh_Keys")) Is Nothing) Then
                MyBase.Tables.Add(New Foreingh_KeysDataTable(ds.Tables("Foreingh_Keys")))
            End If
            If (Not (ds.Tables("Check_Constraints")) Is Nothing) Then
                MyBase.Tables.Add(New Check_ConstraintsDataTable(ds.Tables("Check_Constraints")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Stored_Procedure() As Stored_ProcedureDataTable
        Get
            Return Me.tableStored_Procedure
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Columns() As ColumnsDataTable
        Get
            Return Me.tableColumns
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Indexes() As IndexesDataTable
        Get
            Return Me.tableIndexes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TablesViews() As TablesViewsDataTable
        Get
            Return Me.tableTablesViews
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PrimaryKey() As PrimaryKeyDataTable
        Get
            Return Me.tablePrimaryKey
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Foreingh_Keys() As Foreingh_KeysDataTable
        Get
            Return Me.tableForeingh_Keys
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Check_Constraints() As Check_ConstraintsDataTable
        Get
            Return Me.tableCheck_Constraints
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As FdDBSchema = CType(MyBase.Clone,FdDBSchema)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Stored Procedure")) Is Nothing) Then
                MyBase.Tables.Add(New Stored_ProcedureDataTable(ds.Tables("Stored Procedure")))
            End If
            If (Not (ds.Tables("Columns")) Is Nothing) Then
                MyBase.Tables.Add(New ColumnsDataTable(ds.Tables("Columns")))
            End If
            If (Not (ds.Tables("Indexes")) Is Nothing) Then
                MyBase.Tables.Add(New IndexesDataTable(ds.Tables("Indexes")))
            End If
            If (Not (ds.Tables("TablesViews")) Is Nothing) Then
                MyBase.Tables.Add(New TablesViewsDataTable(ds.Tables("TablesViews")))
            End If
            If (Not (ds.Tables("PrimaryKey")) Is Nothing) Then
                MyBase.Tables.Add(New PrimaryKeyDataTable(ds.Tables("PrimaryKey")))
            End If
            If (Not (ds.Tables("Foreingh_Keys")) Is Nothing) Then
                MyBase.Tables.Add(New Foreingh_KeysDataTable(ds.Tables("Foreingh_Keys")))
            End If
            If (Not (ds.Tables("Check_Constraints")) Is Nothing) Then
                MyBase.Tables.Add(New Check_ConstraintsDataTable(ds.Tables("Check_Constraints")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableStored_Procedure = CType(MyBase.Tables("Stored Procedure"),Stored_ProcedureDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStored_Procedure) Is Nothing) Then
                Me.tableStored_Procedure.InitVars
            End If
        End If
        Me.tableColumns = CType(MyBase.Tables("Columns"),ColumnsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableColumns) Is Nothing) Then
                Me.tableColumns.InitVars
            End If
        End If
        Me.tableIndexes = CType(MyBase.Tables("Indexes"),IndexesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIndexes) Is Nothing) Then
                Me.tableIndexes.InitVars
            End If
        End If
        Me.tableTablesViews = CType(MyBase.Tables("TablesViews"),TablesViewsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTablesViews) Is Nothing) Then
                Me.tableTablesViews.InitVars
            End If
        End If
        Me.tablePrimaryKey = CType(MyBase.Tables("PrimaryKey"),PrimaryKeyDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePrimaryKey) Is Nothing) Then
                Me.tablePrimaryKey.InitVars
            End If
        End If
        Me.tableForeingh_Keys = CType(MyBase.Tables("Foreingh_Keys"),Foreingh_KeysDataTable)
        If (initTable = true) Then
            If (Not (Me.tableForeingh_Keys) Is Nothing) Then
                Me.tableForeingh_Keys.InitVars
            End If
        End If
        Me.tableCheck_Constraints = CType(MyBase.Tables("Check_Constraints"),Check_ConstraintsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCheck_Constraints) Is Nothing) Then
                Me.tableCheck_Constraints.InitVars
            End If
        End If
        Me.relationColumns = Me.Relations("Columns")
        Me.relationIndexes = Me.Relations("Indexes")
        Me.relationPrimaryKeys = Me.Relations("PrimaryKeys")
        Me.relationRelations = Me.Relations("Relations")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "FdDBSchema"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/StrutturaDB.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableStored_Procedure = New Stored_ProcedureDataTable()
        MyBase.Tables.Add(Me.tableStored_Procedure)
        Me.tableColumns = New ColumnsDataTable()
        MyBase.Tables.Add(Me.tableColumns)
        Me.tableIndexes = New IndexesDataTable()
        MyBase.Tables.Add(Me.tableIndexes)
        Me.tableTablesViews = New TablesViewsDataTable()
        MyBase.Tables.Add(Me.tableTablesViews)
        Me.tablePrimaryKey = New PrimaryKeyDataTable()
        MyBase.Tables.Add(Me.tablePrimaryKey)
        Me.tableForeingh_Keys = New Foreingh_KeysDataTable()
        MyBase.Tables.Add(Me.tableForeingh_Keys)
        Me.tableCheck_Constraints = New Check_ConstraintsDataTable()
        MyBase.Tables.Add(Me.tableCheck_Constraints)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("Columns", New Global.System.Data.DataColumn() {Me.tableTablesViews.Table_NameColumn}, New Global.System.Data.DataColumn() {Me.tableColumns.Table_NameColumn})
        Me.tableColumns.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("Indexes", New Global.System.Data.DataColumn() {Me.tableTablesViews.Table_NameColumn}, New Global.System.Data.DataColumn() {Me.tableIndexes.Table_NameColumn})
        Me.tableIndexes.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("PrimaryKeys", New Global.System.Data.DataColumn() {Me.tableTablesViews.Table_NameColumn}, New Global.System.Data.DataColumn() {Me.tablePrimaryKey.Table_NameColumn})
        Me.tablePrimaryKey.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("Relations", New Global.System.Data.DataColumn() {Me.tableTablesViews.Table_NameColumn}, New Global.System.Data.DataColumn() {Me.tableForeingh_Keys.Pk_Table_NameColumn})
        Me.tableForeingh_Keys.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.None
        Me.relationColumns = New Global.System.Data.DataRelation("Columns", New Global.System.Data.DataColumn() {Me.tableTablesViews.Table_NameColumn}, New Global.System.Data.DataColumn() {Me.tableColumns.Table_NameColumn}, false)
        Me.Relations.Add(Me.relationColumns)
        Me.relationIndexes = New Global.System.Data.DataRelation("Indexes", New Global.System.Data.DataColumn() {Me.tableTablesViews.Table_NameColumn}, New Global.System.Data.DataColumn() {Me.tableIndexes.Table_NameColumn}, false)
        Me.Relations.Add(Me.relationIndexes)
        Me.relationPrimaryKeys = New Global.System.Data.DataRelation("PrimaryKeys", New Global.System.Data.DataColumn() {Me.tableTablesViews.Table_NameColumn}, New Global.System.Data.DataColumn() {Me.tablePrimaryKey.Table_NameColumn}, false)
        Me.Relations.Add(Me.relationPrimaryKeys)
        Me.relationRelations = New Global.System.Data.DataRelation("Relations", New Global.System.Data.DataColumn() {Me.tableTablesViews.Table_NameColumn}, New Global.System.Data.DataColumn() {Me.tableForeingh_Keys.Pk_Table_NameColumn}, false)
        Me.Relations.Add(Me.relationRelations)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeStored_Procedure() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeColumns() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeIndexes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTablesViews() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePrimaryKey() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeForeingh_Keys() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCheck_Constraints() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As FdDBSchema = New FdDBSchema()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Stored_ProcedureDataTable
        Inherits Global.System.Data.TypedTableBase(Of Stored_ProcedureRow)
        
        Private columnProcedure_Name As Global.System.Data.DataColumn
        
        Private columnProcedure_Type As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Stored Procedure"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Stored_ProcedureRowChanging As Stored_ProcedureRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Stored_ProcedureRowChanged As Stored_ProcedureRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Stored_ProcedureRowDeleting As Stored_ProcedureRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Stored_ProcedureRowDeleted As Stored_ProcedureRowChangeEventHandler
        
    End Class
    
End Class
End Namespace
