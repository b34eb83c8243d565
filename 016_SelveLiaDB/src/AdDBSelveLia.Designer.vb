Option Strict Off
Option Explicit On

Public Class AdDBSelveLia
    Public Database As Vellelio.Data.FdDatabase
    Public DataSet As FdDataset
    Public CommitAllowed As Boolean = True

    Public Sub New()
        'Nothing to do
    End Sub

    Public CfgAmbientiDiEsecuzione As FdCfgAmbientiDiEsecuzione
    Public CfgAmbientiDiEsecuzione_MnemoniciDatabases As FdCfgAmbientiDiEsecuzione_MnemoniciDatabases
    Public CfgMnemoniciDatabases As FdCfgMnemoniciDatabases
    Public CfgNomiUtenti_AmbientiDiEsecuzione As FdCfgNomiUtenti_AmbientiDiEsecuzione
    Public CfgOwner As FdCfgOwner
    Public CfgUtilizziDatabases As FdCfgUtilizziDatabases
    Public VellelioComandiSQL As FdVellelioComandiSQL
    Public VellelioDataset As FdVellelioDataset
    Public VellelioDatasetDettaglio As FdVellelioDatasetDettaglio
    Public VellelioDescrizioni As FdVellelioDescrizioni
    Public VellelioFilesBinary As FdVellelioFilesBinary
    Public VellelioNodiGeografici As FdVellelioNodiGeografici
    Public VellelioNodoGeograficoLocale As FdVellelioNodoGeograficoLocale
    Public VellelioPackagesBinary As FdVellelioPackagesBinary
    Public VellelioPackagesBinaryDettaglio As FdVellelioPackagesBinaryDettaglio
    Public VellelioParametri As FdVellelioParametri
    Public VellelioReplica As FdVellelioReplica
    Public VellelioReplicaDettaglio As FdVellelioReplicaDettaglio
    Public VellelioReplicaSottoscrizioni As FdVellelioReplicaSottoscrizioni
    Public VellelioTabelle As FdVellelioTabelle
    Public VellelioTabelleDettaglio As FdVellelioTabelleDettaglio
    Public VellelioTabelleStorico As FdVellelioTabelleStorico
    Public VellelioVersione As FdVellelioVersione
    Public Ibutton As FdIbutton
    Public Lingue As FdLingue
    Public LingueFrasiItalianoCondensate As FdLingueFrasiItalianoCondensate
    Public LingueFrasiItalianoDaPackage As FdLingueFrasiItalianoDaPackage
    Public LingueFrasiTradotte As FdLingueFrasiTradotte
    Public Menu As FdMenu
    Public MenuDettaglio As FdMenuDettaglio
    Public MenuUI As FdMenuUI
    Public MenuUIClassi As FdMenuUIClassi
    Public MenuUIDettaglio As FdMenuUIDettaglio
    Public Packages As FdPackages
    Public PackagesDeploy As FdPackagesDeploy
    Public PackagesDeployDettaglio As FdPackagesDeployDettaglio
    Public PackagesDettaglio As FdPackagesDettaglio
    Public PackagesPermessiProgrammi As FdPackagesPermessiProgrammi
    Public PackagesProvenienzaDLLeEXE As FdPackagesProvenienzaDLLeEXE
    Public SearchXML As FdSearchXML
    Public SharePointEtichette As FdSharePointEtichette
    Public SharePointSiti As FdSharePointSiti
    Public SharePointSitiDettaglio As FdSharePointSitiDettaglio
    Public SharePointTabelle As FdSharePointTabelle
    Public SharePointTabelleDettaglio As FdSharePointTabelleDettaglio
    Public SharePointUtenti As FdSharePointUtenti
    Public SpoolFax As FdSpoolFax
    Public SpoolFaxDettaglio As FdSpoolFaxDettaglio
    Public SpoolGruppiStampanti As FdSpoolGruppiStampanti
    Public SpoolGruppiStampantiDettaglio As FdSpoolGruppiStampantiDettaglio
    Public SpoolMail As FdSpoolMail
    Public SpoolMailDettaglio As FdSpoolMailDettaglio
    Public SpoolMailRicevute As FdSpoolMailRicevute
    Public SpoolMailRicevuteGeneriche As FdSpoolMailRicevuteGeneriche
    Public SpoolMailRicevuteGenericheAllegati As FdSpoolMailRicevuteGenericheAllegati
    Public SpoolPopUp As FdSpoolPopUp
    Public SpoolServer As FdSpoolServer
    Public SpoolSharePoint As FdSpoolSharePoint
    Public SpoolStampanti As FdSpoolStampanti
    Public SpoolStampe As FdSpoolStampe
    Public SpoolStampeDettaglio As FdSpoolStampeDettaglio
    Public SpoolUtentiGruppiStampanti As FdSpoolUtentiGruppiStampanti
    Public Utenti As FdUtenti
    Public UtentiDettaglio As FdUtentiDettaglio
    Public UtentiDettaglioStatus As FdUtentiDettaglioStatus
    Public UtentiDettaglioTipoRecord As FdUtentiDettaglioTipoRecord
    Public UtentiStatus As FdUtentiStatus
    Public vwVellelioFilesBinary As FdvwVellelioFilesBinary
    Public vwLingue As FdvwLingue
    Public vwLingueFrasiItalianoCondensate As FdvwLingueFrasiItalianoCondensate
    Public vwLingueFrasiItalianoDaPackage As FdvwLingueFrasiItalianoDaPackage
    Public vwLingueFrasiTradotte As FdvwLingueFrasiTradotte
    Public vwMenuUI As FdvwMenuUI
    Public vwMenuUIClassi As FdvwMenuUIClassi
    Public vwMenuUIDettaglio As FdvwMenuUIDettaglio
    Public vwUtenti As FdvwUtenti
    Public vwUtentiDettaglio As FdvwUtentiDettaglio
    Public vwUtentiDettaglioStatus As FdvwUtentiDettaglioStatus
    Public vwUtentiDettaglioTipoRecord As FdvwUtentiDettaglioTipoRecord
    Public vwUtentiStatus As FdvwUtentiStatus

    Public Overridable Sub InitializeTables()
        '
        'CfgAmbientiDiEsecuzione
        '
        Me.CfgAmbientiDiEsecuzione = New SelveLia.DB.FdCfgAmbientiDiEsecuzione(Database, DataSet.CfgAmbientiDiEsecuzione)
        '
        'CfgAmbientiDiEsecuzione_MnemoniciDatabases
        '
        Me.CfgAmbientiDiEsecuzione_MnemoniciDatabases = New SelveLia.DB.FdCfgAmbientiDiEsecuzione_MnemoniciDatabases(Database, DataSet.CfgAmbientiDiEsecuzione_MnemoniciDatabases)
        '
        'CfgMnemoniciDatabases
        '
        Me.CfgMnemoniciDatabases = New SelveLia.DB.FdCfgMnemoniciDatabases(Database, DataSet.CfgMnemoniciDatabases)
        '
        'CfgNomiUtenti_AmbientiDiEsecuzione
        '
        Me.CfgNomiUtenti_AmbientiDiEsecuzione = New SelveLia.DB.FdCfgNomiUtenti_AmbientiDiEsecuzione(Database, DataSet.CfgNomiUtenti_AmbientiDiEsecuzione)
        '
        'CfgOwner
        '
        Me.CfgOwner = New SelveLia.DB.FdCfgOwner(Database, DataSet.CfgOwner)
        '
        'CfgUtilizziDatabases
        '
        Me.CfgUtilizziDatabases = New SelveLia.DB.FdCfgUtilizziDatabases(Database, DataSet.CfgUtilizziDatabases)
        '
        'VellelioComandiSQL
        '
        Me.VellelioComandiSQL = New SelveLia.DB.FdVellelioComandiSQL(Database, DataSet.VellelioComandiSQL)
        '
        'VellelioDataset
        '
        Me.VellelioDataset = New SelveLia.DB.FdVellelioDataset(Database, DataSet.VellelioDataset)
        '
        'VellelioDatasetDettaglio
        '
        Me.VellelioDatasetDettaglio = New SelveLia.DB.FdVellelioDatasetDettaglio(Database, DataSet.VellelioDatasetDettaglio)
        '
        'VellelioDescrizioni
        '
        Me.VellelioDescrizioni = New SelveLia.DB.FdVellelioDescrizioni(Database, DataSet.VellelioDescrizioni)
        '
        'VellelioFilesBinary
        '
        Me.VellelioFilesBinary = New SelveLia.DB.FdVellelioFilesBinary(Database, DataSet.VellelioFilesBinary)
        '
        'VellelioNodiGeografici
        '
        Me.VellelioNodiGeografici = New SelveLia.DB.FdVellelioNodiGeografici(Database, DataSet.VellelioNodiGeografici)
        '
        'VellelioNodoGeograficoLocale
        '
        Me.VellelioNodoGeograficoLocale = New SelveLia.DB.FdVellelioNodoGeograficoLocale(Database, DataSet.VellelioNodoGeograficoLocale)
        '
        'VellelioPackagesBinary
        '
        Me.VellelioPackagesBinary = New SelveLia.DB.FdVellelioPackagesBinary(Database, DataSet.VellelioPackagesBinary)
        '
        'VellelioPackagesBinaryDettaglio
        '
        Me.VellelioPackagesBinaryDettaglio = New SelveLia.DB.FdVellelioPackagesBinaryDettaglio(Database, DataSet.VellelioPackagesBinaryDettaglio)
        '
        'VellelioParametri
        '
        Me.VellelioParametri = New SelveLia.DB.FdVellelioParametri(Database, DataSet.VellelioParametri)
        '
        'VellelioReplica
        '
        Me.VellelioReplica = New SelveLia.DB.FdVellelioReplica(Database, DataSet.VellelioReplica)
        '
        'VellelioReplicaDettaglio
        '
        Me.VellelioReplicaDettaglio = New SelveLia.DB.FdVellelioReplicaDettaglio(Database, DataSet.VellelioReplicaDettaglio)
        '
        'VellelioReplicaSottoscrizioni
        '
        Me.VellelioReplicaSottoscrizioni = New SelveLia.DB.FdVellelioReplicaSottoscrizioni(Database, DataSet.VellelioReplicaSottoscrizioni)
        '
        'VellelioTabelle
        '
        Me.VellelioTabelle = New SelveLia.DB.FdVellelioTabelle(Database, DataSet.VellelioTabelle)
        '
        'VellelioTabelleDettaglio
        '
        Me.VellelioTabelleDettaglio = New SelveLia.DB.FdVellelioTabelleDettaglio(Database, DataSet.VellelioTabelleDettaglio)
        '
        'VellelioTabelleStorico
        '
        Me.VellelioTabelleStorico = New SelveLia.DB.FdVellelioTabelleStorico(Database, DataSet.VellelioTabelleStorico)
        '
        'VellelioVersione
        '
        Me.VellelioVersione = New SelveLia.DB.FdVellelioVersione(Database, DataSet.VellelioVersione)
        '
        'Ibutton
        '
        Me.Ibutton = New SelveLia.DB.FdIbutton(Database, DataSet.Ibutton)
        '
        'Lingue
        '
        Me.Lingue = New SelveLia.DB.FdLingue(Database, DataSet.Lingue)
        '
        'LingueFrasiItalianoCondensate
        '
        Me.LingueFrasiItalianoCondensate = New SelveLia.DB.FdLingueFrasiItalianoCondensate(Database, DataSet.LingueFrasiItalianoCondensate)
        '
        'LingueFrasiItalianoDaPackage
        '
        Me.LingueFrasiItalianoDaPackage = New SelveLia.DB.FdLingueFrasiItalianoDaPackage(Database, DataSet.LingueFrasiItalianoDaPackage)
        '
        'LingueFrasiTradotte
        '
        Me.LingueFrasiTradotte = New SelveLia.DB.FdLingueFrasiTradotte(Database, DataSet.LingueFrasiTradotte)
        '
        'Menu
        '
        Me.Menu = New SelveLia.DB.FdMenu(Database, DataSet.Menu)
        '
        'MenuDettaglio
        '
        Me.MenuDettaglio = New SelveLia.DB.FdMenuDettaglio(Database, DataSet.MenuDettaglio)
        '
        'MenuUI
        '
        Me.MenuUI = New SelveLia.DB.FdMenuUI(Database, DataSet.MenuUI)
        '
        'MenuUIClassi
        '
        Me.MenuUIClassi = New SelveLia.DB.FdMenuUIClassi(Database, DataSet.MenuUIClassi)
        '
        'MenuUIDettaglio
        '
        Me.MenuUIDettaglio = New SelveLia.DB.FdMenuUIDettaglio(Database, DataSet.MenuUIDettaglio)
        '
        'Packages
        '
        Me.Packages = New SelveLia.DB.FdPackages(Database, DataSet.Packages)
        '
        'PackagesDeploy
        '
        Me.PackagesDeploy = New SelveLia.DB.FdPackagesDeploy(Database, DataSet.PackagesDeploy)
        '
        'PackagesDeployDettaglio
        '
        Me.PackagesDeployDettaglio = New SelveLia.DB.FdPackagesDeployDettaglio(Database, DataSet.PackagesDeployDettaglio)
        '
        'PackagesDettaglio
        '
        Me.PackagesDettaglio = New SelveLia.DB.FdPackagesDettaglio(Database, DataSet.PackagesDettaglio)
        '
        'PackagesPermessiProgrammi
        '
        Me.PackagesPermessiProgrammi = New SelveLia.DB.FdPackagesPermessiProgrammi(Database, DataSet.PackagesPermessiProgrammi)
        '
        'PackagesProvenienzaDLLeEXE
        '
        Me.PackagesProvenienzaDLLeEXE = New SelveLia.DB.FdPackagesProvenienzaDLLeEXE(Database, DataSet.PackagesProvenienzaDLLeEXE)
        '
        'SearchXML
        '
        Me.SearchXML = New SelveLia.DB.FdSearchXML(Database, DataSet.SearchXML)
        '
        'SharePointEtichette
        '
        Me.SharePointEtichette = New SelveLia.DB.FdSharePointEtichette(Database, DataSet.SharePointEtichette)
        '
        'SharePointSiti
        '
        Me.SharePointSiti = New SelveLia.DB.FdSharePointSiti(Database, DataSet.SharePointSiti)
        '
        'SharePointSitiDettaglio
        '
        Me.SharePointSitiDettaglio = New SelveLia.DB.FdSharePointSitiDettaglio(Database, DataSet.SharePointSitiDettaglio)
        '
        'SharePointTabelle
        '
        Me.SharePointTabelle = New SelveLia.DB.FdSharePointTabelle(Database, DataSet.SharePointTabelle)
        '
        'SharePointTabelleDettaglio
        '
        Me.SharePointTabelleDettaglio = New SelveLia.DB.FdSharePointTabelleDettaglio(Database, DataSet.SharePointTabelleDettaglio)
        '
        'SharePointUtenti
        '
        Me.SharePointUtenti = New SelveLia.DB.FdSharePointUtenti(Database, DataSet.SharePointUtenti)
        '
        'SpoolFax
        '
        Me.SpoolFax = New SelveLia.DB.FdSpoolFax(Database, DataSet.SpoolFax)
        '
        'SpoolFaxDettaglio
        '
        Me.SpoolFaxDettaglio = New SelveLia.DB.FdSpoolFaxDettaglio(Database, DataSet.SpoolFaxDettaglio)
        '
        'SpoolGruppiStampanti
        '
        Me.SpoolGruppiStampanti = New SelveLia.DB.FdSpoolGruppiStampanti(Database, DataSet.SpoolGruppiStampanti)
        '
        'SpoolGruppiStampantiDettaglio
        '
        Me.SpoolGruppiStampantiDettaglio = New SelveLia.DB.FdSpoolGruppiStampantiDettaglio(Database, DataSet.SpoolGruppiStampantiDettaglio)
        '
        'SpoolMail
        '
        Me.SpoolMail = New SelveLia.DB.FdSpoolMail(Database, DataSet.SpoolMail)
        '
        'SpoolMailDettaglio
        '
        Me.SpoolMailDettaglio = New SelveLia.DB.FdSpoolMailDettaglio(Database, DataSet.SpoolMailDettaglio)
        '
        'SpoolMailRicevute
        '
        Me.SpoolMailRicevute = New SelveLia.DB.FdSpoolMailRicevute(Database, DataSet.SpoolMailRicevute)
        '
        'SpoolMailRicevuteGeneriche
        '
        Me.SpoolMailRicevuteGeneriche = New SelveLia.DB.FdSpoolMailRicevuteGeneriche(Database, DataSet.SpoolMailRicevuteGeneriche)
        '
        'SpoolMailRicevuteGenericheAllegati
        '
        Me.SpoolMailRicevuteGenericheAllegati = New SelveLia.DB.FdSpoolMailRicevuteGenericheAllegati(Database, DataSet.SpoolMailRicevuteGenericheAllegati)
        '
        'SpoolPopUp
        '
        Me.SpoolPopUp = New SelveLia.DB.FdSpoolPopUp(Database, DataSet.SpoolPopUp)
        '
        'SpoolServer
        '
        Me.SpoolServer = New SelveLia.DB.FdSpoolServer(Database, DataSet.SpoolServer)
        '
        'SpoolSharePoint
        '
        Me.SpoolSharePoint = New SelveLia.DB.FdSpoolSharePoint(Database, DataSet.SpoolSharePoint)
        '
        'SpoolStampanti
        '
        Me.SpoolStampanti = New SelveLia.DB.FdSpoolStampanti(Database, DataSet.SpoolStampanti)
        '
        'SpoolStampe
        '
        Me.SpoolStampe = New SelveLia.DB.FdSpoolStampe(Database, DataSet.SpoolStampe)
        '
        'SpoolStampeDettaglio
        '
        Me.SpoolStampeDettaglio = New SelveLia.DB.FdSpoolStampeDettaglio(Database, DataSet.SpoolStampeDettaglio)
        '
        'SpoolUtentiGruppiStampanti
        '
        Me.SpoolUtentiGruppiStampanti = New SelveLia.DB.FdSpoolUtentiGruppiStampanti(Database, DataSet.SpoolUtentiGruppiStampanti)
        '
        'Utenti
        '
        Me.Utenti = New SelveLia.DB.FdUtenti(Database, DataSet.Utenti)
        '
        'UtentiDettaglio
        '
        Me.UtentiDettaglio = New SelveLia.DB.FdUtentiDettaglio(Database, DataSet.UtentiDettaglio)
        '
        'UtentiDettaglioStatus
        '
        Me.UtentiDettaglioStatus = New SelveLia.DB.FdUtentiDettaglioStatus(Database, DataSet.UtentiDettaglioStatus)
        '
        'UtentiDettaglioTipoRecord
        '
        Me.UtentiDettaglioTipoRecord = New SelveLia.DB.FdUtentiDettaglioTipoRecord(Database, DataSet.UtentiDettaglioTipoRecord)
        '
        'UtentiStatus
        '
        Me.UtentiStatus = New SelveLia.DB.FdUtentiStatus(Database, DataSet.UtentiStatus)
        '
        'vwVellelioFilesBinary
        '
        Me.vwVellelioFilesBinary = New SelveLia.DB.FdvwVellelioFilesBinary(Database, DataSet.vwVellelioFilesBinary)
        '
        'vwLingue
        '
        Me.vwLingue = New SelveLia.DB.FdvwLingue(Database, DataSet.vwLingue)
        '
        'vwLingueFrasiItalianoCondensate
        '
        Me.vwLingueFrasiItalianoCondensate = New SelveLia.DB.FdvwLingueFrasiItalianoCondensate(Database, DataSet.vwLingueFrasiItalianoCondensate)
        '
        'vwLingueFrasiItalianoDaPackage
        '
        Me.vwLingueFrasiItalianoDaPackage = New SelveLia.DB.FdvwLingueFrasiItalianoDaPackage(Database, DataSet.vwLingueFrasiItalianoDaPackage)
        '
        'vwLingueFrasiTradotte
        '
        Me.vwLingueFrasiTradotte = New SelveLia.DB.FdvwLingueFrasiTradotte(Database, DataSet.vwLingueFrasiTradotte)
        '
        'vwMenuUI
        '
        Me.vwMenuUI = New SelveLia.DB.FdvwMenuUI(Database, DataSet.vwMenuUI)
        '
        'vwMenuUIClassi
        '
        Me.vwMenuUIClassi = New SelveLia.DB.FdvwMenuUIClassi(Database, DataSet.vwMenuUIClassi)
        '
        'vwMenuUIDettaglio
        '
        Me.vwMenuUIDettaglio = New SelveLia.DB.FdvwMenuUIDettaglio(Database, DataSet.vwMenuUIDettaglio)
        '
        'vwUtenti
        '
        Me.vwUtenti = New SelveLia.DB.FdvwUtenti(Database, DataSet.vwUtenti)
        '
        'vwUtentiDettaglio
        '
        Me.vwUtentiDettaglio = New SelveLia.DB.FdvwUtentiDettaglio(Database, DataSet.vwUtentiDettaglio)
        '
        'vwUtentiDettaglioStatus
        '
        Me.vwUtentiDettaglioStatus = New SelveLia.DB.FdvwUtentiDettaglioStatus(Database, DataSet.vwUtentiDettaglioStatus)
        '
        'vwUtentiDettaglioTipoRecord
        '
        Me.vwUtentiDettaglioTipoRecord = New SelveLia.DB.FdvwUtentiDettaglioTipoRecord(Database, DataSet.vwUtentiDettaglioTipoRecord)
        '
        'vwUtentiStatus
        '
        Me.vwUtentiStatus = New SelveLia.DB.FdvwUtentiStatus(Database, DataSet.vwUtentiStatus)

    End Sub

    Public Overridable Sub Initialize()
        Initialize(Vellelio.Env.FdEnv.EnterpriseDatabaseDefault.Name)
    End Sub

    Public Overridable Sub Initialize(ByVal databaseName As String)
        DataSet = New FdDataset()
        Database = New Vellelio.Data.FdDatabase(Vellelio.Env.FdEnv.GetEnterpriseDatabase(databaseName))

        InitializeTables()
    End Sub

    Public Overridable Sub InitializeWithConnectionString(ByVal connectionString As String)
        DataSet = New FdDataset()
        Database = New Vellelio.Data.FdDatabase(connectionString)

        InitializeTables()
    End Sub

    Public Overridable Sub InitializeWithConnectionString(ByVal connectionString As String, ByVal connectionType As Vellelio.Data.FdDatabase.ConnectionTypes)
        DataSet = New FdDataset()
        Database = New Vellelio.Data.FdDatabase(connectionString, connectionType)

        InitializeTables()
    End Sub

    Public Overridable Sub Commit()
        If Not CommitAllowed Then Vellelio.FdMsgBox.ErrorProgram("Poichè è stata richiamata la funzione 'GetDatasetArray' la commit del singolo dataset non è più ammessa (Usare la commit che ha come parametro l'array di Dataset)", True)
        Database.CommitMySelf(CType(DataSet, System.Data.DataSet))
    End Sub

End Class
