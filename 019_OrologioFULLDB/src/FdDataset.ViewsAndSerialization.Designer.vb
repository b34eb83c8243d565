Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property vwIndividuiTimbratureJoinIndividuiENegozi() As vwIndividuiTimbratureJoinIndividuiENegoziDataTable
        Get
            Return Me.tablevwIndividuiTimbratureJoinIndividuiENegozi
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property vwLettori() As vwLettoriDataTable
        Get
            Return Me.tablevwLettori
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property vwLettoriJoinNegozi() As vwLettoriJoinNegoziDataTable
        Get
            Return Me.tablevwLettoriJoinNegozi
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property vwLicenze() As vwLicenzeDataTable
        Get
            Return Me.tablevwLicenze
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property vwNegozi() As vwNegoziDataTable
        Get
            Return Me.tablevwNegozi
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property vwNegoziJoinGruppiDiNegozi() As vwNegoziJoinGruppiDiNegoziDataTable
        Get
            Return Me.tablevwNegoziJoinGruppiDiNegozi
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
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
        Dim cln As FdDataset = CType(MyBase.Clone,FdDataset)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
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
        Me.tableCalendario = CType(MyBase.Tables("Calendario"),CalendarioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCalendario) Is Nothing) Then
                Me.tableCalendario.InitVars
            End If
        End If
        Me.tableVellelioComandiSQL = CType(MyBase.Tables("VellelioComandiSQL"),VellelioComandiSQLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioComandiSQL) Is Nothing) Then
                Me.tableVellelioComandiSQL.InitVars
            End If
        End If
        Me.tableVellelioDataset = CType(MyBase.Tables("VellelioDataset"),VellelioDatasetDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioDataset) Is Nothing) Then
                Me.tableVellelioDataset.InitVars
            End If
        End If
        Me.tableVellelioDatasetDettaglio = CType(MyBase.Tables("VellelioDatasetDettaglio"),VellelioDatasetDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioDatasetDettaglio) Is Nothing) Then
                Me.tableVellelioDatasetDettaglio.InitVars
            End If
        End If
        Me.tableVellelioDescrizioni = CType(MyBase.Tables("VellelioDescrizioni"),VellelioDescrizioniDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioDescrizioni) Is Nothing) Then
                Me.tableVellelioDescrizioni.InitVars
            End If
        End If
        Me.tableVellelioDescrizioniRichText = CType(MyBase.Tables("VellelioDescrizioniRichText"),VellelioDescrizioniRichTextDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioDescrizioniRichText) Is Nothing) Then
                Me.tableVellelioDescrizioniRichText.InitVars
            End If
        End If
        Me.tableVellelioFilesBinary = CType(MyBase.Tables("VellelioFilesBinary"),VellelioFilesBinaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioFilesBinary) Is Nothing) Then
                Me.tableVellelioFilesBinary.InitVars
            End If
        End If
        Me.tableVellelioNodiGeografici = CType(MyBase.Tables("VellelioNodiGeografici"),VellelioNodiGeograficiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioNodiGeografici) Is Nothing) Then
                Me.tableVellelioNodiGeografici.InitVars
            End If
        End If
        Me.tableVellelioNodoGeograficoLocale = CType(MyBase.Tables("VellelioNodoGeograficoLocale"),VellelioNodoGeograficoLocaleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioNodoGeograficoLocale) Is Nothing) Then
                Me.tableVellelioNodoGeograficoLocale.InitVars
            End If
        End If
        Me.tableVellelioPackagesBinary = CType(MyBase.Tables("VellelioPackagesBinary"),VellelioPackagesBinaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioPackagesBinary) Is Nothing) Then
                Me.tableVellelioPackagesBinary.InitVars
            End If
        End If
        Me.tableVellelioPackagesBinaryDettaglio = CType(MyBase.Tables("VellelioPackagesBinaryDettaglio"),VellelioPackagesBinaryDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioPackagesBinaryDettaglio) Is Nothing) Then
                Me.tableVellelioPackagesBinaryDettaglio.InitVars
            End If
        End If
        Me.tableVellelioParametri = CType(MyBase.Tables("VellelioParametri"),VellelioParametriDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioParametri) Is Nothing) Then
                Me.tableVellelioParametri.InitVars
            End If
        End If
        Me.tableVellelioReplica = CType(MyBase.Tables("VellelioReplica"),VellelioReplicaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioReplica) Is Nothing) Then
                Me.tableVellelioReplica.InitVars
            End If
        End If
        Me.tableVellelioReplicaDettaglio = CType(MyBase.Tables("VellelioReplicaDettaglio"),VellelioReplicaDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioReplicaDettaglio) Is Nothing) Then
                Me.tableVellelioReplicaDettaglio.InitVars
            End If
        End If
        Me.tableVellelioReplicaSottoscrizioni = CType(MyBase.Tables("VellelioReplicaSottoscrizioni"),VellelioReplicaSottoscrizioniDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioReplicaSottoscrizioni) Is Nothing) Then
                Me.tableVellelioReplicaSottoscrizioni.InitVars
            End If
        End If
        Me.tableVellelioTabelle = CType(MyBase.Tables("VellelioTabelle"),VellelioTabelleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioTabelle) Is Nothing) Then
                Me.tableVellelioTabelle.InitVars
            End If
        End If
        Me.tableVellelioTabelleDettaglio = CType(MyBase.Tables("VellelioTabelleDettaglio"),VellelioTabelleDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioTabelleDettaglio) Is Nothing) Then
                Me.tableVellelioTabelleDettaglio.InitVars
            End If
        End If
        Me.tableVellelioTabelleStorico = CType(MyBase.Tables("VellelioTabelleStorico"),VellelioTabelleStoricoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioTabelleStorico) Is Nothing) Then
                Me.tableVellelioTabelleStorico.InitVars
            End If
        End If
        Me.tableVellelioVersione = CType(MyBase.Tables("VellelioVersione"),VellelioVersioneDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVellelioVersione) Is Nothing) Then
                Me.tableVellelioVersione.InitVars
            End If
        End If
        Me.tableGruppiDiNegozi = CType(MyBase.Tables("GruppiDiNegozi"),GruppiDiNegoziDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGruppiDiNegozi) Is Nothing) Then
                Me.tableGruppiDiNegozi.InitVars
            End If
        End If
        Me.tableIButton = CType(MyBase.Tables("IButton"),IButtonDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIButton) Is Nothing) Then
                Me.tableIButton.InitVars
            End If
        End If
        Me.tableIndividui = CType(MyBase.Tables("Individui"),IndividuiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIndividui) Is Nothing) Then
                Me.tableIndividui.InitVars
            End If
        End If
        Me.tableIndividuiTimbrature = CType(MyBase.Tables("IndividuiTimbrature"),IndividuiTimbratureDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIndividuiTimbrature) Is Nothing) Then
                Me.tableIndividuiTimbrature.InitVars
            End If
        End If
        Me.tableLettori = CType(MyBase.Tables("Lettori"),LettoriDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLettori) Is Nothing) Then
                Me.tableLettori.InitVars
            End If
        End If
        Me.tableLicenze = CType(MyBase.Tables("Licenze"),LicenzeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLicenze) Is Nothing) Then
                Me.tableLicenze.InitVars
            End If
        End If
        Me.tableNegozi = CType(MyBase.Tables("Negozi"),NegoziDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNegozi) Is Nothing) Then
                Me.tableNegozi.InitVars
            End If
        End If
        Me.tablevwCalendario = CType(MyBase.Tables("vwCalendario"),vwCalendarioDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwCalendario) Is Nothing) Then
                Me.tablevwCalendario.InitVars
            End If
        End If
        Me.tablevwGruppiDiNegozi = CType(MyBase.Tables("vwGruppiDiNegozi"),vwGruppiDiNegoziDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwGruppiDiNegozi) Is Nothing) Then
                Me.tablevwGruppiDiNegozi.InitVars
            End If
        End If
        Me.tablevwiButton = CType(MyBase.Tables("vwiButton"),vwiButtonDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwiButton) Is Nothing) Then
                Me.tablevwiButton.InitVars
            End If
        End If
        Me.tablevwiButtonJoinIndividui = CType(MyBase.Tables("vwiButtonJoinIndividui"),vwiButtonJoinIndividuiDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwiButtonJoinIndividui) Is Nothing) Then
                Me.tablevwiButtonJoinIndividui.InitVars
            End If
        End If
        Me.tablevwIndividui = CType(MyBase.Tables("vwIndividui"),vwIndividuiDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwIndividui) Is Nothing) Then
                Me.tablevwIndividui.InitVars
            End If
        End If
        Me.tablevwIndividuiJoinNegozi = CType(MyBase.Tables("vwIndividuiJoinNegozi"),vwIndividuiJoinNegoziDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwIndividuiJoinNegozi) Is Nothing) Then
                Me.tablevwIndividuiJoinNegozi.InitVars
            End If
        End If
        Me.tablevwIndividuiTimbrature = CType(MyBase.Tables("vwIndividuiTimbrature"),vwIndividuiTimbratureDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwIndividuiTimbrature) Is Nothing) Then
                Me.tablevwIndividuiTimbrature.InitVars
            End If
        End If
        Me.tablevwIndividuiTimbratureJoinIndividuiENegozi = CType(MyBase.Tables("vwIndividuiTimbratureJoinIndividuiENegozi"),vwIndividuiTimbratureJoinIndividuiENegoziDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwIndividuiTimbratureJoinIndividuiENegozi) Is Nothing) Then
                Me.tablevwIndividuiTimbratureJoinIndividuiENegozi.InitVars
            End If
        End If
        Me.tablevwLettori = CType(MyBase.Tables("vwLettori"),vwLettoriDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwLettori) Is Nothing) Then
                Me.tablevwLettori.InitVars
            End If
        End If
        Me.tablevwLettoriJoinNegozi = CType(MyBase.Tables("vwLettoriJoinNegozi"),vwLettoriJoinNegoziDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwLettoriJoinNegozi) Is Nothing) Then
                Me.tablevwLettoriJoinNegozi.InitVars
            End If
        End If
        Me.tablevwLicenze = CType(MyBase.Tables("vwLicenze"),vwLicenzeDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwLicenze) Is Nothing) Then
                Me.tablevwLicenze.InitVars
            End If
        End If
        Me.tablevwNegozi = CType(MyBase.Tables("vwNegozi"),vwNegoziDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwNegozi) Is Nothing) Then
                Me.tablevwNegozi.InitVars
            End If
        End If
        Me.tablevwNegoziJoinGruppiDiNegozi = CType(MyBase.Tables("vwNegoziJoinGruppiDiNegozi"),vwNegoziJoinGruppiDiNegoziDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwNegoziJoinGruppiDiNegozi) Is Nothing) Then
                Me.tablevwNegoziJoinGruppiDiNegozi.InitVars
            End If
        End If
    End Sub
    
End Class
