'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("AdChangesList"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class AdChangesList
    Inherits Global.System.Data.DataSet
    
    Private tableFunctions As FunctionsDataTable
    
    Private tableProcedures As ProceduresDataTable
    
    Private tableViews As ViewsDataTable
    
    Private tableViewIndexes As ViewIndexesDataTable
    
    Private tableViewTriggers As ViewTriggersDataTable
    
    Private table_Tables As _TablesDataTable
    
    Private tableTableColumns As TableColumnsDataTable
    
    Private tableTableIndexes As TableIndexesDataTable
    
    Private tableTableTriggers As TableTriggersDataTable
    
    Private tableTableChecks As TableChecksDataTable
    
    Private tableTablePKeys As TablePKeysDataTable
    
    Private tableTableFKeys As TableFKeysDataTable
    
    Private tableTableUKeys As TableUKeysDataTable
    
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
        Dim strSchema As String = CStr(info.GetValue("XmlSchema", GetType(String)))
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Functions")) Is Nothing) Then
                MyBase.Tables.Add(New FunctionsDataTable(ds.Tables("Functions")))
            End If
            If (Not (ds.Tables("Procedures")) Is Nothing) Then
                MyBase.Tables.Add(New ProceduresDataTable(ds.Tables("Procedures")))
            End If
            If (Not (ds.Tables("Views")) Is Nothing) Then
                MyBase.Tables.Add(New ViewsDataTable(ds.Tables("Views")))
            End If
            If (Not (ds.Tables("ViewIndexes")) Is Nothing) Then
                MyBase.Tables.Add(New ViewIndexesDataTable(ds.Tables("ViewIndexes")))
            End If
            If (Not (ds.Tables("ViewTriggers")) Is Nothing) Then
                MyBase.Tables.Add(New ViewTriggersDataTable(ds.Tables("ViewTriggers")))
            End If
            If (Not (ds.Tables("_Tables")) Is Nothing) Then
                MyBase.Tables.Add(New _TablesDataTable(ds.Tables("_Tables")))
            End If
            If (Not (ds.Tables("TableColumns")) Is Nothing) Then
                MyBase.Tables.Add(New TableColumnsDataTable(ds.Tables("TableColumns")))
            End If
            If (Not (ds.Tables("TableIndexes")) Is Nothing) Then
                MyBase.Tables.Add(New TableIndexesDataTable(ds.Tables("TableIndexes")))
            End If
            If (Not (ds.Tables("TableTriggers")) Is Nothing) Then
                MyBase.Tables.Add(New TableTriggersDataTable(ds.Tables("TableTriggers")))
            End If
            If (Not (ds.Tables("TableChecks")) Is Nothing) Then
                MyBase.Tables.Add(New TableChecksDataTable(ds.Tables("TableChecks")))
            End If
            If (Not (ds.Tables("TablePKeys")) Is Nothing) Then
                MyBase.Tables.Add(New TablePKeysDataTable(ds.Tables("TablePKeys")))
            End If
            If (Not (ds.Tables("TableFKeys")) Is Nothing) Then
                MyBase.Tables.Add(New TableFKeysDataTable(ds.Tables("TableFKeys")))
            End If
            If (Not (ds.Tables("TableUKeys")) Is Nothing) Then
                MyBase.Tables.Add(New TableUKeysDataTable(ds.Tables("TableUKeys")))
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
    Public ReadOnly Property Functions() As FunctionsDataTable
        Get
            Return Me.tableFunctions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Procedures() As ProceduresDataTable
        Get
            Return Me.tableProcedures
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Views() As ViewsDataTable
        Get
            Return Me.tableViews
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewIndexes() As ViewIndexesDataTable
        Get
            Return Me.tableViewIndexes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ViewTriggers() As ViewTriggersDataTable
        Get
            Return Me.tableViewTriggers
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _Tables() As _TablesDataTable
        Get
            Return Me.table_Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TableColumns() As TableColumnsDataTable
        Get
            Return Me.tableTableColumns
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TableIndexes() As TableIndexesDataTable
        Get
            Return Me.tableTableIndexes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TableTriggers() As TableTriggersDataTable
        Get
            Return Me.tableTableTriggers
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TableChecks() As TableChecksDataTable
        Get
            Return Me.tableTableChecks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TablePKeys() As TablePKeysDataTable
        Get
            Return Me.tableTablePKeys
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TableFKeys() As TableFKeysDataTable
        Get
            Return Me.tableTableFKeys
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TableUKeys() As TableUKeysDataTable
        Get
            Return Me.tableTableUKeys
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
        Dim cln As AdChangesList = CType(MyBase.Clone,AdChangesList)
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
            If (Not (ds.Tables("Functions")) Is Nothing) Then
                MyBase.Tables.Add(New FunctionsDataTable(ds.Tables("Functions")))
            End If
            If (Not (ds.Tables("Procedures")) Is Nothing) Then
                MyBase.Tables.Add(New ProceduresDataTable(ds.Tables("Procedures")))
            End If
            If (Not (ds.Tables("Views")) Is Nothing) Then
                MyBase.Tables.Add(New ViewsDataTable(ds.Tables("Views")))
            End If
            If (Not (ds.Tables("ViewIndexes")) Is Nothing) Then
                MyBase.Tables.Add(New ViewIndexesDataTable(ds.Tables("ViewIndexes")))
            End If
            If (Not (ds.Tables("ViewTriggers")) Is Nothing) Then
                MyBase.Tables.Add(New ViewTriggersDataTable(ds.Tables("ViewTriggers")))
            End If
            If (Not (ds.Tables("_Tables")) Is Nothing) Then
                MyBase.Tables.Add(New _TablesDataTable(ds.Tables("_Tables")))
            End If
            If (Not (ds.Tables("TableColumns")) Is Nothing) Then
                MyBase.Tables.Add(New TableColumnsDataTable(ds.Tables("TableColumns")))
            End If
            If (Not (ds.Tables("TableIndexes")) Is Nothing) Then
                MyBase.Tables.Add(New TableIndexesDataTable(ds.Tables("TableIndexes")))
            End If
            If (Not (ds.Tables("TableTriggers")) Is Nothing) Then
                MyBase.Tables.Add(New TableTriggersDataTable(ds.Tables("TableTriggers")))
            End If
            If (Not (ds.Tables("TableChecks")) Is Nothing) Then
                MyBase.Tables.Add(New TableChecksDataTable(ds.Tables("TableChecks")))
            End If
            If (Not (ds.Tables("TablePKeys")) Is Nothing) Then
                MyBase.Tables.Add(New TablePKeysDataTable(ds.Tables("TablePKeys")))
            End If
            If (Not (ds.Tables("TableFKeys")) Is Nothing) Then
                MyBase.Tables.Add(New TableFKeysDataTable(ds.Tables("TableFKeys")))
            End If
            If (Not (ds.Tables("TableUKeys")) Is Nothing) Then
                MyBase.Tables.Add(New TableUKeysDataTable(ds.Tables("TableUKeys")))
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
        Me.tableFunctions = CType(MyBase.Tables("Functions"),FunctionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFunctions) Is Nothing) Then
                Me.tableFunctions.InitVars
            End If
        End If
        Me.tableProcedures = CType(MyBase.Tables("Procedures"),ProceduresDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProcedures) Is Nothing) Then
                Me.tableProcedures.InitVars
            End If
        End If
        Me.tableViews = CType(MyBase.Tables("Views"),ViewsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViews) Is Nothing) Then
                Me.tableViews.InitVars
            End If
        End If
        Me.tableViewIndexes = CType(MyBase.Tables("ViewIndexes"),ViewIndexesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewIndexes) Is Nothing) Then
                Me.tableViewIndexes.InitVars
            End If
        End If
        Me.tableViewTriggers = CType(MyBase.Tables("ViewTriggers"),ViewTriggersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableViewTriggers) Is Nothing) Then
                Me.tableViewTriggers.InitVars
            End If
        End If
        Me.table_Tables = CType(MyBase.Tables("_Tables"),_TablesDataTable)
        If (initTable = true) Then
            If (Not (Me.table_Tables) Is Nothing) Then
                Me.table_Tables.InitVars
            End If
        End If
        Me.tableTableColumns = CType(MyBase.Tables("TableColumns"),TableColumnsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTableColumns) Is Nothing) Then
                Me.tableTableColumns.InitVars
            End If
        End If
        Me.tableTableIndexes = CType(MyBase.Tables("TableIndexes"),TableIndexesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTableIndexes) Is Nothing) Then
                Me.tableTableIndexes.InitVars
            End If
        End If
        Me.tableTableTriggers = CType(MyBase.Tables("TableTriggers"),TableTriggersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTableTriggers) Is Nothing) Then
                Me.tableTableTriggers.InitVars
            End If
        End If
        Me.tableTableChecks = CType(MyBase.Tables("TableChecks"),TableChecksDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTableChecks) Is Nothing) Then
                Me.tableTableChecks.InitVars
            End If
        End If
        Me.tableTablePKeys = CType(MyBase.Tables("TablePKeys"),TablePKeysDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTablePKeys) Is Nothing) Then
                Me.tableTablePKeys.InitVars
            End If
        End If
        Me.tableTableFKeys = CType(MyBase.Tables("TableFKeys"),TableFKeysDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTableFKeys) Is Nothing) Then
                Me.tableTableFKeys.InitVars
            End If
        End If
        Me.tableTableUKeys = CType(MyBase.Tables("TableUKeys"),TableUKeysDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTableUKeys) Is Nothing) Then
                Me.tableTableUKeys.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "AdChangesList"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/AdChangesList.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableFunctions = New FunctionsDataTable()
        MyBase.Tables.Add(Me.tableFunctions)
        Me.tableProcedures = New ProceduresDataTable()
        MyBase.Tables.Add(Me.tableProcedures)
        Me.tableViews = New ViewsDataTable()
        MyBase.Tables.Add(Me.tableViews)
        Me.tableViewIndexes = New ViewIndexesDataTable()
        MyBase.Tables.Add(Me.tableViewIndexes)
        Me.tableViewTriggers = New ViewTriggersDataTable()
        MyBase.Tables.Add(Me.tableViewTriggers)
        Me.table_Tables = New _TablesDataTable()
        MyBase.Tables.Add(Me.table_Tables)
        Me.tableTableColumns = New TableColumnsDataTable()
        MyBase.Tables.Add(Me.tableTableColumns)
        Me.tableTableIndexes = New TableIndexesDataTable()
        MyBase.Tables.Add(Me.tableTableIndexes)
        Me.tableTableTriggers = New TableTriggersDataTable()
        MyBase.Tables.Add(Me.tableTableTriggers)
        Me.tableTableChecks = New TableChecksDataTable()
        MyBase.Tables.Add(Me.tableTableChecks)
        Me.tableTablePKeys = New TablePKeysDataTable()
        MyBase.Tables.Add(Me.tableTablePKeys)
        Me.tableTableFKeys = New TableFKeysDataTable()
        MyBase.Tables.Add(Me.tableTableFKeys)
        Me.tableTableUKeys = New TableUKeysDataTable()
        MyBase.Tables.Add(Me.tableTableUKeys)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeFunctions() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeProcedures() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeViews() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeViewIndexes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeViewTriggers() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerialize_Tables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTableColumns() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTableIndexes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTableTriggers() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTableChecks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTablePKeys() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTableFKeys() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTableUKeys() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
