-- SelveLia: the system/configuration database of the Vellelio programs (part 016, SelveLia.DB).
-- SQL Server schema derived from the typed DataSet SelveLia.DB.FdDataset: one table per DataTable, with the
-- columns, types and NULLs of its DataColumns and the primary key of its adapter (FdXxx.Exists) in that
-- order (strings as varchar of their MaxLength, as 014's coherence check of the DataSet takes them); one view
-- per vw* DataTable, over the table of the same name. Followed by the rows the programs need to start.

CREATE TABLE [dbo].[CfgAmbientiDiEsecuzione] (
    [rowguid] uniqueidentifier NULL,
    [AmbienteDiEsecuzione] varchar(60) NOT NULL,
    [Descrizione] varchar(60) NOT NULL,
    [MostraInStatusBar] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_CfgAmbientiDiEsecuzione] PRIMARY KEY ([AmbienteDiEsecuzione])
)
GO

CREATE TABLE [dbo].[CfgAmbientiDiEsecuzione_MnemoniciDatabases] (
    [rowguid] uniqueidentifier NULL,
    [AmbienteDiEsecuzione] varchar(60) NOT NULL,
    [MnemonicoDatabase] varchar(60) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_CfgAmbientiDiEsecuzione_MnemoniciDatabases] PRIMARY KEY ([AmbienteDiEsecuzione], [MnemonicoDatabase])
)
GO

CREATE TABLE [dbo].[CfgMnemoniciDatabases] (
    [rowguid] uniqueidentifier NULL,
    [MnemonicoDatabase] varchar(60) NOT NULL,
    [Descrizione] varchar(60) NULL,
    [TipoConnessione] int NULL,
    [StringaDiConnessione] varchar(1000) NULL,
    [UtilizzoDatabase] varchar(60) NULL,
    [Attivo] bit NULL,
    [Aggiornabile] bit NULL,
    [Owner] varchar(30) NULL,
    [FormatoData] varchar(30) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_CfgMnemoniciDatabases] PRIMARY KEY ([MnemonicoDatabase])
)
GO

CREATE TABLE [dbo].[CfgNomiUtenti_AmbientiDiEsecuzione] (
    [rowguid] uniqueidentifier NULL,
    [NomeUtente] varchar(60) NOT NULL,
    [AmbienteDiEsecuzione] varchar(60) NOT NULL,
    [AmbienteDiEsecuzioneInUso] bit NULL,
    [Attivo] bit NULL,
    [SelezioneSoloDaMenu] bit NULL,
    [LoginAliasAmmesso] bit NULL,
    [CambioDiIdentitaAmmesso] bit NULL,
    [DeployMnemonicoDatabase] varchar(60) NULL,
    [NomeUtenteInUso] varchar(60) NULL,
    [NomeMenu] varchar(60) NULL,
    [WorkDate] datetime NULL,
    [WorkDateManual] bit NULL,
    [Lingua] varchar(30) NULL,
    [Personalita] varchar(30) NOT NULL,
    [FormatoData] varchar(30) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_CfgNomiUtenti_AmbientiDiEsecuzione] PRIMARY KEY ([NomeUtente], [AmbienteDiEsecuzione])
)
GO

CREATE TABLE [dbo].[CfgOwner] (
    [rowguid] uniqueidentifier NULL,
    [Owner] varchar(30) NOT NULL,
    [Descrizione] varchar(60) NOT NULL,
    [ServerUnit] varchar(60) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_CfgOwner] PRIMARY KEY ([Owner])
)
GO

CREATE TABLE [dbo].[CfgUtilizziDatabases] (
    [rowguid] uniqueidentifier NULL,
    [UtilizzoDatabase] varchar(60) NOT NULL,
    [Descrizione] varchar(60) NULL,
    [Path] varchar(300) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_CfgUtilizziDatabases] PRIMARY KEY ([UtilizzoDatabase])
)
GO

CREATE TABLE [dbo].[VellelioComandiSQL] (
    [rowguid] uniqueidentifier NULL,
    [Categoria] varchar(60) NOT NULL,
    [Nome] varchar(60) NOT NULL,
    [Deposito] int NOT NULL,
    [Postazione] varchar(60) NOT NULL,
    [Descrizione] varchar(60) NULL,
    [Comando] varchar(max) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioComandiSQL] PRIMARY KEY ([Categoria], [Nome], [Deposito], [Postazione])
)
GO

CREATE TABLE [dbo].[VellelioDataset] (
    [rowguid] uniqueidentifier NULL,
    [DataSet] varchar(60) NOT NULL,
    [ProgettoNome] varchar(60) NULL,
    [ProgettoPath] varchar(300) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioDataset] PRIMARY KEY ([DataSet])
)
GO

CREATE TABLE [dbo].[VellelioDatasetDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [DataSet] varchar(60) NOT NULL,
    [OggettoNome] varchar(60) NOT NULL,
    [OggettoTipo] varchar(60) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioDatasetDettaglio] PRIMARY KEY ([DataSet], [OggettoNome]),
    CONSTRAINT [FK_VellelioDatasetDettaglio_VellelioDataset] FOREIGN KEY ([DataSet]) REFERENCES [VellelioDataset] ([DataSet]) ON DELETE CASCADE
)
GO

CREATE TABLE [dbo].[VellelioDescrizioni] (
    [rowguid] uniqueidentifier NULL,
    [Categoria] varchar(60) NOT NULL,
    [Nome] varchar(60) NOT NULL,
    [Deposito] int NOT NULL,
    [Postazione] varchar(60) NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] varchar(60) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioDescrizioni] PRIMARY KEY ([Categoria], [Nome], [Deposito], [Postazione])
)
GO

CREATE TABLE [dbo].[VellelioFilesBinary] (
    [rowguid] uniqueidentifier NULL,
    [Categoria] varchar(60) NOT NULL,
    [Nome] varchar(60) NOT NULL,
    [Deposito] int NOT NULL,
    [Postazione] varchar(60) NOT NULL,
    [PathENomeFile] varchar(300) NOT NULL,
    [Dati] varbinary(max) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioFilesBinary] PRIMARY KEY ([Categoria], [Nome], [Deposito], [Postazione])
)
GO

CREATE TABLE [dbo].[VellelioNodiGeografici] (
    [rowguid] uniqueidentifier NULL,
    [NodoGeograficoCodice] int NOT NULL,
    [Descrizione] varchar(60) NOT NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioNodiGeografici] PRIMARY KEY ([NodoGeograficoCodice])
)
GO

CREATE TABLE [dbo].[VellelioNodoGeograficoLocale] (
    [Chiave] int NOT NULL,
    [NodoLocaleCodice] int NOT NULL,
    [Replica] bit NOT NULL,
    CONSTRAINT [PK_VellelioNodoGeograficoLocale] PRIMARY KEY ([Chiave])
)
GO

CREATE TABLE [dbo].[VellelioPackagesBinary] (
    [rowguid] uniqueidentifier NULL,
    [Utilizzo] varchar(60) NOT NULL,
    [Package] varchar(60) NOT NULL,
    [Versione] varchar(60) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioPackagesBinary] PRIMARY KEY ([Utilizzo], [Package])
)
GO

CREATE TABLE [dbo].[VellelioPackagesBinaryDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [Utilizzo] varchar(60) NOT NULL,
    [Package] varchar(60) NOT NULL,
    [Nome] varchar(60) NOT NULL,
    [Dati] varbinary(max) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioPackagesBinaryDettaglio] PRIMARY KEY ([Utilizzo], [Package], [Nome])
)
GO

CREATE TABLE [dbo].[VellelioParametri] (
    [rowguid] uniqueidentifier NULL,
    [Categoria] varchar(60) NOT NULL,
    [Parametro] varchar(60) NOT NULL,
    [Deposito] int NOT NULL,
    [Postazione] varchar(60) NOT NULL,
    [ValoreIntero] int NULL,
    [ValoreStringa] varchar(60) NULL,
    [ValoreData] datetime NULL,
    [ValoreDecimale] decimal(18, 4) NULL,
    [ValoreBooleano] bit NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioParametri] PRIMARY KEY ([Categoria], [Parametro], [Deposito], [Postazione])
)
GO

CREATE TABLE [dbo].[VellelioReplica] (
    [rowguid] uniqueidentifier NULL,
    [Pubblicazione] varchar(60) NOT NULL,
    [Descrizione] varchar(60) NULL,
    [IstanzaDiPubblicazione] varchar(60) NOT NULL,
    [IstanzaDiDistribuzione] varchar(60) NOT NULL,
    [DataBasePubblicazione] varchar(60) NOT NULL,
    [SnapshotUtenteNome] varchar(60) NOT NULL,
    [SnapshotUtentePassword] varchar(200) NOT NULL,
    [SottoscrittoriGruppoNome] varchar(60) NOT NULL,
    [FiltroPubblicazione] varchar(60) NULL,
    [FunzioniElenco] varchar(60) NULL,
    [UtenteNome] varchar(60) NULL,
    [UtentePassword] varchar(200) NULL,
    [Autenticazione] varchar(60) NOT NULL,
    [TipoDiPubblicazione] varchar(60) NOT NULL,
    [EseguiSincronizzazionePianificata] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioReplica] PRIMARY KEY ([Pubblicazione])
)
GO

CREATE TABLE [dbo].[VellelioReplicaDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [Pubblicazione] varchar(60) NOT NULL,
    [TabellaNome] varchar(60) NOT NULL,
    [Sequenza] int NULL,
    [DirezioneDiSincronizzazione] varchar(60) NOT NULL,
    [FiltroTabella] varchar(60) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioReplicaDettaglio] PRIMARY KEY ([Pubblicazione], [TabellaNome])
)
GO

CREATE TABLE [dbo].[VellelioReplicaSottoscrizioni] (
    [rowguid] uniqueidentifier NULL,
    [Nodo] int NOT NULL,
    [Pubblicazione] varchar(60) NOT NULL,
    [IstanzaDiSottoscrizione] varchar(60) NULL,
    [DatabaseSottoscrizione] varchar(60) NULL,
    [UtenteNome] varchar(60) NULL,
    [UtentePassword] varchar(200) NULL,
    [Autenticazione] varchar(60) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioReplicaSottoscrizioni] PRIMARY KEY ([Nodo], [Pubblicazione])
)
GO

CREATE TABLE [dbo].[VellelioTabelle] (
    [rowguid] uniqueidentifier NULL,
    [NomeTabellaOVista] varchar(60) NOT NULL,
    [Standard] bit NOT NULL,
    [Traduzione] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioTabelle] PRIMARY KEY ([NomeTabellaOVista])
)
GO

CREATE TABLE [dbo].[VellelioTabelleDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [NomeTabellaOVista] varchar(60) NOT NULL,
    [NomeColonna] varchar(60) NOT NULL,
    [Testo] varchar(max) NOT NULL,
    [Utilizzata] bit NOT NULL,
    [VisualizzataStandard] bit NOT NULL,
    [VisualizzataLunghezza] int NOT NULL,
    [VisualizzataSequenza] int NOT NULL,
    [RicercaStandard] bit NOT NULL,
    [RicercaSequenza] int NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioTabelleDettaglio] PRIMARY KEY ([NomeTabellaOVista], [NomeColonna])
)
GO

CREATE TABLE [dbo].[VellelioTabelleStorico] (
    [rowguid] uniqueidentifier NULL,
    [Tabella] varchar(60) NOT NULL,
    [ImpostaAutonodoAMenoUno] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioTabelleStorico] PRIMARY KEY ([Tabella])
)
GO

CREATE TABLE [dbo].[VellelioVersione] (
    [rowguid] uniqueidentifier NULL,
    [Chiave] int NOT NULL,
    [Versione] varchar(60) NOT NULL,
    [Modificato] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioVersione] PRIMARY KEY ([Chiave])
)
GO

CREATE TABLE [dbo].[Ibutton] (
    [rowguid] uniqueidentifier NULL,
    [ID] varchar(60) NOT NULL,
    [NomeUtente] varchar(60) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_Ibutton] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[Lingue] (
    [rowguid] uniqueidentifier NULL,
    [Lingua] varchar(30) NOT NULL,
    [Descrizione] varchar(60) NULL,
    [DescrizioneBase] varchar(60) NULL,
    [AntePerInesistente] varchar(60) NULL,
    [AntePerStringEmpty] varchar(60) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_Lingue] PRIMARY KEY ([Lingua])
)
GO

CREATE TABLE [dbo].[LingueFrasiItalianoCondensate] (
    [rowguid] uniqueidentifier NULL,
    [Progressivo] int NOT NULL,
    [Frase] varchar(max) NULL,
    [Obsoleto] bit NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_LingueFrasiItalianoCondensate] PRIMARY KEY ([Progressivo])
)
GO

CREATE TABLE [dbo].[LingueFrasiItalianoDaPackage] (
    [rowguid] uniqueidentifier NULL,
    [UtilizzoDatabase] varchar(60) NOT NULL,
    [Package] varchar(60) NOT NULL,
    [Solution] varchar(60) NOT NULL,
    [Progressivo] int NOT NULL,
    [Frase] varchar(max) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_LingueFrasiItalianoDaPackage] PRIMARY KEY ([UtilizzoDatabase], [Package], [Solution], [Progressivo])
)
GO

CREATE TABLE [dbo].[LingueFrasiTradotte] (
    [rowguid] uniqueidentifier NULL,
    [Lingua] varchar(30) NOT NULL,
    [Progressivo] int NOT NULL,
    [Frase] varchar(max) NOT NULL,
    [Traduzione] varchar(max) NOT NULL,
    [Automatico] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_LingueFrasiTradotte] PRIMARY KEY ([Lingua], [Progressivo])
)
GO

CREATE TABLE [dbo].[Menu] (
    [rowguid] uniqueidentifier NULL,
    [Menu] varchar(60) NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] varchar(60) NOT NULL,
    [Larghezza] int NULL,
    [Altezza] int NULL,
    [PosizioneTop] int NULL,
    [PosizioneLeft] int NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_Menu] PRIMARY KEY ([Menu])
)
GO

CREATE TABLE [dbo].[MenuDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [Menu] varchar(60) NOT NULL,
    [Progressivo] int NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] varchar(60) NOT NULL,
    [Utilizzo] varchar(60) NULL,
    [Package] varchar(60) NULL,
    [Applicazione] varchar(60) NOT NULL,
    [Parametri] varchar(60) NULL,
    [Vellelio] bit NOT NULL,
    [MultiInstance] bit NOT NULL,
    [PosizioneTop] int NOT NULL,
    [PosizioneLeft] int NOT NULL,
    [Larghezza] int NOT NULL,
    [Altezza] int NOT NULL,
    [ForeColor] int NULL,
    [BackColor] int NULL,
    [Font] varchar(60) NULL,
    [Size] decimal(18, 4) NULL,
    [Bold] bit NOT NULL,
    [Italic] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_MenuDettaglio] PRIMARY KEY ([Menu], [Progressivo])
)
GO

CREATE TABLE [dbo].[MenuUI] (
    [rowguid] uniqueidentifier NULL,
    [Pannello] varchar(60) NOT NULL,
    [Descrizione] varchar(60) NULL,
    [Proprieta] varchar(max) NULL,
    [InModifica] bit NOT NULL,
    [Startup] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_MenuUI] PRIMARY KEY ([Pannello])
)
GO

CREATE TABLE [dbo].[MenuUIClassi] (
    [rowguid] uniqueidentifier NULL,
    [Classe] varchar(60) NOT NULL,
    [TipoBase] varchar(60) NULL,
    [Proprieta] varchar(max) NULL,
    [ImmagineToolBox] varbinary(max) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_MenuUIClassi] PRIMARY KEY ([Classe])
)
GO

CREATE TABLE [dbo].[MenuUIDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [Pannello] varchar(60) NOT NULL,
    [Progressivo] int NOT NULL,
    [Classe] varchar(60) NULL,
    [Proprieta] varchar(max) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_MenuUIDettaglio] PRIMARY KEY ([Pannello], [Progressivo])
)
GO

CREATE TABLE [dbo].[Packages] (
    [rowguid] uniqueidentifier NULL,
    [UtilizzoDatabase] varchar(60) NOT NULL,
    [Package] varchar(60) NOT NULL,
    [SequenzaUtilizzo] int NOT NULL,
    [SequenzaPackage] int NOT NULL,
    [Path] varchar(300) NOT NULL,
    [Eseguibile] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_Packages] PRIMARY KEY ([UtilizzoDatabase], [Package])
)
GO

CREATE TABLE [dbo].[PackagesDeploy] (
    [rowguid] uniqueidentifier NULL,
    [Utilizzo] varchar(60) NOT NULL,
    [Package] varchar(60) NOT NULL,
    [ProvenienzaPath] varchar(300) NOT NULL,
    [PathCache] varchar(300) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_PackagesDeploy] PRIMARY KEY ([Utilizzo], [Package])
)
GO

CREATE TABLE [dbo].[PackagesDeployDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [Utilizzo] varchar(60) NOT NULL,
    [Package] varchar(60) NOT NULL,
    [MnemonicoDatabase] varchar(60) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_PackagesDeployDettaglio] PRIMARY KEY ([Utilizzo], [Package], [MnemonicoDatabase])
)
GO

CREATE TABLE [dbo].[PackagesDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [UtilizzoDatabase] varchar(60) NOT NULL,
    [Package] varchar(60) NOT NULL,
    [Progressivo] int NOT NULL,
    [Sequenza] int NULL,
    [Path] varchar(300) NULL,
    [Solution] varchar(60) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_PackagesDettaglio] PRIMARY KEY ([UtilizzoDatabase], [Package], [Progressivo])
)
GO

CREATE TABLE [dbo].[PackagesPermessiProgrammi] (
    [rowguid] uniqueidentifier NULL,
    [Applicazione] varchar(60) NOT NULL,
    [Utente] varchar(60) NOT NULL,
    [Permetti] bit NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_PackagesPermessiProgrammi] PRIMARY KEY ([Applicazione], [Utente])
)
GO

CREATE TABLE [dbo].[PackagesProvenienzaDLLeEXE] (
    [rowguid] uniqueidentifier NULL,
    [Packages] varchar(60) NOT NULL,
    [Nome] varchar(60) NOT NULL,
    [Path] varchar(300) NOT NULL,
    [Controllare] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_PackagesProvenienzaDLLeEXE] PRIMARY KEY ([Packages], [Nome])
)
GO

CREATE TABLE [dbo].[SearchXML] (
    [rowguid] uniqueidentifier NULL,
    [Utente] varchar(60) NOT NULL,
    [UtilizzoDatabase] varchar(60) NOT NULL,
    [NomeTabella] varchar(60) NOT NULL,
    [Contesto] varchar(60) NOT NULL,
    [Dati] varchar(max) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SearchXML] PRIMARY KEY ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto])
)
GO

CREATE TABLE [dbo].[SharePointEtichette] (
    [rowguid] uniqueidentifier NULL,
    [Tick] decimal(20, 0) NOT NULL,
    [AmbienteDiEsecuzione] varchar(60) NOT NULL,
    [Tabella] varchar(60) NOT NULL,
    [Cartella] varchar(60) NOT NULL,
    [Serie] varchar(60) NOT NULL,
    [Numero] varchar(60) NOT NULL,
    [Parametri] varchar(max) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SharePointEtichette] PRIMARY KEY ([Tick])
)
GO

CREATE TABLE [dbo].[SharePointSiti] (
    [rowguid] uniqueidentifier NULL,
    [Sito] varchar(60) NOT NULL,
    [AmbienteDiEsecuzione] varchar(60) NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] varchar(60) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SharePointSiti] PRIMARY KEY ([Sito], [AmbienteDiEsecuzione])
)
GO

CREATE TABLE [dbo].[SharePointSitiDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [Sito] varchar(60) NOT NULL,
    [AmbienteDiEsecuzione] varchar(60) NOT NULL,
    [Tabella] varchar(60) NOT NULL,
    [Sequenza] int NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SharePointSitiDettaglio] PRIMARY KEY ([Sito], [AmbienteDiEsecuzione], [Tabella])
)
GO

CREATE TABLE [dbo].[SharePointTabelle] (
    [rowguid] uniqueidentifier NULL,
    [Tabella] varchar(60) NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] varchar(60) NOT NULL,
    [VisualizzaInQuickLaunch] bit NOT NULL,
    [VersioniGestione] bit NOT NULL,
    [VisualizzazioneNumeroColonne] int NOT NULL,
    [EtichettaLarghezza] int NOT NULL,
    [BoxLarghezza] int NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SharePointTabelle] PRIMARY KEY ([Tabella])
)
GO

CREATE TABLE [dbo].[SharePointTabelleDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [Tabella] varchar(60) NOT NULL,
    [Progressivo] int NOT NULL,
    [Sequenza] int NULL,
    [Nome] varchar(60) NOT NULL,
    [Tipo] varchar(30) NOT NULL,
    [Descrizione] varchar(60) NOT NULL,
    [Richiesto] bit NOT NULL,
    [InDefaultView] bit NOT NULL,
    [TextLunghezzaMassima] int NOT NULL,
    [TextDefault] varchar(60) NOT NULL,
    [NumberValoreMinimo] decimal(18, 4) NOT NULL,
    [NumberValoreMassimo] decimal(18, 4) NOT NULL,
    [NumberDecimaliNumero] int NOT NULL,
    [NumberDefault] decimal(18, 4) NOT NULL,
    [DateTimeSoloData] bit NOT NULL,
    [DateTimeDefault] datetime NOT NULL,
    [BooleanDefault] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SharePointTabelleDettaglio] PRIMARY KEY ([Tabella], [Progressivo])
)
GO

CREATE TABLE [dbo].[SharePointUtenti] (
    [rowguid] uniqueidentifier NULL,
    [NomeUtente] varchar(60) NOT NULL,
    [AutomaticoUtente] varchar(60) NULL,
    [AutomaticoPassword] varchar(200) NULL,
    [AutomaticoDominio] varchar(60) NULL,
    [ManualeUtente] varchar(60) NULL,
    [ManualePassword] varchar(200) NULL,
    [ManualeDominio] varchar(60) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SharePointUtenti] PRIMARY KEY ([NomeUtente])
)
GO

CREATE TABLE [dbo].[SpoolFax] (
    [rowguid] uniqueidentifier NULL,
    [ID] decimal(20, 0) NOT NULL,
    [ServerSpool] varchar(60) NOT NULL,
    [Utente] varchar(60) NULL,
    [DataOraEseguiIlAlle] datetime NULL,
    [DataOraAccodatoIlAlle] datetime NULL,
    [DataOraInviatoIlAlle] datetime NULL,
    [Popup] bit NULL,
    [PopupNotificatoAlle] datetime NULL,
    [PopupColore] varchar(30) NULL,
    [PopupTitolo] varchar(100) NULL,
    [PopupOggetto] varchar(200) NULL,
    [PopupTesto] varchar(600) NULL,
    [PopupChiusuraManuale] bit NULL,
    [FaxServerNome] varchar(30) NULL,
    [FaxCopertina] varchar(300) NULL,
    [FaxNomeDocumento] varchar(200) NULL,
    [FaxDestinatarioNome] varchar(200) NULL,
    [FaxDestinatarioNumeroFax] varchar(30) NULL,
    [FaxMittenteNome] varchar(60) NULL,
    [FaxMittenteNumeroFax] varchar(30) NULL,
    [FaxMittenteSocieta] varchar(60) NULL,
    [FaxMittenteIndirizzo] varchar(200) NULL,
    [FaxMittenteTitolo] varchar(60) NULL,
    [FaxMittenteReparto] varchar(60) NULL,
    [FaxMittenteUfficio] varchar(60) NULL,
    [FaxMittenteTelefonoAbitazione] varchar(30) NULL,
    [FaxMittenteTelefonoUfficio] varchar(30) NULL,
    [FaxMittenteEMail] varchar(200) NULL,
    [FaxMessaggioNota] varchar(4000) NULL,
    [FaxMessaggioOggetto] varchar(200) NULL,
    [FaxInvioEsito] varchar(600) NULL,
    [RispostaAmbiente] varchar(30) NULL,
    [RispostaUtilizzo] varchar(30) NULL,
    [RispostaNomeTabella] varchar(200) NULL,
    [RispostaNomeCampoChiave1] varchar(200) NULL,
    [RispostaNomeCampoChiave2] varchar(200) NULL,
    [RispostaNomeCampoChiave3] varchar(200) NULL,
    [RispostaNomeCampoChiave4] varchar(200) NULL,
    [RispostaNomeCampoChiave5] varchar(200) NULL,
    [RispostaNomeCampoChiave6] varchar(200) NULL,
    [RispostaNomeCampoChiave7] varchar(200) NULL,
    [RispostaNomeCampoChiave8] varchar(200) NULL,
    [RispostaValoreCampoChiave1] varchar(200) NULL,
    [RispostaValoreCampoChiave2] varchar(200) NULL,
    [RispostaValoreCampoChiave3] varchar(200) NULL,
    [RispostaValoreCampoChiave4] varchar(200) NULL,
    [RispostaValoreCampoChiave5] varchar(200) NULL,
    [RispostaValoreCampoChiave6] varchar(200) NULL,
    [RispostaValoreCampoChiave7] varchar(200) NULL,
    [RispostaValoreCampoChiave8] varchar(200) NULL,
    [RispostaNomeCampoStringa] varchar(200) NULL,
    [RispostaNomeCampoDecimale] varchar(200) NULL,
    [RispostaNomeCampoIntero] varchar(200) NULL,
    [RispostaNomeCampoData] varchar(200) NULL,
    [RispostaNomeCampoBooleano] varchar(200) NULL,
    [RispostaNomeCampoNote] varchar(200) NULL,
    [RispostaValoreCampoStringa] varchar(600) NULL,
    [RispostaValoreCampoDecimale] decimal(18, 4) NULL,
    [RispostaValoreCampoIntero] int NULL,
    [RispostaValoreCampoData] datetime NULL,
    [RispostaValoreCampoBooleano] bit NULL,
    [RispostaValoreCampoNote] varchar(600) NULL,
    [RispostaNomeCampoRispostaAvvenutaDataOra] varchar(200) NULL,
    [RispostaNomeCampoRispostaElaborataDataOra] varchar(200) NULL,
    [RispostaNomeCampoRispostaUtente] varchar(200) NULL,
    [RispostaNomeCampoAvvenutaDataOra] varchar(200) NULL,
    [RispostaNomeCampoElaborataDataOra] varchar(200) NULL,
    [RispostaAvvenutaDataOra] datetime NULL,
    [RispostaElaborataDataOra] datetime NULL,
    [RispostaAggiornamentoEsito] varchar(8000) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolFax] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[SpoolFaxDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [ID] decimal(20, 0) NOT NULL,
    [Progressivo] int NOT NULL,
    [Copertina] bit NULL,
    [PathENomeOriginale] varchar(300) NULL,
    [Dati] varbinary(max) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolFaxDettaglio] PRIMARY KEY ([ID], [Progressivo])
)
GO

CREATE TABLE [dbo].[SpoolGruppiStampanti] (
    [rowguid] uniqueidentifier NULL,
    [Gruppo] varchar(60) NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] varchar(60) NULL,
    [Attivo] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolGruppiStampanti] PRIMARY KEY ([Gruppo])
)
GO

CREATE TABLE [dbo].[SpoolGruppiStampantiDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [Gruppo] varchar(60) NOT NULL,
    [Server] varchar(60) NOT NULL,
    [Stampante] varchar(60) NOT NULL,
    [Sequenza] int NULL,
    [Attivo] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolGruppiStampantiDettaglio] PRIMARY KEY ([Gruppo], [Server], [Stampante])
)
GO

CREATE TABLE [dbo].[SpoolMail] (
    [rowguid] uniqueidentifier NULL,
    [ID] decimal(20, 0) NOT NULL,
    [ServerSpool] varchar(60) NOT NULL,
    [Utente] varchar(60) NULL,
    [DataOraEseguiIlAlle] datetime NULL,
    [DataOraAccodatoIlAlle] datetime NULL,
    [DataOraInviatoIlAlle] datetime NULL,
    [Popup] bit NULL,
    [PopupNotificatoAlle] datetime NULL,
    [PopupColore] varchar(30) NULL,
    [PopupTitolo] varchar(100) NULL,
    [PopupOggetto] varchar(200) NULL,
    [PopupTesto] varchar(600) NULL,
    [PopupChiusuraManuale] bit NULL,
    [MailServerNome] varchar(60) NULL,
    [MailAutenticazioneTipo] varchar(30) NULL,
    [MailUtente] varchar(200) NULL,
    [MailPassword] varchar(200) NULL,
    [MailBox] varchar(200) NULL,
    [MailMittente] varchar(200) NULL,
    [MailDestinatario] varchar(60) NULL,
    [MailCC] varchar(60) NULL,
    [MailBCC] varchar(60) NULL,
    [MailOggetto] varchar(200) NULL,
    [MailTesto] varchar(2000) NULL,
    [MailInvioEsito] varchar(60) NULL,
    [RispostaAmbiente] varchar(30) NULL,
    [RispostaUtilizzo] varchar(30) NULL,
    [RispostaNomeTabella] varchar(200) NULL,
    [RispostaNomeCampoChiave1] varchar(200) NULL,
    [RispostaNomeCampoChiave2] varchar(200) NULL,
    [RispostaNomeCampoChiave3] varchar(200) NULL,
    [RispostaNomeCampoChiave4] varchar(200) NULL,
    [RispostaNomeCampoChiave5] varchar(200) NULL,
    [RispostaNomeCampoChiave6] varchar(200) NULL,
    [RispostaNomeCampoChiave7] varchar(200) NULL,
    [RispostaNomeCampoChiave8] varchar(200) NULL,
    [RispostaValoreCampoChiave1] varchar(200) NULL,
    [RispostaValoreCampoChiave2] varchar(200) NULL,
    [RispostaValoreCampoChiave3] varchar(200) NULL,
    [RispostaValoreCampoChiave4] varchar(200) NULL,
    [RispostaValoreCampoChiave5] varchar(200) NULL,
    [RispostaValoreCampoChiave6] varchar(200) NULL,
    [RispostaValoreCampoChiave7] varchar(200) NULL,
    [RispostaValoreCampoChiave8] varchar(200) NULL,
    [RispostaNomeCampoStringa] varchar(200) NULL,
    [RispostaNomeCampoDecimale] varchar(200) NULL,
    [RispostaNomeCampoIntero] varchar(200) NULL,
    [RispostaNomeCampoData] varchar(200) NULL,
    [RispostaNomeCampoBooleano] varchar(200) NULL,
    [RispostaNomeCampoNote] varchar(200) NULL,
    [RispostaValoreCampoStringa] varchar(600) NULL,
    [RispostaValoreCampoDecimale] decimal(18, 4) NULL,
    [RispostaValoreCampoIntero] int NULL,
    [RispostaValoreCampoData] datetime NULL,
    [RispostaValoreCampoBooleano] bit NULL,
    [RispostaValoreCampoNote] varchar(600) NULL,
    [RispostaNomeCampoRispostaAvvenutaDataOra] varchar(200) NULL,
    [RispostaNomeCampoRispostaElaborataDataOra] varchar(200) NULL,
    [RispostaNomeCampoRispostaUtente] varchar(200) NULL,
    [RispostaValoreCampoRispostaAvvenutaDataOra] datetime NULL,
    [RispostaValoreCampoRispostaElaborataDataOra] datetime NULL,
    [RispostaValoreCampoRispostaUtente] varchar(60) NULL,
    [RispostaAvvenutaDataOra] datetime NULL,
    [RispostaElaborataDataOra] datetime NULL,
    [RispostaAggiornamentoEsito] varchar(8000) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolMail] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[SpoolMailDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [ID] decimal(20, 0) NOT NULL,
    [Progressivo] int NOT NULL,
    [PathENomeOriginale] varchar(300) NULL,
    [Dati] varbinary(max) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolMailDettaglio] PRIMARY KEY ([ID], [Progressivo])
)
GO

CREATE TABLE [dbo].[SpoolMailRicevute] (
    [rowguid] uniqueidentifier NULL,
    [ID] decimal(20, 0) NOT NULL,
    [ServerNome] varchar(60) NOT NULL,
    [Utente] varchar(60) NOT NULL,
    [Mittente] varchar(60) NOT NULL,
    [Destinatario] varchar(60) NOT NULL,
    [Soggetto] varchar(60) NULL,
    [Testo] varchar(max) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolMailRicevute] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[SpoolMailRicevuteGeneriche] (
    [rowguid] uniqueidentifier NULL,
    [ID] decimal(20, 0) NOT NULL,
    [Tipologia] varchar(60) NOT NULL,
    [ServerNome] varchar(60) NOT NULL,
    [Utente] varchar(60) NOT NULL,
    [Mittente] varchar(60) NOT NULL,
    [Destinatario] varchar(60) NOT NULL,
    [Soggetto] varchar(60) NULL,
    [Testo] varchar(max) NULL,
    [MailInBytes] varbinary(max) NULL,
    [Status] varchar(30) NOT NULL,
    [UtenteProcessato] varchar(60) NULL,
    [DataProcessato] datetime NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolMailRicevuteGeneriche] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[SpoolMailRicevuteGenericheAllegati] (
    [rowguid] uniqueidentifier NULL,
    [ID] decimal(20, 0) NOT NULL,
    [Progressivo] int NOT NULL,
    [NomeOriginale] varchar(60) NULL,
    [AllegatoInBytes] varbinary(max) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolMailRicevuteGenericheAllegati] PRIMARY KEY ([ID], [Progressivo])
)
GO

CREATE TABLE [dbo].[SpoolPopUp] (
    [rowguid] uniqueidentifier NULL,
    [ID] decimal(20, 0) NOT NULL,
    [Destinatario] varchar(60) NULL,
    [Mittente] varchar(60) NULL,
    [Titolo] varchar(60) NULL,
    [Oggetto] varchar(60) NULL,
    [Testo] varchar(max) NULL,
    [Colore] varchar(60) NULL,
    [Inviato] datetime NULL,
    [RispostaAbilitata] bit NULL,
    [ChiusuraManuale] bit NULL,
    [ProcessoPrecedenteKill] bit NULL,
    [MovimentoMillisecondi] int NULL,
    [PausaMillisecondi] int NULL,
    [Ricevuto] datetime NULL,
    [ChiusoManualmente] bit NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolPopUp] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[SpoolServer] (
    [rowguid] uniqueidentifier NULL,
    [Server] varchar(60) NOT NULL,
    [Sequenza] int NULL,
    [OperativitaTipo] varchar(200) NOT NULL,
    [PulsazioniIntervalloMillisecondi] int NOT NULL,
    [AdobeReaderPath] varchar(300) NOT NULL,
    [PopUpPulsazioni] int NOT NULL,
    [PopUpGestoreNome] varchar(30) NOT NULL,
    [PopUpMovimentoMillisecondi] int NOT NULL,
    [PopUpPausaMillisecondi] int NOT NULL,
    [MailInvioPulsazioni] int NOT NULL,
    [MailInviatiCheckPulsazioni] int NOT NULL,
    [MailRisposteCheckPulsazioni] int NOT NULL,
    [MailServerTipo] varchar(60) NOT NULL,
    [MailServerNomePop3] varchar(200) NOT NULL,
    [MailServerPortaPop3] int NOT NULL,
    [MailServerNomeSmtp] varchar(200) NOT NULL,
    [MailServerPortaSmtp] int NOT NULL,
    [MailAutenticazioneTipo] varchar(30) NOT NULL,
    [MailServerIndirizzo] varchar(200) NOT NULL,
    [MailServerDatabase] varchar(200) NOT NULL,
    [MailBox] varchar(200) NOT NULL,
    [MailUtente] varchar(200) NOT NULL,
    [MailPassword] varchar(200) NOT NULL,
    [MailMittente] varchar(200) NOT NULL,
    [MailOggetto] varchar(200) NOT NULL,
    [MailTesto] varchar(2000) NOT NULL,
    [MailInvioUltimaEsecuzioneDataOra] datetime NULL,
    [MailRispostaUltimaEsecuzioneDataOra] datetime NULL,
    [FaxServerTipo] varchar(60) NOT NULL,
    [FaxServerNome] varchar(30) NOT NULL,
    [FaxCopertina] varchar(300) NOT NULL,
    [FaxMittenteNome] varchar(60) NOT NULL,
    [FaxMittenteNumeroFax] varchar(60) NOT NULL,
    [FaxMittenteSocieta] varchar(60) NOT NULL,
    [FaxMittenteIndirizzo] varchar(200) NOT NULL,
    [FaxMittenteTitolo] varchar(60) NOT NULL,
    [FaxMittenteReparto] varchar(60) NOT NULL,
    [FaxMittenteUfficio] varchar(60) NOT NULL,
    [FaxMittenteTelefonoAbitazione] varchar(60) NOT NULL,
    [FaxMittenteTelefonoUfficio] varchar(60) NOT NULL,
    [FaxMittenteEMail] varchar(200) NOT NULL,
    [FaxMessaggioNota] varchar(4000) NOT NULL,
    [FaxMessaggioOggetto] varchar(200) NOT NULL,
    [FaxInvioPulsazioni] int NOT NULL,
    [FaxInviatiCheckPulsazioni] int NOT NULL,
    [FaxProcessiDaChiudere] varchar(600) NOT NULL,
    [FaxInattivitaProcessKillPulsazioni] int NOT NULL,
    [FaxInvioUltimaEsecuzioneDataOra] datetime NULL,
    [StampaServerTipo] varchar(60) NOT NULL,
    [StampaServerNome] varchar(30) NOT NULL,
    [StampaInvioPulsazioni] int NOT NULL,
    [StampaInvioUltimaEsecuzioneDataOra] datetime NULL,
    [Attivo] bit NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolServer] PRIMARY KEY ([Server])
)
GO

CREATE TABLE [dbo].[SpoolSharePoint] (
    [rowguid] uniqueidentifier NULL,
    [AmbienteDiEsecuzione] varchar(60) NOT NULL,
    [Tabella] varchar(60) NOT NULL,
    [Cartella] varchar(60) NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] varchar(60) NULL,
    [Sito] varchar(60) NULL,
    [NomeUtente] varchar(60) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolSharePoint] PRIMARY KEY ([AmbienteDiEsecuzione], [Tabella], [Cartella])
)
GO

CREATE TABLE [dbo].[SpoolStampanti] (
    [rowguid] uniqueidentifier NULL,
    [Server] varchar(60) NOT NULL,
    [Stampante] varchar(60) NOT NULL,
    [Tipo] varchar(30) NULL,
    [Descrizione] varchar(60) NULL,
    [Attiva] bit NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolStampanti] PRIMARY KEY ([Server], [Stampante])
)
GO

CREATE TABLE [dbo].[SpoolStampe] (
    [rowguid] uniqueidentifier NULL,
    [ID] decimal(20, 0) NOT NULL,
    [Server] varchar(60) NOT NULL,
    [Stampante] varchar(60) NOT NULL,
    [EseguiILAlle] datetime NULL,
    [EseguitoILAlle] datetime NULL,
    [PopupNotificato] datetime NULL,
    [PopupColore] varchar(30) NULL,
    [PopupTitolo] varchar(100) NULL,
    [PopupIntestazione] varchar(60) NULL,
    [PopupDescrizione] varchar(60) NULL,
    [CopieNumero] int NULL,
    [Orientamento] varchar(60) NULL,
    [FronteRetro] bit NULL,
    [Descrizione] varchar(60) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolStampe] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[SpoolStampeDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [ID] decimal(20, 0) NOT NULL,
    [Progressivo] int NOT NULL,
    [PathENomeOriginale] varchar(300) NULL,
    [Dati] varbinary(max) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolStampeDettaglio] PRIMARY KEY ([ID], [Progressivo])
)
GO

CREATE TABLE [dbo].[SpoolUtentiGruppiStampanti] (
    [rowguid] uniqueidentifier NULL,
    [Utente] varchar(60) NOT NULL,
    [Gruppo] varchar(60) NOT NULL,
    [Attivo] bit NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_SpoolUtentiGruppiStampanti] PRIMARY KEY ([Utente], [Gruppo])
)
GO

CREATE TABLE [dbo].[Utenti] (
    [rowguid] uniqueidentifier NULL,
    [Utente] varchar(60) NOT NULL,
    [Status] varchar(30) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_Utenti] PRIMARY KEY ([Utente])
)
GO

CREATE TABLE [dbo].[UtentiDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [Utente] varchar(60) NOT NULL,
    [Progressivo] int NOT NULL,
    [Sequenza] int NULL,
    [DettaglioTipoRecord] varchar(60) NOT NULL,
    [Dato] varchar(60) NULL,
    [Note] varchar(max) NULL,
    [Status] varchar(30) NOT NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_UtentiDettaglio] PRIMARY KEY ([Utente], [Progressivo])
)
GO

CREATE TABLE [dbo].[UtentiDettaglioStatus] (
    [rowguid] uniqueidentifier NULL,
    [Status] varchar(30) NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] varchar(60) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_UtentiDettaglioStatus] PRIMARY KEY ([Status])
)
GO

CREATE TABLE [dbo].[UtentiDettaglioTipoRecord] (
    [rowguid] uniqueidentifier NULL,
    [DettaglioTipoRecord] varchar(60) NOT NULL,
    [Sequenza] int NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_UtentiDettaglioTipoRecord] PRIMARY KEY ([DettaglioTipoRecord])
)
GO

CREATE TABLE [dbo].[UtentiStatus] (
    [rowguid] uniqueidentifier NULL,
    [Status] varchar(30) NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] varchar(60) NULL,
    [UtenteCreazione] varchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] varchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_UtentiStatus] PRIMARY KEY ([Status])
)
GO

CREATE VIEW [dbo].[vwVellelioFilesBinary]
AS
SELECT
    x.[Categoria],
    x.[Nome],
    x.[Deposito],
    x.[Postazione],
    x.[PathENomeFile],
    x.[Dati],
    x.[UtenteCreazione],
    x.[DataCreazione],
    x.[UtenteModifica],
    x.[DataModifica]
FROM [VellelioFilesBinary] x
GO

CREATE VIEW [dbo].[vwLingue]
AS
SELECT
    x.[Lingua],
    x.[Descrizione],
    x.[DescrizioneBase],
    x.[AntePerInesistente],
    x.[AntePerStringEmpty],
    x.[UtenteCreazione],
    x.[DataCreazione],
    x.[UtenteModifica],
    x.[DataModifica]
FROM [Lingue] x
GO

CREATE VIEW [dbo].[vwLingueFrasiItalianoCondensate]
AS
SELECT
    x.[Progressivo],
    x.[Frase],
    x.[Obsoleto],
    x.[UtenteCreazione],
    x.[DataCreazione],
    x.[UtenteModifica],
    x.[DataModifica]
FROM [LingueFrasiItalianoCondensate] x
GO

CREATE VIEW [dbo].[vwLingueFrasiItalianoDaPackage]
AS
SELECT
    x.[UtilizzoDatabase],
    x.[Package],
    x.[Solution],
    x.[Progressivo],
    x.[Frase],
    x.[UtenteCreazione],
    x.[DataCreazione],
    x.[UtenteModifica],
    x.[DataModifica]
FROM [LingueFrasiItalianoDaPackage] x
GO

CREATE VIEW [dbo].[vwLingueFrasiTradotte]
AS
SELECT
    x.[Lingua],
    x.[Progressivo],
    x.[Frase],
    x.[Traduzione],
    x.[Automatico],
    x.[UtenteCreazione],
    x.[DataCreazione],
    x.[UtenteModifica],
    x.[DataModifica]
FROM [LingueFrasiTradotte] x
GO

CREATE VIEW [dbo].[vwMenuUI]
AS
SELECT
    x.[Pannello],
    x.[Descrizione],
    x.[Proprieta],
    x.[InModifica],
    x.[Startup],
    x.[UtenteCreazione],
    x.[DataCreazione],
    x.[UtenteModifica],
    x.[DataModifica]
FROM [MenuUI] x
GO

CREATE VIEW [dbo].[vwMenuUIClassi]
AS
SELECT
    x.[Classe],
    x.[TipoBase],
    x.[Proprieta],
    x.[ImmagineToolBox],
    x.[UtenteCreazione],
    x.[DataCreazione],
    x.[UtenteModifica],
    x.[DataModifica]
FROM [MenuUIClassi] x
GO

CREATE VIEW [dbo].[vwMenuUIDettaglio]
AS
SELECT
    x.[Pannello],
    x.[Progressivo],
    x.[Classe],
    x.[Proprieta],
    x.[UtenteCreazione],
    x.[DataCreazione],
    x.[UtenteModifica],
    x.[DataModifica]
FROM [MenuUIDettaglio] x
GO

CREATE VIEW [dbo].[vwUtenti]
AS
SELECT
    x.[Utente],
    x.[Status],
    x.[UtenteCreazione],
    x.[DataCreazione],
    x.[UtenteModifica],
    x.[DataModifica]
FROM [Utenti] x
GO

CREATE VIEW [dbo].[vwUtentiDettaglio]
AS
SELECT
    x.[Utente],
    x.[Progressivo],
    x.[Sequenza],
    x.[DettaglioTipoRecord],
    x.[Dato],
    x.[Note],
    x.[Status],
    x.[UtenteCreazione],
    x.[DataCreazione],
    x.[UtenteModifica],
    x.[DataModifica]
FROM [UtentiDettaglio] x
GO

CREATE VIEW [dbo].[vwUtentiDettaglioStatus]
AS
SELECT
    x.[Status],
    x.[Sequenza],
    x.[Descrizione],
    x.[UtenteCreazione],
    x.[DataCreazione],
    x.[UtenteModifica],
    x.[DataModifica]
FROM [UtentiDettaglioStatus] x
GO

CREATE VIEW [dbo].[vwUtentiDettaglioTipoRecord]
AS
SELECT
    x.[DettaglioTipoRecord],
    x.[Sequenza],
    x.[UtenteCreazione],
    x.[DataCreazione],
    x.[UtenteModifica],
    x.[DataModifica]
FROM [UtentiDettaglioTipoRecord] x
GO

CREATE VIEW [dbo].[vwUtentiStatus]
AS
SELECT
    x.[Status],
    x.[Sequenza],
    x.[Descrizione],
    x.[UtenteCreazione],
    x.[DataCreazione],
    x.[UtenteModifica],
    x.[DataModifica]
FROM [UtentiStatus] x
GO

-- Rows the programs need to start (004 Env.Initialize, DatabaseClass, UserClass, Language):
-- the execution environment 'Orologio' (the one 010's user screens use), with the users 'Administrator'
-- (whose identity 010 UtentiSearchForm sets) and 'root' (the login user here); it reaches two mnemonics: 'SelveLia'
-- (this database, use 'SelveLia') and 'OrologioFULL' (the time-clock database, use 'VellelioOrologio',
-- as 009 sets Env.ApplicationDatabaseUse), and 'VellelioCommerce' (the commerce database of 001-003, use
-- 'VellelioCommerce', read by 002 Env.Initialize). Their connection strings use Integrated Security, which
-- 004 turns into the SQL login of the settings file (DatabaseClass.AlterConnectionStringIfSQLAuthentication).
INSERT INTO [CfgOwner] ([Owner], [Descrizione], [ServerUnit]) VALUES (N'Vellelio', N'Vellelio', N'C:\')
INSERT INTO [CfgUtilizziDatabases] ([UtilizzoDatabase], [Descrizione], [Path]) VALUES (N'SelveLia', N'Sistema e configurazione', N'')
INSERT INTO [CfgUtilizziDatabases] ([UtilizzoDatabase], [Descrizione], [Path]) VALUES (N'VellelioOrologio', N'Timbrature', N'')
INSERT INTO [CfgUtilizziDatabases] ([UtilizzoDatabase], [Descrizione], [Path]) VALUES (N'VellelioCommerce', N'Commerce', N'')
INSERT INTO [CfgMnemoniciDatabases] ([MnemonicoDatabase], [Descrizione], [TipoConnessione], [StringaDiConnessione], [UtilizzoDatabase], [Attivo], [Aggiornabile], [Owner])
    VALUES (N'SelveLia', N'Sistema e configurazione', 0, N'Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=SelveLia;Data Source=127.0.0.1,1433', N'SelveLia', 1, 1, N'Vellelio')
INSERT INTO [CfgMnemoniciDatabases] ([MnemonicoDatabase], [Descrizione], [TipoConnessione], [StringaDiConnessione], [UtilizzoDatabase], [Attivo], [Aggiornabile], [Owner])
    VALUES (N'OrologioFULL', N'Timbrature', 0, N'Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=OrologioFULL;Data Source=127.0.0.1,1433', N'VellelioOrologio', 1, 1, N'Vellelio')
INSERT INTO [CfgMnemoniciDatabases] ([MnemonicoDatabase], [Descrizione], [TipoConnessione], [StringaDiConnessione], [UtilizzoDatabase], [Attivo], [Aggiornabile], [Owner])
    VALUES (N'VellelioCommerce', N'Commerce', 0, N'Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=VellelioCommerce;Data Source=127.0.0.1,1433', N'VellelioCommerce', 1, 1, N'Vellelio')
INSERT INTO [CfgAmbientiDiEsecuzione] ([AmbienteDiEsecuzione], [Descrizione], [MostraInStatusBar]) VALUES (N'Orologio', N'Orologio', 1)
INSERT INTO [CfgAmbientiDiEsecuzione_MnemoniciDatabases] ([AmbienteDiEsecuzione], [MnemonicoDatabase]) VALUES (N'Orologio', N'SelveLia')
INSERT INTO [CfgAmbientiDiEsecuzione_MnemoniciDatabases] ([AmbienteDiEsecuzione], [MnemonicoDatabase]) VALUES (N'Orologio', N'OrologioFULL')
INSERT INTO [CfgAmbientiDiEsecuzione_MnemoniciDatabases] ([AmbienteDiEsecuzione], [MnemonicoDatabase]) VALUES (N'Orologio', N'VellelioCommerce')
INSERT INTO [CfgNomiUtenti_AmbientiDiEsecuzione] ([NomeUtente], [AmbienteDiEsecuzione], [AmbienteDiEsecuzioneInUso], [Attivo], [SelezioneSoloDaMenu], [LoginAliasAmmesso], [CambioDiIdentitaAmmesso], [WorkDate], [WorkDateManual], [Lingua], [Personalita])
    VALUES (N'Administrator', N'Orologio', 1, 1, 0, 1, 1, '19000101', 0, N'IT', N'Amministratore')
INSERT INTO [CfgNomiUtenti_AmbientiDiEsecuzione] ([NomeUtente], [AmbienteDiEsecuzione], [AmbienteDiEsecuzioneInUso], [Attivo], [SelezioneSoloDaMenu], [LoginAliasAmmesso], [CambioDiIdentitaAmmesso], [WorkDate], [WorkDateManual], [Lingua], [Personalita])
    VALUES (N'root', N'Orologio', 1, 1, 0, 1, 0, '19000101', 0, N'IT', N'Amministratore')
INSERT INTO [Lingue] ([Lingua], [Descrizione], [DescrizioneBase], [AntePerInesistente], [AntePerStringEmpty]) VALUES (N'IT', N'Italiano', N'Italiano', N'', N'')
INSERT INTO [VellelioVersione] ([Chiave], [Versione], [Modificato]) VALUES (1, N'01-11-2007', 0)
GO

-- The developer's layout (Utente 'Sviluppatore') of 003 ListiniForm, which reads its list of ListiniOut in
-- context 'SearchProduttoreArticolo' down to that level (006 Common.Base.ReadFromDocumentsAndSettings): the
-- columns a user sees the first time, an FdSearchConfiguration as 006 stores it (members left out keep their
-- defaults).
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'ListiniOut', N'SearchProduttoreArticolo', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>ListinoStandard</ColumnName><Index>0</Index><Text>Listino</Text><Width>60</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>DescrizioneListino</ColumnName><Index>1</Index><Text>Descrizione</Text><Width>200</Width></ColumnConfig>
<ColumnConfig><ColumnName>LI_Prezzo</ColumnName><Index>2</Index><Text>Prezzo</Text><Width>90</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>LI_Sconto1</ColumnName><Index>3</Index><Text>Sconto 1</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>LI_Sconto2</ColumnName><Index>4</Index><Text>Sconto 2</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>LI_DataDaPrezzo</ColumnName><Index>5</Index><Text>Dal</Text><Width>80</Width><Format>DATE</Format></ColumnConfig>
<ColumnConfig><ColumnName>LI_DataAPrezzo</ColumnName><Index>6</Index><Text>Al</Text><Width>80</Width><Format>DATE</Format></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
GO

-- The developer's layouts of 003 IndagineInformazioniSearchWithGroupForm (the enquiry), which reads the
-- list of customers or suppliers (FdSearchAndEditWithGroupsControl, context Indagine_Informazioni_Xxx) and that
-- of their info records (context Indagine_Informazioni_Dettaglio_Xxx) down to that level: the account and its
-- name; the kind of record and its value in whichever column its kind fills.
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'vwClientiEContatti', N'Indagine_Informazioni_Clienti', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>Conto</ColumnName><Index>0</Index><Text>Cliente</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>Contatto</ColumnName><Index>1</Index><Text>Contatto</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>RagioneSociale</ColumnName><Index>2</Index><Text>Ragione sociale</Text><Width>300</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'vwFornitoriEContatti', N'Indagine_Informazioni_Fornitori', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>Conto</ColumnName><Index>0</Index><Text>Fornitore</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>Contatto</ColumnName><Index>1</Index><Text>Contatto</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>RagioneSociale</ColumnName><Index>2</Index><Text>Ragione sociale</Text><Width>300</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'vwClientiDettaglio', N'Indagine_Informazioni_Dettaglio_Clienti', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>DettaglioTipoRecord</ColumnName><Index>0</Index><Text>Informazione</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoStringa</ColumnName><Index>1</Index><Text>Testo</Text><Width>250</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoIntero</ColumnName><Index>2</Index><Text>Intero</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>DatoDecimale</ColumnName><Index>3</Index><Text>Decimale</Text><Width>90</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>DatoData</ColumnName><Index>4</Index><Text>Data</Text><Width>80</Width><Format>DATE</Format></ColumnConfig>
<ColumnConfig><ColumnName>DatoBooleano</ColumnName><Index>5</Index><Text>Si/No</Text><Width>50</Width></ColumnConfig>
<ColumnConfig><ColumnName>Note</ColumnName><Index>6</Index><Text>Note</Text><Width>200</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'vwFornitoriDettaglio', N'Indagine_Informazioni_Dettaglio_Fornitori', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>DettaglioTipoRecord</ColumnName><Index>0</Index><Text>Informazione</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoStringa</ColumnName><Index>1</Index><Text>Testo</Text><Width>250</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoIntero</ColumnName><Index>2</Index><Text>Intero</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>DatoDecimale</ColumnName><Index>3</Index><Text>Decimale</Text><Width>90</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>DatoData</ColumnName><Index>4</Index><Text>Data</Text><Width>80</Width><Format>DATE</Format></ColumnConfig>
<ColumnConfig><ColumnName>DatoBooleano</ColumnName><Index>5</Index><Text>Si/No</Text><Width>50</Width></ColumnConfig>
<ColumnConfig><ColumnName>Note</ColumnName><Index>6</Index><Text>Note</Text><Width>200</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
GO

-- The developer's layouts of the lists that 003's article entry control (SearchProduttoreArticoloControl, its
-- search context 'Ricerca codice articolo', with 'OnValidate' after it when a typed code opens the search) and
-- the article search (SearchProduttoreArticoloConListiniSearchForm, its own context 'Ricerca') open and read down
-- to that level: the producers to pick from, the articles of a group (SearchArticleByGroupsForm), an article's
-- info records (Info.ArticoliInformazioniManager; the article search lists them in the context it is opened with,
-- 'Ricerca codice articoloOnValidate' when a typed code opened it).
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'vwProduttori', N'Ricerca codice articolo', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>Produttore</ColumnName><Index>0</Index><Text>Produttore</Text><Width>100</Width></ColumnConfig>
<ColumnConfig><ColumnName>Descrizione</ColumnName><Index>1</Index><Text>Descrizione</Text><Width>300</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'vwProduttori', N'Ricerca codice articoloOnValidate', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>Produttore</ColumnName><Index>0</Index><Text>Produttore</Text><Width>100</Width></ColumnConfig>
<ColumnConfig><ColumnName>Descrizione</ColumnName><Index>1</Index><Text>Descrizione</Text><Width>300</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'vwArticoli_ArticoliInsiemiStruttureJoinArticoli', N'Ricerca codice articolo', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>Produttore</ColumnName><Index>0</Index><Text>Produttore</Text><Width>100</Width></ColumnConfig>
<ColumnConfig><ColumnName>Articolo</ColumnName><Index>1</Index><Text>Articolo</Text><Width>120</Width></ColumnConfig>
<ColumnConfig><ColumnName>Descrizione</ColumnName><Index>2</Index><Text>Descrizione</Text><Width>300</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'vwArticoliDettaglio', N'Ricerca codice articolo', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>DettaglioTipoRecord</ColumnName><Index>0</Index><Text>Informazione</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoStringa</ColumnName><Index>1</Index><Text>Testo</Text><Width>250</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoIntero</ColumnName><Index>2</Index><Text>Intero</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>DatoDecimale</ColumnName><Index>3</Index><Text>Decimale</Text><Width>90</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>DatoData</ColumnName><Index>4</Index><Text>Data</Text><Width>80</Width><Format>DATE</Format></ColumnConfig>
<ColumnConfig><ColumnName>DatoBooleano</ColumnName><Index>5</Index><Text>Si/No</Text><Width>50</Width></ColumnConfig>
<ColumnConfig><ColumnName>Note</ColumnName><Index>6</Index><Text>Note</Text><Width>200</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'vwArticoliDettaglio', N'Ricerca', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>DettaglioTipoRecord</ColumnName><Index>0</Index><Text>Informazione</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoStringa</ColumnName><Index>1</Index><Text>Testo</Text><Width>250</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoIntero</ColumnName><Index>2</Index><Text>Intero</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>DatoDecimale</ColumnName><Index>3</Index><Text>Decimale</Text><Width>90</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>DatoData</ColumnName><Index>4</Index><Text>Data</Text><Width>80</Width><Format>DATE</Format></ColumnConfig>
<ColumnConfig><ColumnName>DatoBooleano</ColumnName><Index>5</Index><Text>Si/No</Text><Width>50</Width></ColumnConfig>
<ColumnConfig><ColumnName>Note</ColumnName><Index>6</Index><Text>Note</Text><Width>200</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'vwArticoliDettaglio', N'Ricerca codice articoloOnValidate', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>DettaglioTipoRecord</ColumnName><Index>0</Index><Text>Informazione</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoStringa</ColumnName><Index>1</Index><Text>Testo</Text><Width>250</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoIntero</ColumnName><Index>2</Index><Text>Intero</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>DatoDecimale</ColumnName><Index>3</Index><Text>Decimale</Text><Width>90</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>DatoData</ColumnName><Index>4</Index><Text>Data</Text><Width>80</Width><Format>DATE</Format></ColumnConfig>
<ColumnConfig><ColumnName>DatoBooleano</ColumnName><Index>5</Index><Text>Si/No</Text><Width>50</Width></ColumnConfig>
<ColumnConfig><ColumnName>Note</ColumnName><Index>6</Index><Text>Note</Text><Width>200</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
GO

-- The developer's layouts of the head office's lists (009 and 010, database use VellelioOrologio), which the
-- forms read down to that level: 009 GestioneTimbratureForm's shops and people (context Gestione timbrature),
-- its raw punches (EsportaTimbratureGrezzeForm, context TimbratureGrezze.XML, which searches only with a filter:
-- its fields date, shop, person), who is present (010 PresentiForm
-- from the office, context TimbratureServizio_Presenze.XML: the day's entries and exits, E1-U6) and the users
-- (010 UtentiSearchForm, context Utenti).
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioOrologio', N'Negozi', N'Gestione timbrature', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>Negozio</ColumnName><Index>0</Index><Text>Negozio</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>Descrizione</ColumnName><Index>1</Index><Text>Descrizione</Text><Width>200</Width></ColumnConfig>
<ColumnConfig><ColumnName>GruppoDiNegozi</ColumnName><Index>2</Index><Text>Gruppo</Text><Width>100</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioOrologio', N'Individui', N'Gestione timbrature', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>Individuo</ColumnName><Index>0</Index><Text>Individuo</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
<ColumnConfig><ColumnName>Cognome</ColumnName><Index>1</Index><Text>Cognome</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>Nome</ColumnName><Index>2</Index><Text>Nome</Text><Width>120</Width></ColumnConfig>
<ColumnConfig><ColumnName>Cartellino</ColumnName><Index>3</Index><Text>Cartellino</Text><Width>90</Width></ColumnConfig>
<ColumnConfig><ColumnName>NegozioAbituale</ColumnName><Index>4</Index><Text>Negozio</Text><Width>70</Width><TextAlign>Right</TextAlign></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioOrologio', N'vwIndividuiTimbratureJoinIndividuiENegozi', N'TimbratureGrezze.XML', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>DataOra</ColumnName><Index>0</Index><Text>Data e ora</Text><Width>120</Width><Format>dd-MM-yyyy HH:mm</Format></ColumnConfig>
<ColumnConfig><ColumnName>EntrataUscita</ColumnName><Index>1</Index><Text>E/U</Text><Width>40</Width></ColumnConfig>
<ColumnConfig><ColumnName>Cognome</ColumnName><Index>2</Index><Text>Cognome</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>Nome</ColumnName><Index>3</Index><Text>Nome</Text><Width>120</Width></ColumnConfig>
<ColumnConfig><ColumnName>Cartellino</ColumnName><Index>4</Index><Text>Cartellino</Text><Width>90</Width></ColumnConfig>
<ColumnConfig><ColumnName>NegozioDescrizione</ColumnName><Index>5</Index><Text>Negozio</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>Estratta</ColumnName><Index>6</Index><Text>Esportata</Text><Width>80</Width><Format>DATE</Format></ColumnConfig>
</ColumnConfigs><FieldConfigs>
<FieldConfig><ColumnName>DataOra</ColumnName><Index>0</Index><Text>Data</Text></FieldConfig>
<FieldConfig><ColumnName>Negozio</ColumnName><Index>1</Index><Text>Negozio</Text></FieldConfig>
<FieldConfig><ColumnName>Individuo</ColumnName><Index>2</Index><Text>Individuo</Text></FieldConfig>
</FieldConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioOrologio', N'Presenti', N'TimbratureServizio_Presenze.XML', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>Data</ColumnName><Index>0</Index><Text>Data</Text><Width>80</Width></ColumnConfig>
<ColumnConfig><ColumnName>NegozioAbitualeDescrizione</ColumnName><Index>1</Index><Text>Negozio</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>Cognome</ColumnName><Index>2</Index><Text>Cognome</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>Nome</ColumnName><Index>3</Index><Text>Nome</Text><Width>120</Width></ColumnConfig>
<ColumnConfig><ColumnName>E1</ColumnName><Index>4</Index><Text>Entrata</Text><Width>60</Width></ColumnConfig>
<ColumnConfig><ColumnName>U1</ColumnName><Index>5</Index><Text>Uscita</Text><Width>60</Width></ColumnConfig>
<ColumnConfig><ColumnName>E2</ColumnName><Index>6</Index><Text>Entrata</Text><Width>60</Width></ColumnConfig>
<ColumnConfig><ColumnName>U2</ColumnName><Index>7</Index><Text>Uscita</Text><Width>60</Width></ColumnConfig>
<ColumnConfig><ColumnName>E3</ColumnName><Index>8</Index><Text>Entrata</Text><Width>60</Width></ColumnConfig>
<ColumnConfig><ColumnName>U3</ColumnName><Index>9</Index><Text>Uscita</Text><Width>60</Width></ColumnConfig>
<ColumnConfig><ColumnName>E4</ColumnName><Index>10</Index><Text>Entrata</Text><Width>60</Width></ColumnConfig>
<ColumnConfig><ColumnName>U4</ColumnName><Index>11</Index><Text>Uscita</Text><Width>60</Width></ColumnConfig>
<ColumnConfig><ColumnName>E5</ColumnName><Index>12</Index><Text>Entrata</Text><Width>60</Width></ColumnConfig>
<ColumnConfig><ColumnName>U5</ColumnName><Index>13</Index><Text>Uscita</Text><Width>60</Width></ColumnConfig>
<ColumnConfig><ColumnName>E6</ColumnName><Index>14</Index><Text>Entrata</Text><Width>60</Width></ColumnConfig>
<ColumnConfig><ColumnName>U6</ColumnName><Index>15</Index><Text>Uscita</Text><Width>60</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioOrologio', N'CfgNomiUtenti_AmbientiDiEsecuzione', N'Utenti', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>NomeUtente</ColumnName><Index>0</Index><Text>Utente</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>AmbienteDiEsecuzione</ColumnName><Index>1</Index><Text>Ambiente</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>Attivo</ColumnName><Index>2</Index><Text>Attivo</Text><Width>60</Width></ColumnConfig>
<ColumnConfig><ColumnName>Personalita</ColumnName><Index>3</Index><Text>Personalita</Text><Width>120</Width></ColumnConfig>
<ColumnConfig><ColumnName>Lingua</ColumnName><Index>4</Index><Text>Lingua</Text><Width>60</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
GO

-- The developer's layouts of 008's lists that the forms read down to that level (use VellelioCommerce, the
-- commerce programs that host them): the archives of SpoolSharePoint (SharepointSelectSpoolForm, context
-- Archiviazione SharePoint: where a report is archived) and the main list of the recipients' pickers
-- (SelezioneDestinatariMailForm, context MailInvio; SelezioneDestinatariFaxForm, FaxInvio): the customers' and
-- suppliers' addresses or fax numbers (Clienti, Fornitori: the name, the kind of record and its value) and
-- Outlook's contacts (Outlook).
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'SpoolSharePoint', N'Archiviazione SharePoint', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>AmbienteDiEsecuzione</ColumnName><Index>0</Index><Text>Ambiente</Text><Width>100</Width></ColumnConfig>
<ColumnConfig><ColumnName>Tabella</ColumnName><Index>1</Index><Text>Tabella</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>Cartella</ColumnName><Index>2</Index><Text>Cartella</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>Descrizione</ColumnName><Index>3</Index><Text>Descrizione</Text><Width>200</Width></ColumnConfig>
<ColumnConfig><ColumnName>Sito</ColumnName><Index>4</Index><Text>Sito</Text><Width>150</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'Clienti', N'MailInvio', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>RagioneSociale</ColumnName><Index>0</Index><Text>Cliente</Text><Width>250</Width></ColumnConfig>
<ColumnConfig><ColumnName>DettaglioTipoRecord</ColumnName><Index>1</Index><Text>Tipologia</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoStringa</ColumnName><Index>2</Index><Text>Indirizzo mail</Text><Width>250</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'Fornitori', N'MailInvio', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>RagioneSociale</ColumnName><Index>0</Index><Text>Fornitore</Text><Width>250</Width></ColumnConfig>
<ColumnConfig><ColumnName>DettaglioTipoRecord</ColumnName><Index>1</Index><Text>Tipologia</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoStringa</ColumnName><Index>2</Index><Text>Indirizzo mail</Text><Width>250</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'Outlook', N'MailInvio', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>Nome</ColumnName><Index>0</Index><Text>Nome</Text><Width>200</Width></ColumnConfig>
<ColumnConfig><ColumnName>Societ&#224;</ColumnName><Index>1</Index><Text>Societ&#224;</Text><Width>200</Width></ColumnConfig>
<ColumnConfig><ColumnName>EMail</ColumnName><Index>2</Index><Text>Indirizzo mail</Text><Width>250</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'Clienti', N'FaxInvio', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>RagioneSociale</ColumnName><Index>0</Index><Text>Cliente</Text><Width>250</Width></ColumnConfig>
<ColumnConfig><ColumnName>DettaglioTipoRecord</ColumnName><Index>1</Index><Text>Tipologia</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoStringa</ColumnName><Index>2</Index><Text>Numero fax</Text><Width>150</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'Fornitori', N'FaxInvio', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>RagioneSociale</ColumnName><Index>0</Index><Text>Fornitore</Text><Width>250</Width></ColumnConfig>
<ColumnConfig><ColumnName>DettaglioTipoRecord</ColumnName><Index>1</Index><Text>Tipologia</Text><Width>150</Width></ColumnConfig>
<ColumnConfig><ColumnName>DatoStringa</ColumnName><Index>2</Index><Text>Numero fax</Text><Width>150</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'Outlook', N'FaxInvio', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>Nome</ColumnName><Index>0</Index><Text>Nome</Text><Width>200</Width></ColumnConfig>
<ColumnConfig><ColumnName>Societ&#224;</ColumnName><Index>1</Index><Text>Societ&#224;</Text><Width>200</Width></ColumnConfig>
<ColumnConfig><ColumnName>NumeroFaxUfficio</ColumnName><Index>2</Index><Text>Numero fax</Text><Width>150</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
-- The developer's layout of the descriptions that 006's multiline text editor ("Importa descrizione", context
-- IndagineDescrizioni) lists from the program's own database, read down to that level: the commerce programs
-- (VellelioCommerce) and the head office (VellelioOrologio).
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioCommerce', N'VellelioDescrizioni', N'IndagineDescrizioni', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>Categoria</ColumnName><Index>0</Index><Text>Categoria</Text><Width>120</Width></ColumnConfig>
<ColumnConfig><ColumnName>Nome</ColumnName><Index>1</Index><Text>Nome</Text><Width>120</Width></ColumnConfig>
<ColumnConfig><ColumnName>Descrizione</ColumnName><Index>2</Index><Text>Descrizione</Text><Width>300</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
INSERT INTO [SearchXML] ([Utente], [UtilizzoDatabase], [NomeTabella], [Contesto], [Dati]) VALUES (N'Sviluppatore', N'VellelioOrologio', N'VellelioDescrizioni', N'IndagineDescrizioni', N'<FdSearchConfiguration><ColumnConfigs>
<ColumnConfig><ColumnName>Categoria</ColumnName><Index>0</Index><Text>Categoria</Text><Width>120</Width></ColumnConfig>
<ColumnConfig><ColumnName>Nome</ColumnName><Index>1</Index><Text>Nome</Text><Width>120</Width></ColumnConfig>
<ColumnConfig><ColumnName>Descrizione</ColumnName><Index>2</Index><Text>Descrizione</Text><Width>300</Width></ColumnConfig>
</ColumnConfigs></FdSearchConfiguration>')
GO
