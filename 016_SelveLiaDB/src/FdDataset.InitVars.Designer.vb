Option Strict Off
Option Explicit On

Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCfgAmbientiDiEsecuzione = CType(MyBase.Tables("CfgAmbientiDiEsecuzione"),CfgAmbientiDiEsecuzioneDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCfgAmbientiDiEsecuzione) Is Nothing) Then
                Me.tableCfgAmbientiDiEsecuzione.InitVars
            End If
        End If
        Me.tableCfgAmbientiDiEsecuzione_MnemoniciDatabases = CType(MyBase.Tables("CfgAmbientiDiEsecuzione_MnemoniciDatabases"),CfgAmbientiDiEsecuzione_MnemoniciDatabasesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCfgAmbientiDiEsecuzione_MnemoniciDatabases) Is Nothing) Then
                Me.tableCfgAmbientiDiEsecuzione_MnemoniciDatabases.InitVars
            End If
        End If
        Me.tableCfgMnemoniciDatabases = CType(MyBase.Tables("CfgMnemoniciDatabases"),CfgMnemoniciDatabasesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCfgMnemoniciDatabases) Is Nothing) Then
                Me.tableCfgMnemoniciDatabases.InitVars
            End If
        End If
        Me.tableCfgNomiUtenti_AmbientiDiEsecuzione = CType(MyBase.Tables("CfgNomiUtenti_AmbientiDiEsecuzione"),CfgNomiUtenti_AmbientiDiEsecuzioneDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCfgNomiUtenti_AmbientiDiEsecuzione) Is Nothing) Then
                Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.InitVars
            End If
        End If
        Me.tableCfgOwner = CType(MyBase.Tables("CfgOwner"),CfgOwnerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCfgOwner) Is Nothing) Then
                Me.tableCfgOwner.InitVars
            End If
        End If
        Me.tableCfgUtilizziDatabases = CType(MyBase.Tables("CfgUtilizziDatabases"),CfgUtilizziDatabasesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCfgUtilizziDatabases) Is Nothing) Then
                Me.tableCfgUtilizziDatabases.InitVars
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
        Me.tableIbutton = CType(MyBase.Tables("Ibutton"),IbuttonDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIbutton) Is Nothing) Then
                Me.tableIbutton.InitVars
            End If
        End If
        Me.tableLingue = CType(MyBase.Tables("Lingue"),LingueDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLingue) Is Nothing) Then
                Me.tableLingue.InitVars
            End If
        End If
        Me.tableLingueFrasiItalianoCondensate = CType(MyBase.Tables("LingueFrasiItalianoCondensate"),LingueFrasiItalianoCondensateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLingueFrasiItalianoCondensate) Is Nothing) Then
                Me.tableLingueFrasiItalianoCondensate.InitVars
            End If
        End If
        Me.tableLingueFrasiItalianoDaPackage = CType(MyBase.Tables("LingueFrasiItalianoDaPackage"),LingueFrasiItalianoDaPackageDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLingueFrasiItalianoDaPackage) Is Nothing) Then
                Me.tableLingueFrasiItalianoDaPackage.InitVars
            End If
        End If
        Me.tableLingueFrasiTradotte = CType(MyBase.Tables("LingueFrasiTradotte"),LingueFrasiTradotteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLingueFrasiTradotte) Is Nothing) Then
                Me.tableLingueFrasiTradotte.InitVars
            End If
        End If
        Me.tableMenu = CType(MyBase.Tables("Menu"),MenuDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMenu) Is Nothing) Then
                Me.tableMenu.InitVars
            End If
        End If
        Me.tableMenuDettaglio = CType(MyBase.Tables("MenuDettaglio"),MenuDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMenuDettaglio) Is Nothing) Then
                Me.tableMenuDettaglio.InitVars
            End If
        End If
        Me.tableMenuUI = CType(MyBase.Tables("MenuUI"),MenuUIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMenuUI) Is Nothing) Then
                Me.tableMenuUI.InitVars
            End If
        End If
        Me.tableMenuUIClassi = CType(MyBase.Tables("MenuUIClassi"),MenuUIClassiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMenuUIClassi) Is Nothing) Then
                Me.tableMenuUIClassi.InitVars
            End If
        End If
        Me.tableMenuUIDettaglio = CType(MyBase.Tables("MenuUIDettaglio"),MenuUIDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMenuUIDettaglio) Is Nothing) Then
                Me.tableMenuUIDettaglio.InitVars
            End If
        End If
        Me.tablePackages = CType(MyBase.Tables("Packages"),PackagesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePackages) Is Nothing) Then
                Me.tablePackages.InitVars
            End If
        End If
        Me.tablePackagesDeploy = CType(MyBase.Tables("PackagesDeploy"),PackagesDeployDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePackagesDeploy) Is Nothing) Then
                Me.tablePackagesDeploy.InitVars
            End If
        End If
        Me.tablePackagesDeployDettaglio = CType(MyBase.Tables("PackagesDeployDettaglio"),PackagesDeployDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePackagesDeployDettaglio) Is Nothing) Then
                Me.tablePackagesDeployDettaglio.InitVars
            End If
        End If
        Me.tablePackagesDettaglio = CType(MyBase.Tables("PackagesDettaglio"),PackagesDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePackagesDettaglio) Is Nothing) Then
                Me.tablePackagesDettaglio.InitVars
            End If
        End If
        Me.tablePackagesPermessiProgrammi = CType(MyBase.Tables("PackagesPermessiProgrammi"),PackagesPermessiProgrammiDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePackagesPermessiProgrammi) Is Nothing) Then
                Me.tablePackagesPermessiProgrammi.InitVars
            End If
        End If
        Me.tablePackagesProvenienzaDLLeEXE = CType(MyBase.Tables("PackagesProvenienzaDLLeEXE"),PackagesProvenienzaDLLeEXEDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePackagesProvenienzaDLLeEXE) Is Nothing) Then
                Me.tablePackagesProvenienzaDLLeEXE.InitVars
            End If
        End If
        Me.tableSearchXML = CType(MyBase.Tables("SearchXML"),SearchXMLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSearchXML) Is Nothing) Then
                Me.tableSearchXML.InitVars
            End If
        End If
        Me.tableSharePointEtichette = CType(MyBase.Tables("SharePointEtichette"),SharePointEtichetteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSharePointEtichette) Is Nothing) Then
                Me.tableSharePointEtichette.InitVars
            End If
        End If
        Me.tableSharePointSiti = CType(MyBase.Tables("SharePointSiti"),SharePointSitiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSharePointSiti) Is Nothing) Then
                Me.tableSharePointSiti.InitVars
            End If
        End If
        Me.tableSharePointSitiDettaglio = CType(MyBase.Tables("SharePointSitiDettaglio"),SharePointSitiDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSharePointSitiDettaglio) Is Nothing) Then
                Me.tableSharePointSitiDettaglio.InitVars
            End If
        End If
        Me.tableSharePointTabelle = CType(MyBase.Tables("SharePointTabelle"),SharePointTabelleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSharePointTabelle) Is Nothing) Then
                Me.tableSharePointTabelle.InitVars
            End If
        End If
        Me.tableSharePointTabelleDettaglio = CType(MyBase.Tables("SharePointTabelleDettaglio"),SharePointTabelleDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSharePointTabelleDettaglio) Is Nothing) Then
                Me.tableSharePointTabelleDettaglio.InitVars
            End If
        End If
        Me.tableSharePointUtenti = CType(MyBase.Tables("SharePointUtenti"),SharePointUtentiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSharePointUtenti) Is Nothing) Then
                Me.tableSharePointUtenti.InitVars
            End If
        End If
        Me.tableSpoolFax = CType(MyBase.Tables("SpoolFax"),SpoolFaxDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolFax) Is Nothing) Then
                Me.tableSpoolFax.InitVars
            End If
        End If
        Me.tableSpoolFaxDettaglio = CType(MyBase.Tables("SpoolFaxDettaglio"),SpoolFaxDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolFaxDettaglio) Is Nothing) Then
                Me.tableSpoolFaxDettaglio.InitVars
            End If
        End If
        Me.tableSpoolGruppiStampanti = CType(MyBase.Tables("SpoolGruppiStampanti"),SpoolGruppiStampantiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolGruppiStampanti) Is Nothing) Then
                Me.tableSpoolGruppiStampanti.InitVars
            End If
        End If
        Me.tableSpoolGruppiStampantiDettaglio = CType(MyBase.Tables("SpoolGruppiStampantiDettaglio"),SpoolGruppiStampantiDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolGruppiStampantiDettaglio) Is Nothing) Then
                Me.tableSpoolGruppiStampantiDettaglio.InitVars
            End If
        End If
        Me.tableSpoolMail = CType(MyBase.Tables("SpoolMail"),SpoolMailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolMail) Is Nothing) Then
                Me.tableSpoolMail.InitVars
            End If
        End If
        Me.tableSpoolMailDettaglio = CType(MyBase.Tables("SpoolMailDettaglio"),SpoolMailDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolMailDettaglio) Is Nothing) Then
                Me.tableSpoolMailDettaglio.InitVars
            End If
        End If
        Me.tableSpoolMailRicevute = CType(MyBase.Tables("SpoolMailRicevute"),SpoolMailRicevuteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolMailRicevute) Is Nothing) Then
                Me.tableSpoolMailRicevute.InitVars
            End If
        End If
        Me.tableSpoolMailRicevuteGeneriche = CType(MyBase.Tables("SpoolMailRicevuteGeneriche"),SpoolMailRicevuteGenericheDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolMailRicevuteGeneriche) Is Nothing) Then
                Me.tableSpoolMailRicevuteGeneriche.InitVars
            End If
        End If
        Me.tableSpoolMailRicevuteGenericheAllegati = CType(MyBase.Tables("SpoolMailRicevuteGenericheAllegati"),SpoolMailRicevuteGenericheAllegatiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolMailRicevuteGenericheAllegati) Is Nothing) Then
                Me.tableSpoolMailRicevuteGenericheAllegati.InitVars
            End If
        End If
        Me.tableSpoolPopUp = CType(MyBase.Tables("SpoolPopUp"),SpoolPopUpDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolPopUp) Is Nothing) Then
                Me.tableSpoolPopUp.InitVars
            End If
        End If
        Me.tableSpoolServer = CType(MyBase.Tables("SpoolServer"),SpoolServerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolServer) Is Nothing) Then
                Me.tableSpoolServer.InitVars
            End If
        End If
        Me.tableSpoolSharePoint = CType(MyBase.Tables("SpoolSharePoint"),SpoolSharePointDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolSharePoint) Is Nothing) Then
                Me.tableSpoolSharePoint.InitVars
            End If
        End If
        Me.tableSpoolStampanti = CType(MyBase.Tables("SpoolStampanti"),SpoolStampantiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolStampanti) Is Nothing) Then
                Me.tableSpoolStampanti.InitVars
            End If
        End If
        Me.tableSpoolStampe = CType(MyBase.Tables("SpoolStampe"),SpoolStampeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolStampe) Is Nothing) Then
                Me.tableSpoolStampe.InitVars
            End If
        End If
        Me.tableSpoolStampeDettaglio = CType(MyBase.Tables("SpoolStampeDettaglio"),SpoolStampeDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolStampeDettaglio) Is Nothing) Then
                Me.tableSpoolStampeDettaglio.InitVars
            End If
        End If
        Me.tableSpoolUtentiGruppiStampanti = CType(MyBase.Tables("SpoolUtentiGruppiStampanti"),SpoolUtentiGruppiStampantiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpoolUtentiGruppiStampanti) Is Nothing) Then
                Me.tableSpoolUtentiGruppiStampanti.InitVars
            End If
        End If
        Me.tableUtenti = CType(MyBase.Tables("Utenti"),UtentiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUtenti) Is Nothing) Then
                Me.tableUtenti.InitVars
            End If
        End If
        Me.tableUtentiDettaglio = CType(MyBase.Tables("UtentiDettaglio"),UtentiDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUtentiDettaglio) Is Nothing) Then
                Me.tableUtentiDettaglio.InitVars
            End If
        End If
        Me.tableUtentiDettaglioStatus = CType(MyBase.Tables("UtentiDettaglioStatus"),UtentiDettaglioStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUtentiDettaglioStatus) Is Nothing) Then
                Me.tableUtentiDettaglioStatus.InitVars
            End If
        End If
        Me.tableUtentiDettaglioTipoRecord = CType(MyBase.Tables("UtentiDettaglioTipoRecord"),UtentiDettaglioTipoRecordDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUtentiDettaglioTipoRecord) Is Nothing) Then
                Me.tableUtentiDettaglioTipoRecord.InitVars
            End If
        End If
        Me.tableUtentiStatus = CType(MyBase.Tables("UtentiStatus"),UtentiStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUtentiStatus) Is Nothing) Then
                Me.tableUtentiStatus.InitVars
            End If
        End If
        Me.tablevwVellelioFilesBinary = CType(MyBase.Tables("vwVellelioFilesBinary"),vwVellelioFilesBinaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwVellelioFilesBinary) Is Nothing) Then
                Me.tablevwVellelioFilesBinary.InitVars
            End If
        End If
        Me.tablevwLingue = CType(MyBase.Tables("vwLingue"),vwLingueDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwLingue) Is Nothing) Then
                Me.tablevwLingue.InitVars
            End If
        End If
        Me.tablevwLingueFrasiItalianoCondensate = CType(MyBase.Tables("vwLingueFrasiItalianoCondensate"),vwLingueFrasiItalianoCondensateDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwLingueFrasiItalianoCondensate) Is Nothing) Then
                Me.tablevwLingueFrasiItalianoCondensate.InitVars
            End If
        End If
        Me.tablevwLingueFrasiItalianoDaPackage = CType(MyBase.Tables("vwLingueFrasiItalianoDaPackage"),vwLingueFrasiItalianoDaPackageDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwLingueFrasiItalianoDaPackage) Is Nothing) Then
                Me.tablevwLingueFrasiItalianoDaPackage.InitVars
            End If
        End If
        Me.tablevwLingueFrasiTradotte = CType(MyBase.Tables("vwLingueFrasiTradotte"),vwLingueFrasiTradotteDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwLingueFrasiTradotte) Is Nothing) Then
                Me.tablevwLingueFrasiTradotte.InitVars
            End If
        End If
        Me.tablevwMenuUI = CType(MyBase.Tables("vwMenuUI"),vwMenuUIDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwMenuUI) Is Nothing) Then
                Me.tablevwMenuUI.InitVars
            End If
        End If
        Me.tablevwMenuUIClassi = CType(MyBase.Tables("vwMenuUIClassi"),vwMenuUIClassiDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwMenuUIClassi) Is Nothing) Then
                Me.tablevwMenuUIClassi.InitVars
            End If
        End If
        Me.tablevwMenuUIDettaglio = CType(MyBase.Tables("vwMenuUIDettaglio"),vwMenuUIDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwMenuUIDettaglio) Is Nothing) Then
                Me.tablevwMenuUIDettaglio.InitVars
            End If
        End If
        Me.tablevwUtenti = CType(MyBase.Tables("vwUtenti"),vwUtentiDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwUtenti) Is Nothing) Then
                Me.tablevwUtenti.InitVars
            End If
        End If
        Me.tablevwUtentiDettaglio = CType(MyBase.Tables("vwUtentiDettaglio"),vwUtentiDettaglioDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwUtentiDettaglio) Is Nothing) Then
                Me.tablevwUtentiDettaglio.InitVars
            End If
        End If
        Me.tablevwUtentiDettaglioStatus = CType(MyBase.Tables("vwUtentiDettaglioStatus"),vwUtentiDettaglioStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwUtentiDettaglioStatus) Is Nothing) Then
                Me.tablevwUtentiDettaglioStatus.InitVars
            End If
        End If
        Me.tablevwUtentiDettaglioTipoRecord = CType(MyBase.Tables("vwUtentiDettaglioTipoRecord"),vwUtentiDettaglioTipoRecordDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwUtentiDettaglioTipoRecord) Is Nothing) Then
                Me.tablevwUtentiDettaglioTipoRecord.InitVars
            End If
        End If
        Me.tablevwUtentiStatus = CType(MyBase.Tables("vwUtentiStatus"),vwUtentiStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevwUtentiStatus) Is Nothing) Then
                Me.tablevwUtentiStatus.InitVars
            End If
        End If
    End Sub


End Class
