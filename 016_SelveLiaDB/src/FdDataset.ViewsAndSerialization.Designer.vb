Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwVellelioFilesBinary() As vwVellelioFilesBinaryDataTable
        Get
            Return Me.tablevwVellelioFilesBinary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwLingue() As vwLingueDataTable
        Get
            Return Me.tablevwLingue
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwLingueFrasiItalianoCondensate() As vwLingueFrasiItalianoCondensateDataTable
        Get
            Return Me.tablevwLingueFrasiItalianoCondensate
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwLingueFrasiItalianoDaPackage() As vwLingueFrasiItalianoDaPackageDataTable
        Get
            Return Me.tablevwLingueFrasiItalianoDaPackage
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwLingueFrasiTradotte() As vwLingueFrasiTradotteDataTable
        Get
            Return Me.tablevwLingueFrasiTradotte
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwMenuUI() As vwMenuUIDataTable
        Get
            Return Me.tablevwMenuUI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwMenuUIClassi() As vwMenuUIClassiDataTable
        Get
            Return Me.tablevwMenuUIClassi
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwMenuUIDettaglio() As vwMenuUIDettaglioDataTable
        Get
            Return Me.tablevwMenuUIDettaglio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwUtenti() As vwUtentiDataTable
        Get
            Return Me.tablevwUtenti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwUtentiDettaglio() As vwUtentiDettaglioDataTable
        Get
            Return Me.tablevwUtentiDettaglio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwUtentiDettaglioStatus() As vwUtentiDettaglioStatusDataTable
        Get
            Return Me.tablevwUtentiDettaglioStatus
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwUtentiDettaglioTipoRecord() As vwUtentiDettaglioTipoRecordDataTable
        Get
            Return Me.tablevwUtentiDettaglioTipoRecord
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vwUtentiStatus() As vwUtentiStatusDataTable
        Get
            Return Me.tablevwUtentiStatus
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
        Dim cln As FdDataset = CType(MyBase.Clone,FdDataset)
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
            If (Not (ds.Tables("CfgAmbientiDiEsecuzione")) Is Nothing) Then
                MyBase.Tables.Add(New CfgAmbientiDiEsecuzioneDataTable(ds.Tables("CfgAmbientiDiEsecuzione")))
            End If
            If (Not (ds.Tables("CfgAmbientiDiEsecuzione_MnemoniciDatabases")) Is Nothing) Then
                MyBase.Tables.Add(New CfgAmbientiDiEsecuzione_MnemoniciDatabasesDataTable(ds.Tables("CfgAmbientiDiEsecuzione_MnemoniciDatabases")))
            End If
            If (Not (ds.Tables("CfgMnemoniciDatabases")) Is Nothing) Then
                MyBase.Tables.Add(New CfgMnemoniciDatabasesDataTable(ds.Tables("CfgMnemoniciDatabases")))
            End If
            If (Not (ds.Tables("CfgNomiUtenti_AmbientiDiEsecuzione")) Is Nothing) Then
                MyBase.Tables.Add(New CfgNomiUtenti_AmbientiDiEsecuzioneDataTable(ds.Tables("CfgNomiUtenti_AmbientiDiEsecuzione")))
            End If
            If (Not (ds.Tables("CfgOwner")) Is Nothing) Then
                MyBase.Tables.Add(New CfgOwnerDataTable(ds.Tables("CfgOwner")))
            End If
            If (Not (ds.Tables("CfgUtilizziDatabases")) Is Nothing) Then
                MyBase.Tables.Add(New CfgUtilizziDatabasesDataTable(ds.Tables("CfgUtilizziDatabases")))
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
            If (Not (ds.Tables("Ibutton")) Is Nothing) Then
                MyBase.Tables.Add(New IbuttonDataTable(ds.Tables("Ibutton")))
            End If
            If (Not (ds.Tables("Lingue")) Is Nothing) Then
                MyBase.Tables.Add(New LingueDataTable(ds.Tables("Lingue")))
            End If
            If (Not (ds.Tables("LingueFrasiItalianoCondensate")) Is Nothing) Then
                MyBase.Tables.Add(New LingueFrasiItalianoCondensateDataTable(ds.Tables("LingueFrasiItalianoCondensate")))
            End If
            If (Not (ds.Tables("LingueFrasiItalianoDaPackage")) Is Nothing) Then
                MyBase.Tables.Add(New LingueFrasiItalianoDaPackageDataTable(ds.Tables("LingueFrasiItalianoDaPackage")))
            End If
            If (Not (ds.Tables("LingueFrasiTradotte")) Is Nothing) Then
                MyBase.Tables.Add(New LingueFrasiTradotteDataTable(ds.Tables("LingueFrasiTradotte")))
            End If
            If (Not (ds.Tables("Menu")) Is Nothing) Then
                MyBase.Tables.Add(New MenuDataTable(ds.Tables("Menu")))
            End If
            If (Not (ds.Tables("MenuDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New MenuDettaglioDataTable(ds.Tables("MenuDettaglio")))
            End If
            If (Not (ds.Tables("MenuUI")) Is Nothing) Then
                MyBase.Tables.Add(New MenuUIDataTable(ds.Tables("MenuUI")))
            End If
            If (Not (ds.Tables("MenuUIClassi")) Is Nothing) Then
                MyBase.Tables.Add(New MenuUIClassiDataTable(ds.Tables("MenuUIClassi")))
            End If
            If (Not (ds.Tables("MenuUIDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New MenuUIDettaglioDataTable(ds.Tables("MenuUIDettaglio")))
            End If
            If (Not (ds.Tables("Packages")) Is Nothing) Then
                MyBase.Tables.Add(New PackagesDataTable(ds.Tables("Packages")))
            End If
            If (Not (ds.Tables("PackagesDeploy")) Is Nothing) Then
                MyBase.Tables.Add(New PackagesDeployDataTable(ds.Tables("PackagesDeploy")))
            End If
            If (Not (ds.Tables("PackagesDeployDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New PackagesDeployDettaglioDataTable(ds.Tables("PackagesDeployDettaglio")))
            End If
            If (Not (ds.Tables("PackagesDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New PackagesDettaglioDataTable(ds.Tables("PackagesDettaglio")))
            End If
            If (Not (ds.Tables("PackagesPermessiProgrammi")) Is Nothing) Then
                MyBase.Tables.Add(New PackagesPermessiProgrammiDataTable(ds.Tables("PackagesPermessiProgrammi")))
            End If
            If (Not (ds.Tables("PackagesProvenienzaDLLeEXE")) Is Nothing) Then
                MyBase.Tables.Add(New PackagesProvenienzaDLLeEXEDataTable(ds.Tables("PackagesProvenienzaDLLeEXE")))
            End If
            If (Not (ds.Tables("SearchXML")) Is Nothing) Then
                MyBase.Tables.Add(New SearchXMLDataTable(ds.Tables("SearchXML")))
            End If
            If (Not (ds.Tables("SharePointEtichette")) Is Nothing) Then
                MyBase.Tables.Add(New SharePointEtichetteDataTable(ds.Tables("SharePointEtichette")))
            End If
            If (Not (ds.Tables("SharePointSiti")) Is Nothing) Then
                MyBase.Tables.Add(New SharePointSitiDataTable(ds.Tables("SharePointSiti")))
            End If
            If (Not (ds.Tables("SharePointSitiDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New SharePointSitiDettaglioDataTable(ds.Tables("SharePointSitiDettaglio")))
            End If
            If (Not (ds.Tables("SharePointTabelle")) Is Nothing) Then
                MyBase.Tables.Add(New SharePointTabelleDataTable(ds.Tables("SharePointTabelle")))
            End If
            If (Not (ds.Tables("SharePointTabelleDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New SharePointTabelleDettaglioDataTable(ds.Tables("SharePointTabelleDettaglio")))
            End If
            If (Not (ds.Tables("SharePointUtenti")) Is Nothing) Then
                MyBase.Tables.Add(New SharePointUtentiDataTable(ds.Tables("SharePointUtenti")))
            End If
            If (Not (ds.Tables("SpoolFax")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolFaxDataTable(ds.Tables("SpoolFax")))
            End If
            If (Not (ds.Tables("SpoolFaxDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolFaxDettaglioDataTable(ds.Tables("SpoolFaxDettaglio")))
            End If
            If (Not (ds.Tables("SpoolGruppiStampanti")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolGruppiStampantiDataTable(ds.Tables("SpoolGruppiStampanti")))
            End If
            If (Not (ds.Tables("SpoolGruppiStampantiDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolGruppiStampantiDettaglioDataTable(ds.Tables("SpoolGruppiStampantiDettaglio")))
            End If
            If (Not (ds.Tables("SpoolMail")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolMailDataTable(ds.Tables("SpoolMail")))
            End If
            If (Not (ds.Tables("SpoolMailDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolMailDettaglioDataTable(ds.Tables("SpoolMailDettaglio")))
            End If
            If (Not (ds.Tables("SpoolMailRicevute")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolMailRicevuteDataTable(ds.Tables("SpoolMailRicevute")))
            End If
            If (Not (ds.Tables("SpoolMailRicevuteGeneriche")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolMailRicevuteGenericheDataTable(ds.Tables("SpoolMailRicevuteGeneriche")))
            End If
            If (Not (ds.Tables("SpoolMailRicevuteGenericheAllegati")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolMailRicevuteGenericheAllegatiDataTable(ds.Tables("SpoolMailRicevuteGenericheAllegati")))
            End If
            If (Not (ds.Tables("SpoolPopUp")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolPopUpDataTable(ds.Tables("SpoolPopUp")))
            End If
            If (Not (ds.Tables("SpoolServer")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolServerDataTable(ds.Tables("SpoolServer")))
            End If
            If (Not (ds.Tables("SpoolSharePoint")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolSharePointDataTable(ds.Tables("SpoolSharePoint")))
            End If
            If (Not (ds.Tables("SpoolStampanti")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolStampantiDataTable(ds.Tables("SpoolStampanti")))
            End If
            If (Not (ds.Tables("SpoolStampe")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolStampeDataTable(ds.Tables("SpoolStampe")))
            End If
            If (Not (ds.Tables("SpoolStampeDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolStampeDettaglioDataTable(ds.Tables("SpoolStampeDettaglio")))
            End If
            If (Not (ds.Tables("SpoolUtentiGruppiStampanti")) Is Nothing) Then
                MyBase.Tables.Add(New SpoolUtentiGruppiStampantiDataTable(ds.Tables("SpoolUtentiGruppiStampanti")))
            End If
            If (Not (ds.Tables("Utenti")) Is Nothing) Then
                MyBase.Tables.Add(New UtentiDataTable(ds.Tables("Utenti")))
            End If
            If (Not (ds.Tables("UtentiDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New UtentiDettaglioDataTable(ds.Tables("UtentiDettaglio")))
            End If
            If (Not (ds.Tables("UtentiDettaglioStatus")) Is Nothing) Then
                MyBase.Tables.Add(New UtentiDettaglioStatusDataTable(ds.Tables("UtentiDettaglioStatus")))
            End If
            If (Not (ds.Tables("UtentiDettaglioTipoRecord")) Is Nothing) Then
                MyBase.Tables.Add(New UtentiDettaglioTipoRecordDataTable(ds.Tables("UtentiDettaglioTipoRecord")))
            End If
            If (Not (ds.Tables("UtentiStatus")) Is Nothing) Then
                MyBase.Tables.Add(New UtentiStatusDataTable(ds.Tables("UtentiStatus")))
            End If
            If (Not (ds.Tables("vwVellelioFilesBinary")) Is Nothing) Then
                MyBase.Tables.Add(New vwVellelioFilesBinaryDataTable(ds.Tables("vwVellelioFilesBinary")))
            End If
            If (Not (ds.Tables("vwLingue")) Is Nothing) Then
                MyBase.Tables.Add(New vwLingueDataTable(ds.Tables("vwLingue")))
            End If
            If (Not (ds.Tables("vwLingueFrasiItalianoCondensate")) Is Nothing) Then
                MyBase.Tables.Add(New vwLingueFrasiItalianoCondensateDataTable(ds.Tables("vwLingueFrasiItalianoCondensate")))
            End If
            If (Not (ds.Tables("vwLingueFrasiItalianoDaPackage")) Is Nothing) Then
                MyBase.Tables.Add(New vwLingueFrasiItalianoDaPackageDataTable(ds.Tables("vwLingueFrasiItalianoDaPackage")))
            End If
            If (Not (ds.Tables("vwLingueFrasiTradotte")) Is Nothing) Then
                MyBase.Tables.Add(New vwLingueFrasiTradotteDataTable(ds.Tables("vwLingueFrasiTradotte")))
            End If
            If (Not (ds.Tables("vwMenuUI")) Is Nothing) Then
                MyBase.Tables.Add(New vwMenuUIDataTable(ds.Tables("vwMenuUI")))
            End If
            If (Not (ds.Tables("vwMenuUIClassi")) Is Nothing) Then
                MyBase.Tables.Add(New vwMenuUIClassiDataTable(ds.Tables("vwMenuUIClassi")))
            End If
            If (Not (ds.Tables("vwMenuUIDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New vwMenuUIDettaglioDataTable(ds.Tables("vwMenuUIDettaglio")))
            End If
            If (Not (ds.Tables("vwUtenti")) Is Nothing) Then
                MyBase.Tables.Add(New vwUtentiDataTable(ds.Tables("vwUtenti")))
            End If
            If (Not (ds.Tables("vwUtentiDettaglio")) Is Nothing) Then
                MyBase.Tables.Add(New vwUtentiDettaglioDataTable(ds.Tables("vwUtentiDettaglio")))
            End If
            If (Not (ds.Tables("vwUtentiDettaglioStatus")) Is Nothing) Then
                MyBase.Tables.Add(New vwUtentiDettaglioStatusDataTable(ds.Tables("vwUtentiDettaglioStatus")))
            End If
            If (Not (ds.Tables("vwUtentiDettaglioTipoRecord")) Is Nothing) Then
                MyBase.Tables.Add(New vwUtentiDettaglioTipoRecordDataTable(ds.Tables("vwUtentiDettaglioTipoRecord")))
            End If
            If (Not (ds.Tables("vwUtentiStatus")) Is Nothing) Then
                MyBase.Tables.Add(New vwUtentiStatusDataTable(ds.Tables("vwUtentiStatus")))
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
    
End Class
