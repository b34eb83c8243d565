Option Strict Off
Option Explicit On

<Global.System.Serializable(),  _
 Global.System.Xml.Serialization.XmlSchemaProvider("GetTypedDataSetSchema"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.ComponentModel.Design.HelpKeyword("vs.data.DataSet"),  _
 Global.System.ComponentModel.DesignerCategory("code"),  _
 Global.System.Xml.Serialization.XmlRoot("FdDataset")>  _
Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Private tableCalendario As CalendarioDataTable
    
    Private tableVellelioComandiSQL As VellelioComandiSQLDataTable
    
    Private tableVellelioDataset As VellelioDatasetDataTable
    
    Private tableVellelioDatasetDettaglio As VellelioDatasetDettaglioDataTable
    
    Private tableVellelioDescrizioni As VellelioDescrizioniDataTable
    
    Private tableVellelioDescrizioniRichText As VellelioDescrizioniRichTextDataTable
    
    Private tableVellelioFilesBinary As VellelioFilesBinaryDataTable
    
    Private tableVellelioNodiGeografici As VellelioNodiGeograficiDataTable
    
    Private tableVellelioNodoGeograficoLocale As VellelioNodoGeograficoLocaleDataTable
    
    Private tableVellelioPackagesBinary As VellelioPackagesBinaryDataTable
    
    Private tableVellelioPackagesBinaryDettaglio As VellelioPackagesBinaryDettaglioDataTable
    
    Private tableVellelioParametri As VellelioParametriDataTable
    
    Private tableVellelioReplica As VellelioReplicaDataTable
    
    Private tableVellelioReplicaDettaglio As VellelioReplicaDettaglioDataTable
    
    Private tableVellelioReplicaSottoscrizioni As VellelioReplicaSottoscrizioniDataTable
    
    Private tableVellelioTabelle As VellelioTabelleDataTable
    
    Private tableVellelioTabelleDettaglio As VellelioTabelleDettaglioDataTable
    
    Private tableVellelioTabelleStorico As VellelioTabelleStoricoDataTable
    
    Private tableVellelioVersione As VellelioVersioneDataTable
    
    Private tableGruppiDiNegozi As GruppiDiNegoziDataTable
    
    Private tableIButton As IButtonDataTable
    
    Private tableIndividui As IndividuiDataTable
    
    Private tableIndividuiTimbrature As IndividuiTimbratureDataTable
    
    Private tableLettori As LettoriDataTable
    
    Private tableLicenze As LicenzeDataTable
    
    Private tableNegozi As NegoziDataTable
    
    Private tablevwCalendario As vwCalendarioDataTable
    
    Private tablevwGruppiDiNegozi As vwGruppiDiNegoziDataTable
    
    Private tablevwiButton As vwiButtonDataTable
    
    Private tablevwiButtonJoinIndividui As vwiButtonJoinIndividuiDataTable
    
    Private tablevwIndividui As vwIndividuiDataTable
    
    Private tablevwIndividuiJoinNegozi As vwIndividuiJoinNegoziDataTable
    
    Private tablevwIndividuiTimbrature As vwIndividuiTimbratureDataTable
    
    Private tablevwIndividuiTimbratureJoinIndividuiENegozi As vwIndividuiTimbratureJoinIndividuiENegoziDataTable
    
    Private tablevwLettori As vwLettoriDataTable
    
    Private tablevwLettoriJoinNegozi As vwLettoriJoinNegoziDataTable
    
    Private tablevwLicenze As vwLicenzeDataTable
    
    Private tablevwNegozi As vwNegoziDataTable
    
    Private tablevwNegoziJoinGruppiDiNegozi As vwNegoziJoinGruppiDiNegoziDataTable
    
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
            If (Not (ds.Tables("Calendario")) Is Nothing) Then
                MyBase.Tables.Add(New CalendarioDataTable(ds.Tables("Calendario")))
            End If
            If (Not (ds.Tables("VellelioComandiSQL")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioComandiSQLDataTable(ds.Tables("VellelioComandiSQL")))
            End If
            If (Not (ds.Tables("VellelioDataset")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioDatasetDataTable(ds.Tables("VellelioDataset")))
            End If
            If (Not (ds.Tables("VellelioDatasetDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioDatasetDettaglioDataTable(ds.Tables("VellelioDatasetDettaglio")))
            End If
            If (Not (ds.Tables("VellelioDescrizioni")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioDescrizioniDataTable(ds.Tables("VellelioDescrizioni")))
            End If
            If (Not (ds.Tables("VellelioDescrizioniRichText")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioDescrizioniRichTextDataTable(ds.Tables("VellelioDescrizioniRichText")))
            End If
            If (Not (ds.Tables("VellelioFilesBinary")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioFilesBinaryDataTable(ds.Tables("VellelioFilesBinary")))
            End If
            If (Not (ds.Tables("VellelioNodiGeografici")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioNodiGeograficiDataTable(ds.Tables("VellelioNodiGeografici")))
            End If
            If (Not (ds.Tables("VellelioNodoGeograficoLocale")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioNodoGeograficoLocaleDataTable(ds.Tables("VellelioNodoGeograficoLocale")))
            End If
            If (Not (ds.Tables("VellelioPackagesBinary")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioPackagesBinaryDataTable(ds.Tables("VellelioPackagesBinary")))
            End If
            If (Not (ds.Tables("VellelioPackagesBinaryDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioPackagesBinaryDettaglioDataTable(ds.Tables("VellelioPackagesBinaryDettaglio")))
            End If
            If (Not (ds.Tables("VellelioParametri")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioParametriDataTable(ds.Tables("VellelioParametri")))
            End If
            If (Not (ds.Tables("VellelioReplica")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioReplicaDataTable(ds.Tables("VellelioReplica")))
            End If
            If (Not (ds.Tables("VellelioReplicaDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioReplicaDettaglioDataTable(ds.Tables("VellelioReplicaDettaglio")))
            End If
            If (Not (ds.Tables("VellelioReplicaSottoscrizioni")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioReplicaSottoscrizioniDataTable(ds.Tables("VellelioReplicaSottoscrizioni")))
            End If
            If (Not (ds.Tables("VellelioTabelle")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioTabelleDataTable(ds.Tables("VellelioTabelle")))
            End If
            If (Not (ds.Tables("VellelioTabelleDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioTabelleDettaglioDataTable(ds.Tables("VellelioTabelleDettaglio")))
            End If
            If (Not (ds.Tables("VellelioTabelleStorico")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioTabelleStoricoDataTable(ds.Tables("VellelioTabelleStorico")))
            End If
            If (Not (ds.Tables("VellelioVersione")) Is Nothing) Then
                MyBase.Tables.Add(New VellelioVersioneDataTable(ds.Tables("VellelioVersione")))
            End If
            If (Not (ds.Tables("GruppiDiNegozi")) Is Nothing) Then
                MyBase.Tables.Add(New GruppiDiNegoziDataTable(ds.Tables("GruppiDiNegozi")))
            End If
            If (Not (ds.Tables("IButton")) Is Nothing) Then
                MyBase.Tables.Add(New IButtonDataTable(ds.Tables("IButton")))
            End If
            If (Not (ds.Tables("Individui")) Is Nothing) Then
                MyBase.Tables.Add(New IndividuiDataTable(ds.Tables("Individui")))
            End If
            If (Not (ds.Tables("IndividuiTimbrature")) Is Nothing) Then
                MyBase.Tables.Add(New IndividuiTimbratureDataTable(ds.Tables("IndividuiTimbrature")))
            End If
            If (Not (ds.Tables("Lettori")) Is Nothing) Then
                MyBase.Tables.Add(New LettoriDataTable(ds.Tables("Lettori")))
            End If
            If (Not (ds.Tables("Licenze")) Is Nothing) Then
                MyBase.Tables.Add(New LicenzeDataTable(ds.Tables("Licenze")))
            End If
            If (Not (ds.Tables("Negozi")) Is Nothing) Then
                MyBase.Tables.Add(New NegoziDataTable(ds.Tables("Negozi")))
            End If
            If (Not (ds.Tables("vwCalendario")) Is Nothing) Then
                MyBase.Tables.Add(New vwCalendarioDataTable(ds.Tables("vwCalendario")))
            End If
            If (Not (ds.Tables("vwGruppiDiNegozi")) Is Nothing) Then
                MyBase.Tables.Add(New vwGruppiDiNegoziDataTable(ds.Tables("vwGruppiDiNegozi")))
            End If
            If (Not (ds.Tables("vwiButton")) Is Nothing) Then
                MyBase.Tables.Add(New vwiButtonDataTable(ds.Tables("vwiButton")))
            End If
            If (Not (ds.Tables("vwiButtonJoinIndividui")) Is Nothing) Then
                MyBase.Tables.Add(New vwiButtonJoinIndividuiDataTable(ds.Tables("vwiButtonJoinIndividui")))
            End If
            If (Not (ds.Tables("vwIndividui")) Is Nothing) Then
                MyBase.Tables.Add(New vwIndividuiDataTable(ds.Tables("vwIndividui")))
            End If
            If (Not (ds.Tables("vwIndividuiJoinNegozi")) Is Nothing) Then
                MyBase.Tables.Add(New vwIndividuiJoinNegoziDataTable(ds.Tables("vwIndividuiJoinNegozi")))
            End If
            If (Not (ds.Tables("vwIndividuiTimbrature")) Is Nothing) Then
                MyBase.Tables.Add(New vwIndividuiTimbratureDataTable(ds.Tables("vwIndividuiTimbrature")))
            End If
            If (Not (ds.Tables("vwIndividuiTimbratureJoinIndividuiENegozi")) Is Nothing) Then
                MyBase.Tables.Add(New vwIndividuiTimbratureJoinIndividuiENegoziDataTable(ds.Tables("vwIndividuiTimbratureJoinIndividuiENegozi")))
            End If
            If (Not (ds.Tables("vwLettori")) Is Nothing) Then
                MyBase.Tables.Add(New vwLettoriDataTable(ds.Tables("vwLettori")))
            End If
            If (Not (ds.Tables("vwLettoriJoinNegozi")) Is Nothing) Then
                MyBase.Tables.Add(New vwLettoriJoinNegoziDataTable(ds.Tables("vwLettoriJoinNegozi")))
            End If
            If (Not (ds.Tables("vwLicenze")) Is Nothing) Then
                MyBase.Tables.Add(New vwLicenzeDataTable(ds.Tables("vwLicenze")))
            End If
            If (Not (ds.Tables("vwNegozi")) Is Nothing) Then
                MyBase.Tables.Add(New vwNegoziDataTable(ds.Tables("vwNegozi")))
            End If
            If (Not (ds.Tables("vwNegoziJoinGruppiDiNegozi")) Is Nothing) Then
                MyBase.Tables.Add(New vwNegoziJoinGruppiDiNegoziDataTable(ds.Tables("vwNegoziJoinGruppiDiNegozi")))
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
    Public ReadOnly Property Calendario() As CalendarioDataTable
        Get
            Return Me.tableCalendario
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioComandiSQL() As VellelioComandiSQLDataTable
        Get
            Return Me.tableVellelioComandiSQL
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioDataset() As VellelioDatasetDataTable
        Get
            Return Me.tableVellelioDataset
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioDatasetDettaglio() As VellelioDatasetDettaglioDataTable
        Get
            Return Me.tableVellelioDatasetDettaglio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioDescrizioni() As VellelioDescrizioniDataTable
        Get
            Return Me.tableVellelioDescrizioni
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioDescrizioniRichText() As VellelioDescrizioniRichTextDataTable
        Get
            Return Me.tableVellelioDescrizioniRichText
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioFilesBinary() As VellelioFilesBinaryDataTable
        Get
            Return Me.tableVellelioFilesBinary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioNodiGeografici() As VellelioNodiGeograficiDataTable
        Get
            Return Me.tableVellelioNodiGeografici
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioNodoGeograficoLocale() As VellelioNodoGeograficoLocaleDataTable
        Get
            Return Me.tableVellelioNodoGeograficoLocale
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioPackagesBinary() As VellelioPackagesBinaryDataTable
        Get
            Return Me.tableVellelioPackagesBinary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioPackagesBinaryDettaglio() As VellelioPackagesBinaryDettaglioDataTable
        Get
            Return Me.tableVellelioPackagesBinaryDettaglio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioParametri() As VellelioParametriDataTable
        Get
            Return Me.tableVellelioParametri
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioReplica() As VellelioReplicaDataTable
        Get
            Return Me.tableVellelioReplica
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioReplicaDettaglio() As VellelioReplicaDettaglioDataTable
        Get
            Return Me.tableVellelioReplicaDettaglio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioReplicaSottoscrizioni() As VellelioReplicaSottoscrizioniDataTable
        Get
            Return Me.tableVellelioReplicaSottoscrizioni
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioTabelle() As VellelioTabelleDataTable
        Get
            Return Me.tableVellelioTabelle
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioTabelleDettaglio() As VellelioTabelleDettaglioDataTable
        Get
            Return Me.tableVellelioTabelleDettaglio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioTabelleStorico() As VellelioTabelleStoricoDataTable
        Get
            Return Me.tableVellelioTabelleStorico
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VellelioVersione() As VellelioVersioneDataTable
        Get
            Return Me.tableVellelioVersione
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GruppiDiNegozi() As GruppiDiNegoziDataTable
        Get
            Return Me.tableGruppiDiNegozi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property IButton() As IButtonDataTable
        Get
            Return Me.tableIButton
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Individui() As IndividuiDataTable
        Get
            Return Me.tableIndividui
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property IndividuiTimbrature() As IndividuiTimbratureDataTable
        Get
            Return Me.tableIndividuiTimbrature
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Lettori() As LettoriDataTable
        Get
            Return Me.tableLettori
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Licenze() As LicenzeDataTable
        Get
            Return Me.tableLicenze
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Negozi() As NegoziDataTable
        Get
            Return Me.tableNegozi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwCalendario() As vwCalendarioDataTable
        Get
            Return Me.tablevwCalendario
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwGruppiDiNegozi() As vwGruppiDiNegoziDataTable
        Get
            Return Me.tablevwGruppiDiNegozi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwiButton() As vwiButtonDataTable
        Get
            Return Me.tablevwiButton
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwiButtonJoinIndividui() As vwiButtonJoinIndividuiDataTable
        Get
            Return Me.tablevwiButtonJoinIndividui
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwIndividui() As vwIndividuiDataTable
        Get
            Return Me.tablevwIndividui
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwIndividuiJoinNegozi() As vwIndividuiJoinNegoziDataTable
        Get
            Return Me.tablevwIndividuiJoinNegozi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwIndividuiTimbrature() As vwIndividuiTimbratureDataTable
        Get
            Return Me.tablevwIndividuiTimbrature
        End Get
    End Property
    
End Class
