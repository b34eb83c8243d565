-- OrologioFULL: the time-clock database of the Vellelio Orologio programs (part 019, OrologioFULL.DB).
-- SQL Server schema derived from the typed DataSet OrologioFULL.DB.FdDataset: one table per DataTable, with
-- the columns, types and NULLs of its DataColumns and the primary key of its adapter (FdXxx.Exists) in that
-- order; one view per vw* DataTable, joining the tables its columns come from. Followed by the rows the
-- programs need to start.

CREATE TABLE [dbo].[Calendario] (
    [rowguid] uniqueidentifier NULL,
    [Calendario] int NOT NULL,
    [Negozio] int NOT NULL,
    [Data] nvarchar(60) NOT NULL,
    [E1] datetime NULL,
    [E2] datetime NULL,
    [E3] datetime NULL,
    [E4] datetime NULL,
    [E5] datetime NULL,
    [E6] datetime NULL,
    [U1] datetime NULL,
    [U2] datetime NULL,
    [U3] datetime NULL,
    [U4] datetime NULL,
    [U5] datetime NULL,
    [U6] datetime NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_Calendario] PRIMARY KEY ([Calendario], [Negozio], [Data])
)
GO

CREATE TABLE [dbo].[VellelioComandiSQL] (
    [rowguid] uniqueidentifier NULL,
    [Categoria] nvarchar(60) NOT NULL,
    [Nome] nvarchar(60) NOT NULL,
    [Deposito] int NOT NULL,
    [Postazione] nvarchar(60) NOT NULL,
    [Descrizione] nvarchar(60) NULL,
    [Comando] nvarchar(max) NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioComandiSQL] PRIMARY KEY ([Categoria], [Nome], [Deposito], [Postazione])
)
GO

CREATE TABLE [dbo].[VellelioDataset] (
    [rowguid] uniqueidentifier NULL,
    [DataSet] nvarchar(60) NOT NULL,
    [ProgettoNome] nvarchar(60) NULL,
    [ProgettoPath] nvarchar(300) NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioDataset] PRIMARY KEY ([DataSet])
)
GO

CREATE TABLE [dbo].[VellelioDatasetDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [DataSet] nvarchar(60) NOT NULL,
    [OggettoNome] nvarchar(60) NOT NULL,
    [OggettoTipo] nvarchar(60) NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioDatasetDettaglio] PRIMARY KEY ([DataSet], [OggettoNome]),
    CONSTRAINT [FK_VellelioDatasetDettaglio_VellelioDataset] FOREIGN KEY ([DataSet]) REFERENCES [VellelioDataset] ([DataSet]) ON DELETE CASCADE
)
GO

CREATE TABLE [dbo].[VellelioDescrizioni] (
    [rowguid] uniqueidentifier NULL,
    [Categoria] nvarchar(60) NOT NULL,
    [Nome] nvarchar(60) NOT NULL,
    [Deposito] int NOT NULL,
    [Postazione] nvarchar(60) NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] nvarchar(60) NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioDescrizioni] PRIMARY KEY ([Categoria], [Nome], [Deposito], [Postazione])
)
GO

CREATE TABLE [dbo].[VellelioDescrizioniRichText] (
    [rowguid] uniqueidentifier NULL,
    [Categoria] nvarchar(60) NOT NULL,
    [Nome] nvarchar(60) NOT NULL,
    [Deposito] int NOT NULL,
    [Postazione] nvarchar(60) NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] nvarchar(max) NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioDescrizioniRichText] PRIMARY KEY ([Categoria], [Nome], [Deposito], [Postazione])
)
GO

CREATE TABLE [dbo].[VellelioFilesBinary] (
    [rowguid] uniqueidentifier NULL,
    [Categoria] nvarchar(60) NOT NULL,
    [Nome] nvarchar(60) NOT NULL,
    [Deposito] int NOT NULL,
    [Postazione] nvarchar(60) NOT NULL,
    [PathENomeFile] nvarchar(300) NOT NULL,
    [Dati] varbinary(max) NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioFilesBinary] PRIMARY KEY ([Categoria], [Nome], [Deposito], [Postazione])
)
GO

CREATE TABLE [dbo].[VellelioNodiGeografici] (
    [rowguid] uniqueidentifier NULL,
    [NodoGeograficoCodice] int NOT NULL,
    [Descrizione] nvarchar(60) NOT NULL,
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
    [Utilizzo] nvarchar(60) NOT NULL,
    [Package] nvarchar(60) NOT NULL,
    [Versione] nvarchar(60) NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioPackagesBinary] PRIMARY KEY ([Utilizzo], [Package])
)
GO

CREATE TABLE [dbo].[VellelioPackagesBinaryDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [Utilizzo] nvarchar(60) NOT NULL,
    [Package] nvarchar(60) NOT NULL,
    [Nome] nvarchar(60) NOT NULL,
    [Dati] varbinary(max) NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioPackagesBinaryDettaglio] PRIMARY KEY ([Utilizzo], [Package], [Nome])
)
GO

CREATE TABLE [dbo].[VellelioParametri] (
    [rowguid] uniqueidentifier NULL,
    [Categoria] nvarchar(60) NOT NULL,
    [Parametro] nvarchar(60) NOT NULL,
    [Deposito] int NOT NULL,
    [Postazione] nvarchar(60) NOT NULL,
    [ValoreIntero] int NULL,
    [ValoreStringa] nvarchar(60) NULL,
    [ValoreData] datetime NULL,
    [ValoreDecimale] decimal(18, 4) NULL,
    [ValoreBooleano] bit NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioParametri] PRIMARY KEY ([Categoria], [Parametro], [Deposito])
)
GO

CREATE TABLE [dbo].[VellelioReplica] (
    [rowguid] uniqueidentifier NULL,
    [Pubblicazione] nvarchar(60) NOT NULL,
    [Descrizione] nvarchar(60) NULL,
    [IstanzaDiPubblicazione] nvarchar(60) NOT NULL,
    [IstanzaDiDistribuzione] nvarchar(60) NOT NULL,
    [DataBasePubblicazione] nvarchar(60) NOT NULL,
    [SnapshotUtenteNome] nvarchar(60) NOT NULL,
    [SnapshotUtentePassword] nvarchar(200) NOT NULL,
    [SottoscrittoriGruppoNome] nvarchar(60) NOT NULL,
    [FiltroPubblicazione] nvarchar(60) NULL,
    [FunzioniElenco] nvarchar(60) NULL,
    [UtenteNome] nvarchar(60) NULL,
    [UtentePassword] nvarchar(200) NULL,
    [Autenticazione] nvarchar(60) NOT NULL,
    [TipoDiPubblicazione] nvarchar(60) NOT NULL,
    [EseguiSincronizzazionePianificata] bit NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioReplica] PRIMARY KEY ([Pubblicazione])
)
GO

CREATE TABLE [dbo].[VellelioReplicaDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [Pubblicazione] nvarchar(60) NOT NULL,
    [TabellaNome] nvarchar(60) NOT NULL,
    [Sequenza] int NULL,
    [DirezioneDiSincronizzazione] nvarchar(60) NOT NULL,
    [FiltroTabella] nvarchar(60) NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioReplicaDettaglio] PRIMARY KEY ([Pubblicazione], [TabellaNome])
)
GO

CREATE TABLE [dbo].[VellelioReplicaSottoscrizioni] (
    [rowguid] uniqueidentifier NULL,
    [Nodo] int NOT NULL,
    [Pubblicazione] nvarchar(60) NOT NULL,
    [IstanzaDiSottoscrizione] nvarchar(60) NULL,
    [DatabaseSottoscrizione] nvarchar(60) NULL,
    [UtenteNome] nvarchar(60) NULL,
    [UtentePassword] nvarchar(200) NULL,
    [Autenticazione] nvarchar(60) NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioReplicaSottoscrizioni] PRIMARY KEY ([Nodo], [Pubblicazione])
)
GO

CREATE TABLE [dbo].[VellelioTabelle] (
    [rowguid] uniqueidentifier NULL,
    [NomeTabellaOVista] nvarchar(60) NOT NULL,
    [Standard] bit NOT NULL,
    [Traduzione] bit NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioTabelle] PRIMARY KEY ([NomeTabellaOVista])
)
GO

CREATE TABLE [dbo].[VellelioTabelleDettaglio] (
    [rowguid] uniqueidentifier NULL,
    [NomeTabellaOVista] nvarchar(60) NOT NULL,
    [NomeColonna] nvarchar(60) NOT NULL,
    [Testo] nvarchar(max) NOT NULL,
    [Utilizzata] bit NOT NULL,
    [VisualizzataStandard] bit NOT NULL,
    [VisualizzataLunghezza] int NOT NULL,
    [VisualizzataSequenza] int NOT NULL,
    [RicercaStandard] bit NOT NULL,
    [RicercaSequenza] int NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioTabelleDettaglio] PRIMARY KEY ([NomeTabellaOVista], [NomeColonna])
)
GO

CREATE TABLE [dbo].[VellelioTabelleStorico] (
    [rowguid] uniqueidentifier NULL,
    [Tabella] nvarchar(60) NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioTabelleStorico] PRIMARY KEY ([Tabella])
)
GO

CREATE TABLE [dbo].[VellelioVersione] (
    [rowguid] uniqueidentifier NULL,
    [Chiave] int NOT NULL,
    [Versione] nvarchar(60) NOT NULL,
    [Modificato] bit NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_VellelioVersione] PRIMARY KEY ([Chiave])
)
GO

CREATE TABLE [dbo].[GruppiDiNegozi] (
    [rowguid] uniqueidentifier NULL,
    [GruppoDiNegozi] nvarchar(30) NOT NULL,
    [Descrizione] nvarchar(60) NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_GruppiDiNegozi] PRIMARY KEY ([GruppoDiNegozi])
)
GO

CREATE TABLE [dbo].[IButton] (
    [rowguid] uniqueidentifier NULL,
    [CodiceIButton] nvarchar(60) NOT NULL,
    [Individuo] int NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_IButton] PRIMARY KEY ([CodiceIButton])
)
GO

CREATE TABLE [dbo].[Individui] (
    [rowguid] uniqueidentifier NULL,
    [Individuo] int NOT NULL,
    [Nome] nvarchar(60) NOT NULL,
    [Cognome] nvarchar(60) NOT NULL,
    [Cartellino] nvarchar(30) NOT NULL,
    [NegozioAbituale] int NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_Individui] PRIMARY KEY ([Individuo])
)
GO

CREATE TABLE [dbo].[IndividuiTimbrature] (
    [rowguid] uniqueidentifier NULL,
    [Individuo] int NOT NULL,
    [Tick] decimal(20, 0) NOT NULL,
    [DataOra] datetime NOT NULL,
    [CodiceLettore] nvarchar(60) NOT NULL,
    [CodiceIButton] nvarchar(60) NOT NULL,
    [Negozio] int NOT NULL,
    [EntrataUscita] nvarchar(60) NOT NULL,
    [Estratta] datetime NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_IndividuiTimbrature] PRIMARY KEY ([Individuo], [Tick])
)
GO

CREATE TABLE [dbo].[Lettori] (
    [rowguid] uniqueidentifier NULL,
    [CodiceLettore] nvarchar(60) NOT NULL,
    [Negozio] int NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_Lettori] PRIMARY KEY ([CodiceLettore])
)
GO

CREATE TABLE [dbo].[Licenze] (
    [rowguid] uniqueidentifier NULL,
    [Intestatario] nvarchar(60) NOT NULL,
    [Mnemonico] nvarchar(60) NOT NULL,
    [IndirizzoMail] nvarchar(60) NOT NULL,
    [Utente] nvarchar(60) NOT NULL,
    [UtentePassword] nvarchar(200) NOT NULL,
    [UtenteNegozio] nvarchar(60) NOT NULL,
    [UtenteNegozioPassword] nvarchar(200) NOT NULL,
    [SQLUser] nvarchar(60) NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_Licenze] PRIMARY KEY ([Intestatario])
)
GO

CREATE TABLE [dbo].[Negozi] (
    [rowguid] uniqueidentifier NULL,
    [Negozio] int NOT NULL,
    [GruppoDiNegozi] nvarchar(30) NOT NULL,
    [Descrizione] nvarchar(60) NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    [__AutoNodo] int NULL,
    CONSTRAINT [PK_Negozi] PRIMARY KEY ([Negozio])
)
GO

CREATE VIEW [dbo].[vwCalendario]
AS
SELECT
    c.[Calendario],
    c.[Negozio],
    c.[Data],
    c.[E1],
    c.[E2],
    c.[E3],
    c.[E4],
    c.[E5],
    c.[E6],
    c.[U1],
    c.[U2],
    c.[U3],
    c.[U4],
    c.[U5],
    c.[U6],
    c.[UtenteCreazione],
    c.[DataCreazione],
    c.[UtenteModifica],
    c.[DataModifica]
FROM [Calendario] c
GO

CREATE VIEW [dbo].[vwGruppiDiNegozi]
AS
SELECT
    g.[GruppoDiNegozi],
    g.[Descrizione],
    g.[UtenteCreazione],
    g.[DataCreazione],
    g.[UtenteModifica],
    g.[DataModifica]
FROM [GruppiDiNegozi] g
GO

CREATE VIEW [dbo].[vwiButton]
AS
SELECT
    b.[CodiceIButton],
    b.[Individuo],
    b.[UtenteCreazione],
    b.[DataCreazione],
    b.[UtenteModifica],
    b.[DataModifica]
FROM [IButton] b
GO

CREATE VIEW [dbo].[vwiButtonJoinIndividui]
AS
SELECT
    b.[CodiceIButton],
    b.[Individuo],
    b.[UtenteCreazione],
    b.[DataCreazione],
    b.[UtenteModifica],
    b.[DataModifica],
    i.[Nome],
    i.[Cognome],
    i.[Cartellino],
    i.[NegozioAbituale],
    n.[Descrizione] AS [NegozioAbitualeDescrizione]
FROM [IButton] b
    LEFT OUTER JOIN [Individui] i ON i.[Individuo] = b.[Individuo]
    LEFT OUTER JOIN [Negozi] n ON n.[Negozio] = i.[NegozioAbituale]
GO

CREATE VIEW [dbo].[vwIndividui]
AS
SELECT
    i.[Individuo],
    i.[Nome],
    i.[Cognome],
    i.[Cartellino],
    i.[NegozioAbituale],
    i.[UtenteCreazione],
    i.[DataCreazione],
    i.[UtenteModifica],
    i.[DataModifica]
FROM [Individui] i
GO

CREATE VIEW [dbo].[vwIndividuiJoinNegozi]
AS
SELECT
    i.[Individuo],
    i.[Nome],
    i.[Cognome],
    i.[Cartellino],
    i.[NegozioAbituale],
    i.[UtenteCreazione],
    i.[DataCreazione],
    i.[UtenteModifica],
    i.[DataModifica],
    n.[GruppoDiNegozi],
    n.[Descrizione],
    g.[Descrizione] AS [GruppoDescrizione]
FROM [Individui] i
    LEFT OUTER JOIN [Negozi] n ON n.[Negozio] = i.[NegozioAbituale]
    LEFT OUTER JOIN [GruppiDiNegozi] g ON g.[GruppoDiNegozi] = n.[GruppoDiNegozi]
GO

CREATE VIEW [dbo].[vwIndividuiTimbrature]
AS
SELECT
    t.[Individuo],
    t.[Tick],
    t.[DataOra],
    t.[CodiceLettore],
    t.[CodiceIButton],
    t.[Negozio],
    t.[EntrataUscita],
    t.[Estratta],
    t.[UtenteCreazione],
    t.[DataCreazione],
    t.[UtenteModifica],
    t.[DataModifica]
FROM [IndividuiTimbrature] t
GO

CREATE VIEW [dbo].[vwIndividuiTimbratureJoinIndividuiENegozi]
AS
SELECT
    t.[Individuo],
    t.[Tick],
    t.[DataOra],
    t.[CodiceLettore],
    t.[CodiceIButton],
    t.[Negozio],
    t.[EntrataUscita],
    t.[Estratta],
    t.[UtenteCreazione],
    t.[DataCreazione],
    t.[UtenteModifica],
    t.[DataModifica],
    i.[Nome],
    i.[Cognome],
    i.[Cartellino],
    i.[NegozioAbituale],
    n.[Descrizione] AS [NegozioDescrizione],
    na.[Descrizione] AS [NegozioAbitualeDescrizione],
    CONVERT(nvarchar(8), t.[DataOra], 108) AS [Ora],
    CONVERT(nvarchar(10), t.[DataOra], 103) AS [Data],
    n.[GruppoDiNegozi],
    g.[Descrizione] AS [GruppoDescrizione]
FROM [IndividuiTimbrature] t
    LEFT OUTER JOIN [Individui] i ON i.[Individuo] = t.[Individuo]
    LEFT OUTER JOIN [Negozi] n ON n.[Negozio] = t.[Negozio]
    LEFT OUTER JOIN [Negozi] na ON na.[Negozio] = i.[NegozioAbituale]
    LEFT OUTER JOIN [GruppiDiNegozi] g ON g.[GruppoDiNegozi] = n.[GruppoDiNegozi]
GO

CREATE VIEW [dbo].[vwLettori]
AS
SELECT
    l.[CodiceLettore],
    l.[Negozio],
    l.[UtenteCreazione],
    l.[DataCreazione],
    l.[UtenteModifica],
    l.[DataModifica]
FROM [Lettori] l
GO

CREATE VIEW [dbo].[vwLettoriJoinNegozi]
AS
SELECT
    l.[CodiceLettore],
    l.[Negozio],
    l.[UtenteCreazione],
    l.[DataCreazione],
    l.[UtenteModifica],
    l.[DataModifica],
    n.[Descrizione] AS [NegozioDescrizione]
FROM [Lettori] l
    LEFT OUTER JOIN [Negozi] n ON n.[Negozio] = l.[Negozio]
GO

CREATE VIEW [dbo].[vwLicenze]
AS
SELECT
    l.[Intestatario],
    l.[Mnemonico],
    l.[IndirizzoMail],
    l.[Utente],
    l.[UtentePassword],
    l.[UtenteNegozio],
    l.[UtenteNegozioPassword],
    l.[SQLUser],
    l.[UtenteCreazione],
    l.[DataCreazione],
    l.[UtenteModifica],
    l.[DataModifica]
FROM [Licenze] l
GO

CREATE VIEW [dbo].[vwNegozi]
AS
SELECT
    n.[Negozio],
    n.[GruppoDiNegozi],
    n.[Descrizione],
    n.[UtenteCreazione],
    n.[DataCreazione],
    n.[UtenteModifica],
    n.[DataModifica]
FROM [Negozi] n
GO

CREATE VIEW [dbo].[vwNegoziJoinGruppiDiNegozi]
AS
SELECT
    n.[Negozio],
    n.[GruppoDiNegozi],
    n.[Descrizione],
    n.[UtenteCreazione],
    n.[DataCreazione],
    n.[UtenteModifica],
    n.[DataModifica],
    g.[Descrizione] AS [GruppoDescrizione]
FROM [Negozi] n
    LEFT OUTER JOIN [GruppiDiNegozi] g ON g.[GruppoDiNegozi] = n.[GruppoDiNegozi]
GO

-- Rows the programs need to start: key 1 of VellelioVersione holds the dataset version that 009 sets
-- (Env.ApplicationDatasetVersion) and 004 Env.Initialize compares.
INSERT INTO [VellelioVersione] ([Chiave], [Versione], [Modificato]) VALUES (1, N'01-11-2007', 0)
GO
