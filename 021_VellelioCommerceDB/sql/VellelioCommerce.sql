-- VellelioCommerce: the commerce database of 001, 002 and 003 (part 021, VellelioCommerce.DB).
-- SQL Server schema of the tables and views the commerce parts name, with the columns they use: one
-- table per table DataTable of the typed DataSet VellelioCommerce.DB.FdDataset (columns, types and NULLs of
-- its DataColumns, primary key = the DataTable's PrimaryKey, which FdDatabase builds its WHERE from), one
-- view per vw* DataTable, and the tables and views named only by the SQL the parts send. Then the price
-- list procedures dbo.ListinoGlobale and dbo.ListinoGlobaleDaQuery (002 StoredProcedures/Listino.vb) and
-- the rows the commerce programs need to start.

CREATE TABLE [dbo].[EserciziContabili] (
    [Esercizio] int NOT NULL,
    [Dal] datetime NOT NULL,
    [Al] datetime NOT NULL,
    [Chiuso] bit NOT NULL,
    CONSTRAINT [PK_EserciziContabili] PRIMARY KEY ([Esercizio])
)
GO

CREATE TABLE [dbo].[Parametri] (
    [Categoria] nvarchar(60) NOT NULL,
    [Parametro] nvarchar(100) NOT NULL,
    [Deposito] int NOT NULL,
    [Postazione] nvarchar(60) NOT NULL,
    [ValoreIntero] int NULL,
    [ValoreStringa] nvarchar(255) NULL,
    [ValoreData] datetime NULL,
    [ValoreDecimale] decimal(18, 5) NULL,
    [ValoreBooleano] bit NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    [UtenteModifica] nvarchar(30) NULL,
    [DataModifica] datetime NULL,
    CONSTRAINT [PK_Parametri] PRIMARY KEY ([Categoria], [Parametro], [Deposito], [Postazione])
)
GO

CREATE TABLE [dbo].[VellelioFilesBinary] (
    [Categoria] nvarchar(60) NOT NULL,
    [Nome] nvarchar(60) NOT NULL,
    [Deposito] int NOT NULL,
    [Postazione] nvarchar(60) NOT NULL,
    [Dati] varbinary(max) NOT NULL,
    CONSTRAINT [PK_VellelioFilesBinary] PRIMARY KEY ([Categoria], [Nome], [Deposito], [Postazione])
)
GO

CREATE TABLE [dbo].[VellelioDescrizioni] (
    [Categoria] nvarchar(60) NOT NULL,
    [Nome] nvarchar(60) NOT NULL,
    [Deposito] int NOT NULL,
    [Postazione] nvarchar(60) NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] nvarchar(60) NOT NULL,
    CONSTRAINT [PK_VellelioDescrizioni] PRIMARY KEY ([Categoria], [Nome], [Deposito], [Postazione])
)
GO

CREATE TABLE [dbo].[VellelioDescrizioniRichtext] (
    [Categoria] nvarchar(60) NOT NULL,
    [Nome] nvarchar(60) NOT NULL,
    [Deposito] int NOT NULL,
    [Postazione] nvarchar(60) NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] nvarchar(max) NULL,
    CONSTRAINT [PK_VellelioDescrizioniRichtext] PRIMARY KEY ([Categoria], [Nome], [Deposito], [Postazione])
)
GO

CREATE TABLE [dbo].[ClientiDettaglio] (
    [Cliente] int NOT NULL,
    [Contatto] int NOT NULL,
    [Progressivo] int NOT NULL,
    [DettaglioTipoRecord] nvarchar(60) NOT NULL,
    [DatoStringa] nvarchar(max) NULL,
    [DatoIntero] int NULL,
    [DatoDecimale] decimal(18, 5) NULL,
    [DatoData] datetime NULL,
    [DatoBooleano] bit NULL,
    [Note] nvarchar(255) NULL,
    [Sequenza] int NULL,
    [Attivo] bit NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    CONSTRAINT [PK_ClientiDettaglio] PRIMARY KEY ([Cliente], [Contatto], [Progressivo])
)
GO

CREATE TABLE [dbo].[FornitoriDettaglio] (
    [Fornitore] int NOT NULL,
    [Contatto] int NOT NULL,
    [Progressivo] int NOT NULL,
    [DettaglioTipoRecord] nvarchar(60) NOT NULL,
    [DatoStringa] nvarchar(max) NULL,
    [DatoIntero] int NULL,
    [DatoDecimale] decimal(18, 5) NULL,
    [DatoData] datetime NULL,
    [DatoBooleano] bit NULL,
    [Note] nvarchar(255) NULL,
    [Sequenza] int NULL,
    [Attivo] bit NOT NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
    CONSTRAINT [PK_FornitoriDettaglio] PRIMARY KEY ([Fornitore], [Contatto], [Progressivo])
)
GO

CREATE TABLE [dbo].[ClientiDettaglioTipoRecord] (
    [DettaglioTipoRecord] nvarchar(60) NOT NULL,
    [Tipo] nvarchar(60) NOT NULL,
    [Sequenza] int NULL,
    CONSTRAINT [PK_ClientiDettaglioTipoRecord] PRIMARY KEY ([DettaglioTipoRecord])
)
GO

CREATE TABLE [dbo].[FornitoriDettaglioTipoRecord] (
    [DettaglioTipoRecord] nvarchar(60) NOT NULL,
    [Tipo] nvarchar(60) NOT NULL,
    [Sequenza] int NULL,
    CONSTRAINT [PK_FornitoriDettaglioTipoRecord] PRIMARY KEY ([DettaglioTipoRecord])
)
GO

CREATE TABLE [dbo].[ClientiInsiemiStrutture] (
    [ID] int NOT NULL,
    [IDPadre] int NOT NULL,
    [IDRadice] int NOT NULL,
    [Progressivo] int NOT NULL,
    [Descrizione] nvarchar(100) NOT NULL,
    [Livello] int NOT NULL,
    CONSTRAINT [PK_ClientiInsiemiStrutture] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[Clienti_ClientiInsiemiStrutture] (
    [ID] int NOT NULL,
    [Cliente] int NOT NULL,
    [Contatto] int NOT NULL,
    CONSTRAINT [PK_Clienti_ClientiInsiemiStrutture] PRIMARY KEY ([ID], [Cliente], [Contatto])
)
GO

CREATE TABLE [dbo].[FornitoriInsiemiStrutture] (
    [ID] int NOT NULL,
    [IDPadre] int NOT NULL,
    [IDRadice] int NOT NULL,
    [Progressivo] int NOT NULL,
    [Descrizione] nvarchar(100) NOT NULL,
    [Livello] int NOT NULL,
    CONSTRAINT [PK_FornitoriInsiemiStrutture] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[Fornitori_FornitoriInsiemiStrutture] (
    [ID] int NOT NULL,
    [Fornitore] int NOT NULL,
    [Contatto] int NOT NULL,
    CONSTRAINT [PK_Fornitori_FornitoriInsiemiStrutture] PRIMARY KEY ([ID], [Fornitore], [Contatto])
)
GO

CREATE TABLE [dbo].[Listini] (
    [Listino] int NOT NULL,
    [Descrizione] nvarchar(100) NULL,
    [ListinoComplementare] int NULL,
    CONSTRAINT [PK_Listini] PRIMARY KEY ([Listino])
)
GO

CREATE TABLE [dbo].[Articoli] (
    [Produttore] nvarchar(30) NOT NULL,
    [Articolo] nvarchar(30) NOT NULL,
    [Descrizione] nvarchar(100) NULL,
    [Status] nvarchar(20) NULL,
    [MastroFattureVendita] int NULL,
    [ContoFattureVendita] int NULL,
    [MastroNCVendita] int NULL,
    [ContoNCVendita] int NULL,
    [MastroFattureAcquisto] int NULL,
    [ContoFattureAcquisto] int NULL,
    [MastroNCAcquisto] int NULL,
    [ContoNCAcquisto] int NULL,
    [RighelloTGC] nvarchar(30) NULL,
    CONSTRAINT [PK_Articoli] PRIMARY KEY ([Produttore], [Articolo])
)
GO

CREATE TABLE [dbo].[UISceltaArticoliClassi] (
    [Classe] nvarchar(60) NOT NULL,
    [Proprieta] nvarchar(max) NULL,
    CONSTRAINT [PK_UISceltaArticoliClassi] PRIMARY KEY ([Classe])
)
GO

CREATE TABLE [dbo].[UISceltaArticoliPannelli] (
    [Pannello] nvarchar(60) NOT NULL,
    [Descrizione] nvarchar(100) NULL,
    [Utilizzo] nvarchar(60) NOT NULL,
    [Startup] bit NOT NULL,
    [Proprieta] nvarchar(max) NULL,
    CONSTRAINT [PK_UISceltaArticoliPannelli] PRIMARY KEY ([Pannello])
)
GO

CREATE TABLE [dbo].[UISceltaArticoliPannelliDettaglio] (
    [Pannello] nvarchar(60) NOT NULL,
    [Progressivo] int NOT NULL,
    [Classe] nvarchar(60) NOT NULL,
    [Proprieta] nvarchar(max) NULL,
    CONSTRAINT [PK_UISceltaArticoliPannelliDettaglio] PRIMARY KEY ([Pannello], [Progressivo])
)
GO

CREATE TABLE [dbo].[UISceltaArticoliUtilizzi] (
    [Utilizzo] nvarchar(60) NOT NULL,
    [Descrizione] nvarchar(100) NULL,
    CONSTRAINT [PK_UISceltaArticoliUtilizzi] PRIMARY KEY ([Utilizzo])
)
GO

CREATE TABLE [dbo].[MagazzinoMovimenti] (
    [Produttore] nvarchar(30) NOT NULL,
    [Articolo] nvarchar(30) NOT NULL,
    [Data] datetime NOT NULL,
    [GiacenzaIniziale] decimal(18, 5) NULL,
    [Entrate] decimal(18, 5) NULL,
    [Uscite] decimal(18, 5) NULL
)
GO

CREATE TABLE [dbo].[Serie] (
    [Serie] nvarchar(20) NOT NULL,
    [Utilizzo] nvarchar(60) NOT NULL,
    [Attivo] bit NOT NULL,
    [ConsentiNumeroManuale] bit NOT NULL,
    CONSTRAINT [PK_Serie] PRIMARY KEY ([Serie])
)
GO

CREATE TABLE [dbo].[Postazioni] (
    [Postazione] nvarchar(60) NOT NULL,
    [Deposito] int NOT NULL,
    [Reparto] int NOT NULL,
    [Sequenza] int NULL,
    CONSTRAINT [PK_Postazioni] PRIMARY KEY ([Postazione])
)
GO

CREATE TABLE [dbo].[Depositi] (
    [Deposito] int NOT NULL,
    [Pseudonimo] nvarchar(60) NULL,
    [Sequenza] int NULL,
    [Paese] nvarchar(60) NULL,
    [Nodo] int NULL,
    CONSTRAINT [PK_Depositi] PRIMARY KEY ([Deposito])
)
GO

CREATE TABLE [dbo].[Clienti] (
    [Cliente] int NOT NULL,
    [Contatto] int NOT NULL,
    [RagioneSociale] nvarchar(100) NULL,
    [Indirizzo] nvarchar(100) NULL,
    [Cap] nvarchar(10) NULL,
    [Citta] nvarchar(60) NULL,
    [Provincia] nvarchar(10) NULL,
    [Paese] nvarchar(60) NULL,
    [PartitaIva] nvarchar(20) NULL,
    [CodiceFiscale] nvarchar(20) NULL,
    CONSTRAINT [PK_Clienti] PRIMARY KEY ([Cliente], [Contatto])
)
GO

CREATE TABLE [dbo].[Fornitori] (
    [Fornitore] int NOT NULL,
    [Contatto] int NOT NULL,
    [RagioneSociale] nvarchar(100) NULL,
    [Indirizzo] nvarchar(100) NULL,
    [Cap] nvarchar(10) NULL,
    [Citta] nvarchar(60) NULL,
    [Provincia] nvarchar(10) NULL,
    [Paese] nvarchar(60) NULL,
    [PartitaIva] nvarchar(20) NULL,
    [CodiceFiscale] nvarchar(20) NULL,
    CONSTRAINT [PK_Fornitori] PRIMARY KEY ([Fornitore], [Contatto])
)
GO

CREATE TABLE [dbo].[ArticoliDettaglio] (
    [Produttore] nvarchar(30) NOT NULL,
    [Articolo] nvarchar(30) NOT NULL,
    [Progressivo] int NOT NULL,
    [DettaglioTipoRecord] nvarchar(60) NOT NULL,
    [DatoStringa] nvarchar(max) NULL,
    [DatoIntero] int NULL,
    [DatoDecimale] decimal(18, 5) NULL,
    [DatoData] datetime NULL,
    [DatoBooleano] bit NULL,
    [Note] nvarchar(255) NULL,
    [Sequenza] int NULL,
    [Attivo] bit NOT NULL,
    CONSTRAINT [PK_ArticoliDettaglio] PRIMARY KEY ([Produttore], [Articolo], [Progressivo])
)
GO

CREATE TABLE [dbo].[ArticoliDettaglioTipoRecord] (
    [DettaglioTipoRecord] nvarchar(60) NOT NULL,
    [Tipo] nvarchar(60) NOT NULL,
    [Sequenza] int NULL,
    CONSTRAINT [PK_ArticoliDettaglioTipoRecord] PRIMARY KEY ([DettaglioTipoRecord])
)
GO

CREATE TABLE [dbo].[ArticoliInsiemiStrutture] (
    [ID] int NOT NULL,
    [IDPadre] int NOT NULL,
    [IDRadice] int NOT NULL,
    [Progressivo] int NOT NULL,
    [Descrizione] nvarchar(100) NOT NULL,
    [Livello] int NOT NULL,
    CONSTRAINT [PK_ArticoliInsiemiStrutture] PRIMARY KEY ([ID])
)
GO

CREATE TABLE [dbo].[Articoli_ArticoliInsiemiStrutture] (
    [ID] int NOT NULL,
    [Produttore] nvarchar(30) NOT NULL,
    [Articolo] nvarchar(30) NOT NULL,
    CONSTRAINT [PK_Articoli_ArticoliInsiemiStrutture] PRIMARY KEY ([ID], [Produttore], [Articolo])
)
GO

CREATE TABLE [dbo].[Condizioni_ClientiInsiemi_ArticoliInsiemi] (
    [IDCliente] int NOT NULL,
    [IDArticolo] int NOT NULL,
    [FasciaQuantita] decimal(18, 5) NOT NULL,
    [Dal] datetime NOT NULL,
    [Al] datetime NOT NULL,
    [Descrizione] nvarchar(100) NULL,
    [Sconto1] decimal(18, 5) NOT NULL,
    [Sconto2] decimal(18, 5) NOT NULL,
    [Sconto3] decimal(18, 5) NOT NULL,
    [MolPrezzo] int NOT NULL,
    [DivQuantita] int NOT NULL,
    [Provvigione] decimal(18, 5) NOT NULL,
    [ScontiComplementari] bit NOT NULL,
    CONSTRAINT [PK_Condizioni_ClientiInsiemi_ArticoliInsiemi] PRIMARY KEY ([IDCliente], [IDArticolo], [FasciaQuantita], [Dal])
)
GO

CREATE TABLE [dbo].[ListiniDettaglio] (
    [Listino] int NOT NULL,
    [Produttore] nvarchar(30) NOT NULL,
    [Articolo] nvarchar(30) NOT NULL,
    [DataDaPrezzo] datetime NOT NULL,
    [DataAPrezzo] datetime NOT NULL,
    [Prezzo] decimal(18, 5) NOT NULL,
    [Sconto1] decimal(18, 5) NOT NULL,
    [Sconto2] decimal(18, 5) NOT NULL,
    [Sconto3] decimal(18, 5) NOT NULL,
    [Sconto4] decimal(18, 5) NOT NULL,
    [Sconto5] decimal(18, 5) NOT NULL,
    [MolPrezzo] int NOT NULL,
    [DivQuantita] int NOT NULL,
    [Provvigione] decimal(18, 5) NOT NULL,
    CONSTRAINT [PK_ListiniDettaglio] PRIMARY KEY ([Listino], [Produttore], [Articolo], [DataDaPrezzo])
)
GO

CREATE TABLE [dbo].[ContabilitaMastri] (
    [Mastro] int NOT NULL,
    [Descrizione] nvarchar(100) NULL,
    CONSTRAINT [PK_ContabilitaMastri] PRIMARY KEY ([Mastro])
)
GO

CREATE TABLE [dbo].[ContabilitaConti] (
    [Mastro] int NOT NULL,
    [Conto] int NOT NULL,
    [Descrizione] nvarchar(100) NULL,
    CONSTRAINT [PK_ContabilitaConti] PRIMARY KEY ([Mastro], [Conto])
)
GO

CREATE TABLE [dbo].[SerieDettaglio] (
    [Serie] nvarchar(20) NOT NULL,
    [Progressivo] int NOT NULL,
    [DallaData] datetime NOT NULL,
    [AllaData] datetime NOT NULL,
    [UtenteEsclusivo] nvarchar(30) NULL,
    [UltimoNumeroUsato] int NULL,
    [NumeroFinale] int NOT NULL,
    [NotificaAlNumero] int NOT NULL,
    [Prefisso] nvarchar(10) NULL,
    [NumeroCifre] int NOT NULL,
    CONSTRAINT [PK_SerieDettaglio] PRIMARY KEY ([Serie], [Progressivo])
)
GO

CREATE TABLE [dbo].[SerieUtilizzi] (
    [Utilizzo] nvarchar(60) NOT NULL,
    CONSTRAINT [PK_SerieUtilizzi] PRIMARY KEY ([Utilizzo])
)
GO

CREATE TABLE [dbo].[Postazioni_Serie] (
    [Postazione] nvarchar(60) NOT NULL,
    [Serie] nvarchar(20) NOT NULL,
    [Attivo] bit NOT NULL,
    [Sequenza] int NULL,
    CONSTRAINT [PK_Postazioni_Serie] PRIMARY KEY ([Postazione], [Serie])
)
GO

CREATE TABLE [dbo].[DocAllStatus] (
    [Tipo] nvarchar(60) NOT NULL,
    [SerieUtilizzo] nvarchar(60) NOT NULL,
    [Status] nvarchar(30) NOT NULL,
    CONSTRAINT [PK_DocAllStatus] PRIMARY KEY ([Tipo], [SerieUtilizzo], [Status])
)
GO

CREATE TABLE [dbo].[Documenti] (
    [Serie] nvarchar(20) NOT NULL,
    [Numero] nvarchar(20) NOT NULL,
    [Data] datetime NOT NULL,
    [Conto] int NOT NULL,
    [SpedizioneContatto] int NULL,
    CONSTRAINT [PK_Documenti] PRIMARY KEY ([Serie], [Numero])
)
GO

CREATE TABLE [dbo].[DocumentiDettaglio] (
    [Serie] nvarchar(20) NOT NULL,
    [Numero] nvarchar(20) NOT NULL,
    [Produttore] nvarchar(30) NULL,
    [Articolo] nvarchar(30) NULL
)
GO

CREATE TABLE [dbo].[Produttori] (
    [Produttore] nvarchar(30) NOT NULL,
    [Descrizione] nvarchar(100) NULL,
    [Status] nvarchar(20) NULL,
    CONSTRAINT [PK_Produttori] PRIMARY KEY ([Produttore])
)
GO

CREATE TABLE [dbo].[ArticoliBarCode] (
    [BarCode] nvarchar(30) NOT NULL,
    [Produttore] nvarchar(30) NOT NULL,
    [Articolo] nvarchar(30) NOT NULL,
    [ProgressivoRighelloTGC] int NULL,
    CONSTRAINT [PK_ArticoliBarCode] PRIMARY KEY ([BarCode])
)
GO

CREATE TABLE [dbo].[ArticoliBarCodeConfezioni] (
    [BarCode] nvarchar(30) NOT NULL,
    [Produttore] nvarchar(30) NOT NULL,
    [Articolo] nvarchar(30) NOT NULL,
    [ProduttorePadre] nvarchar(30) NOT NULL,
    [ArticoloPadre] nvarchar(30) NOT NULL,
    [Pezzi] decimal(18, 5) NULL,
    [DescrizioneConfezione] nvarchar(100) NULL,
    CONSTRAINT [PK_ArticoliBarCodeConfezioni] PRIMARY KEY ([BarCode])
)
GO

CREATE TABLE [dbo].[RighelliTGCDettaglio] (
    [RighelloTGC] nvarchar(30) NOT NULL,
    [Progressivo] int NOT NULL,
    [Sequenza] int NULL,
    [Descrizione] nvarchar(60) NULL,
    CONSTRAINT [PK_RighelliTGCDettaglio] PRIMARY KEY ([RighelloTGC], [Progressivo])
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

CREATE TABLE [dbo].[VellelioDataset] (
    [rowguid] uniqueidentifier NULL,
    [DataSet] nvarchar(60) NOT NULL,
    [ProgettoNome] nvarchar(60) NULL,
    [ProgettoPath] nvarchar(300) NULL,
    [UtenteCreazione] nvarchar(30) NULL,
    [DataCreazione] datetime NULL,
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
    CONSTRAINT [PK_VellelioDatasetDettaglio] PRIMARY KEY ([DataSet], [OggettoNome]),
    CONSTRAINT [FK_VellelioDatasetDettaglio_VellelioDataset] FOREIGN KEY ([DataSet]) REFERENCES [VellelioDataset] ([DataSet]) ON DELETE CASCADE
)
GO

CREATE VIEW [dbo].[vwParametri]
AS
SELECT
    [Categoria],
    [Parametro],
    [Deposito],
    [Postazione],
    [ValoreIntero],
    [ValoreStringa],
    [ValoreData],
    [ValoreDecimale],
    [ValoreBooleano]
FROM [Parametri]
GO

CREATE VIEW [dbo].[vwVellelioDescrizioniRichText]
AS
SELECT
    [Categoria],
    [Nome],
    [Deposito],
    [Postazione],
    [Sequenza],
    [Descrizione]
FROM [VellelioDescrizioniRichtext]
GO

CREATE VIEW [dbo].[vwPostazioni]
AS
SELECT
    [Postazione],
    [Deposito],
    [Reparto],
    [Sequenza]
FROM [Postazioni]
GO

CREATE VIEW [dbo].[vwDepositi]
AS
SELECT
    [Deposito],
    [Pseudonimo],
    [Sequenza],
    [Paese],
    [Nodo]
FROM [Depositi]
GO

CREATE VIEW [dbo].[vwClientiDettaglio]
AS
SELECT
    [Cliente] AS [Conto],
    [Contatto],
    [Progressivo],
    [DettaglioTipoRecord],
    [DatoStringa],
    [DatoIntero],
    [DatoDecimale],
    [DatoData],
    [DatoBooleano],
    [Note],
    [Sequenza],
    [Attivo]
FROM [ClientiDettaglio]
GO

CREATE VIEW [dbo].[vwClientiContattiDettaglio]
AS
SELECT
    [Cliente] AS [Conto],
    [Contatto],
    [Progressivo],
    [DettaglioTipoRecord],
    [DatoStringa],
    [DatoIntero],
    [DatoDecimale],
    [DatoData],
    [DatoBooleano],
    [Note],
    [Sequenza],
    [Attivo]
FROM [ClientiDettaglio]
GO

CREATE VIEW [dbo].[vwFornitoriDettaglio]
AS
SELECT
    [Fornitore] AS [Conto],
    [Contatto],
    [Progressivo],
    [DettaglioTipoRecord],
    [DatoStringa],
    [DatoIntero],
    [DatoDecimale],
    [DatoData],
    [DatoBooleano],
    [Note],
    [Sequenza],
    [Attivo]
FROM [FornitoriDettaglio]
GO

CREATE VIEW [dbo].[vwFornitoriContattiDettaglio]
AS
SELECT
    [Fornitore] AS [Conto],
    [Contatto],
    [Progressivo],
    [DettaglioTipoRecord],
    [DatoStringa],
    [DatoIntero],
    [DatoDecimale],
    [DatoData],
    [DatoBooleano],
    [Note],
    [Sequenza],
    [Attivo]
FROM [FornitoriDettaglio]
GO

CREATE VIEW [dbo].[vwClienti]
AS
SELECT
    [Cliente] AS [Conto],
    [Contatto],
    [RagioneSociale]
FROM [Clienti]
GO

CREATE VIEW [dbo].[vwClientiEContatti]
AS
SELECT
    [Cliente] AS [Conto],
    [Contatto],
    [RagioneSociale]
FROM [Clienti]
GO

CREATE VIEW [dbo].[vwFornitoriEContatti]
AS
SELECT
    [Fornitore] AS [Conto],
    [Contatto],
    [RagioneSociale]
FROM [Fornitori]
GO

CREATE VIEW [dbo].[vwClientiEContattiJoinDettaglioJoinDettaglioTipoRecord]
AS
SELECT
    c.[Contatto],
    c.[RagioneSociale],
    d.[DettaglioTipoRecord],
    d.[DatoStringa],
    t.[Tipo]
FROM [Clienti] c
    INNER JOIN [ClientiDettaglio] d ON d.[Cliente] = c.[Cliente] AND d.[Contatto] = c.[Contatto]
    INNER JOIN [ClientiDettaglioTipoRecord] t ON t.[DettaglioTipoRecord] = d.[DettaglioTipoRecord]
GO

CREATE VIEW [dbo].[vwFornitoriEContattiJoinDettaglioJoinDettaglioTipoRecord]
AS
SELECT
    f.[Contatto],
    f.[RagioneSociale],
    d.[DettaglioTipoRecord],
    d.[DatoStringa],
    t.[Tipo]
FROM [Fornitori] f
    INNER JOIN [FornitoriDettaglio] d ON d.[Fornitore] = f.[Fornitore] AND d.[Contatto] = f.[Contatto]
    INNER JOIN [FornitoriDettaglioTipoRecord] t ON t.[DettaglioTipoRecord] = d.[DettaglioTipoRecord]
GO

CREATE VIEW [dbo].[vwArticoliInsiemiStrutture]
AS
SELECT
    [ID],
    [IDPadre],
    [IDRadice],
    [Progressivo],
    [Descrizione],
    [Livello]
FROM [ArticoliInsiemiStrutture]
GO

CREATE VIEW [dbo].[vwArticoli_ArticoliInsiemiStruttureJoinArticoli]
AS
SELECT
    aa.[ID],
    aa.[Produttore],
    aa.[Articolo],
    a.[Descrizione],
    a.[Status]
FROM [Articoli_ArticoliInsiemiStrutture] aa
    INNER JOIN [Articoli] a ON a.[Produttore] = aa.[Produttore] AND a.[Articolo] = aa.[Articolo]
GO

CREATE VIEW [dbo].[vwDocumentiArticoli_ArticoliInsiemiStrutture]
AS
SELECT
    [ID],
    [Produttore],
    [Articolo]
FROM [Articoli_ArticoliInsiemiStrutture]
GO

CREATE VIEW [dbo].[vwListini]
AS
SELECT
    [Listino],
    [Descrizione],
    [ListinoComplementare]
FROM [Listini]
GO

CREATE VIEW [dbo].[vwUISceltaArticoliClassi]
AS
SELECT
    [Classe],
    [Proprieta]
FROM [UISceltaArticoliClassi]
GO

CREATE VIEW [dbo].[vwUISceltaArticoliPannelli]
AS
SELECT
    [Pannello],
    [Descrizione],
    [Utilizzo],
    [Startup],
    [Proprieta]
FROM [UISceltaArticoliPannelli]
GO

CREATE VIEW [dbo].[vwUISceltaArticoliPannelliDettaglio]
AS
SELECT
    [Pannello],
    [Progressivo],
    [Classe],
    [Proprieta]
FROM [UISceltaArticoliPannelliDettaglio]
GO

CREATE VIEW [dbo].[vwArticoli]
AS
SELECT
    [Produttore],
    [Articolo],
    [Descrizione],
    [Status],
    [MastroFattureVendita],
    [ContoFattureVendita],
    [MastroNCVendita],
    [ContoNCVendita],
    [MastroFattureAcquisto],
    [ContoFattureAcquisto],
    [MastroNCAcquisto],
    [ContoNCAcquisto],
    [RighelloTGC]
FROM [Articoli]
GO

CREATE VIEW [dbo].[vwArticoliDettaglio]
AS
SELECT
    [Produttore],
    [Articolo],
    [Progressivo],
    [DettaglioTipoRecord],
    [DatoStringa],
    [DatoIntero],
    [DatoDecimale],
    [DatoData],
    [DatoBooleano],
    [Note],
    [Sequenza],
    [Attivo]
FROM [ArticoliDettaglio]
GO

CREATE VIEW [dbo].[vwArticoliDettaglioTipoRecord]
AS
SELECT
    [DettaglioTipoRecord],
    [Tipo],
    [Sequenza]
FROM [ArticoliDettaglioTipoRecord]
GO

CREATE VIEW [dbo].[vwClientiDettaglioTipoRecord]
AS
SELECT
    [DettaglioTipoRecord],
    [Tipo],
    [Sequenza]
FROM [ClientiDettaglioTipoRecord]
GO

CREATE VIEW [dbo].[vwFornitoriDettaglioTipoRecord]
AS
SELECT
    [DettaglioTipoRecord],
    [Tipo],
    [Sequenza]
FROM [FornitoriDettaglioTipoRecord]
GO

CREATE VIEW [dbo].[vwContabilitaContiJoinMastri]
AS
SELECT
    c.[Mastro],
    c.[Conto],
    c.[Descrizione],
    m.[Descrizione] AS [DescrizioneMastro]
FROM [ContabilitaConti] c
    INNER JOIN [ContabilitaMastri] m ON m.[Mastro] = c.[Mastro]
GO

-- 002 Utilities.GetGiacenza reads this view's text (006 FdViewGetSqlScript takes it from 'SELECT ', with its
-- space) and puts its filter before 'GROUP BY '.
CREATE VIEW [dbo].[vwMagazzinoGiacenza]
AS
SELECT MagazzinoMovimenti.[Produttore],
    MagazzinoMovimenti.[Articolo],
    SUM(MagazzinoMovimenti.[GiacenzaIniziale]) AS [GiacenzaIniziale],
    SUM(MagazzinoMovimenti.[Entrate]) AS [Entrate],
    SUM(MagazzinoMovimenti.[Uscite]) AS [Uscite]
FROM [MagazzinoMovimenti]
GROUP BY MagazzinoMovimenti.[Produttore], MagazzinoMovimenti.[Articolo]
GO

CREATE VIEW [dbo].[vwSerieDettaglio]
AS
SELECT
    [Serie],
    [Progressivo],
    [DallaData],
    [AllaData],
    [UtenteEsclusivo],
    [UltimoNumeroUsato],
    [NumeroFinale],
    [NotificaAlNumero],
    [Prefisso],
    [NumeroCifre]
FROM [SerieDettaglio]
GO

CREATE VIEW [dbo].[vwDocAllStatus]
AS
SELECT
    [Tipo],
    [SerieUtilizzo],
    [Status]
FROM [DocAllStatus]
GO

CREATE VIEW [dbo].[vwProduttori]
AS
SELECT
    [Produttore],
    [Descrizione],
    [Status]
FROM [Produttori]
GO

CREATE VIEW [dbo].[vwArticoliBarCodeJoinArticoli]
AS
SELECT
    b.[BarCode],
    b.[Produttore],
    b.[Articolo],
    b.[ProgressivoRighelloTGC],
    a.[Descrizione],
    a.[Status]
FROM [ArticoliBarCode] b
    INNER JOIN [Articoli] a ON a.[Produttore] = b.[Produttore] AND a.[Articolo] = b.[Articolo]
GO

CREATE VIEW [dbo].[vwArticoliBarCodeConfezioniJoinArticoli]
AS
SELECT
    b.[BarCode],
    b.[Produttore],
    b.[Articolo],
    b.[ProduttorePadre],
    b.[ArticoloPadre],
    b.[Pezzi],
    b.[DescrizioneConfezione],
    a.[Descrizione],
    a.[Status]
FROM [ArticoliBarCodeConfezioni] b
    INNER JOIN [Articoli] a ON a.[Produttore] = b.[ProduttorePadre] AND a.[Articolo] = b.[ArticoloPadre]
GO

CREATE VIEW [dbo].[vwRighelliTGCDettaglio]
AS
SELECT
    [RighelloTGC],
    [Progressivo],
    [Sequenza],
    [Descrizione]
FROM [RighelliTGCDettaglio]
GO

CREATE VIEW [dbo].[vwPostazioni_SerieJoinSerie]
AS
SELECT
    ps.[Postazione],
    ps.[Serie],
    s.[Utilizzo],
    ps.[Attivo],
    s.[Attivo] AS [AttivoSerie],
    s.[ConsentiNumeroManuale],
    ps.[Sequenza]
FROM [Postazioni_Serie] ps
    INNER JOIN [Serie] s ON s.[Serie] = ps.[Serie]
GO

CREATE VIEW [dbo].[vwClienti_ClientiInsiemiStruttureJoinClientiInsiemiStrutture]
AS
SELECT
    cc.[ID],
    cc.[Cliente],
    cc.[Contatto],
    ci.[IDRadice],
    ci.[Descrizione]
FROM [Clienti_ClientiInsiemiStrutture] cc
    INNER JOIN [ClientiInsiemiStrutture] ci ON ci.[ID] = cc.[ID]
GO

-- Price lists (002 StoredProcedures/Listino.vb). What each output is comes from its caller: an article's price
-- in a list with its validity dates, five cascade discounts, price multiplier, quantity divisor and
-- commission; -1 marks a price or commission that was not found (CalcoloListino.GetValues), discounts
-- not found are 0. LI_ is the standard list (@ListinoStandard), PE_ the customer's list
-- (@ListinoPersonalizzato), both read from ListiniDettaglio, the row valid on @DataAttuale (the latest
-- DataDaPrezzo when several are). GR_ is the condition of the customer's group and the article's group
-- (Condizioni_ClientiInsiemi_ArticoliInsiemi, the same join Listino.AdCheckCondizioniVenditaPerGruppi
-- runs, under the two roots the caller found), valid on @DataAttuale, of the highest FasciaQuantita not
-- above @Quantita. OF_ (offers) is named by no table of the code: its outputs stay "not found".
CREATE PROCEDURE [dbo].[ListinoGlobale]
    @ListinoStandard int,
    @ListinoPersonalizzato int,
    @Cliente int,
    @Contatto int,
    @IDRadiceCliente int,
    @IDRadiceArticolo int,
    @Produttore varchar(30),
    @Articolo varchar(30),
    @FasciaPrezzo decimal(18, 5),
    @Quantita decimal(18, 5),
    @DataAttuale datetime,
    @LI_Prezzo decimal(18, 5) OUTPUT,
    @LI_DataDaPrezzo datetime OUTPUT,
    @LI_DataAPrezzo datetime OUTPUT,
    @LI_Sconto1 decimal(18, 5) OUTPUT,
    @LI_Sconto2 decimal(18, 5) OUTPUT,
    @LI_Sconto3 decimal(18, 5) OUTPUT,
    @LI_Sconto4 decimal(18, 5) OUTPUT,
    @LI_Sconto5 decimal(18, 5) OUTPUT,
    @LI_MolPrezzo int OUTPUT,
    @LI_DivQuantita int OUTPUT,
    @LI_Provvigione decimal(18, 5) OUTPUT,
    @PE_Prezzo decimal(18, 5) OUTPUT,
    @PE_DataDaPrezzo datetime OUTPUT,
    @PE_DataAPrezzo datetime OUTPUT,
    @PE_Sconto1 decimal(18, 5) OUTPUT,
    @PE_Sconto2 decimal(18, 5) OUTPUT,
    @PE_Sconto3 decimal(18, 5) OUTPUT,
    @PE_Sconto4 decimal(18, 5) OUTPUT,
    @PE_Sconto5 decimal(18, 5) OUTPUT,
    @PE_MolPrezzo int OUTPUT,
    @PE_DivQuantita int OUTPUT,
    @PE_Provvigione decimal(18, 5) OUTPUT,
    @GR_Sconto1 decimal(18, 5) OUTPUT,
    @GR_Sconto2 decimal(18, 5) OUTPUT,
    @GR_Sconto3 decimal(18, 5) OUTPUT,
    @GR_MolPrezzo int OUTPUT,
    @GR_DivQuantita int OUTPUT,
    @GR_Provvigione decimal(18, 5) OUTPUT,
    @GR_ScontiComplementari bit OUTPUT,
    @OF_Prezzo decimal(18, 5) OUTPUT,
    @OF_DataDaPrezzo datetime OUTPUT,
    @OF_DataAPrezzo datetime OUTPUT,
    @OF_Sconto1 decimal(18, 5) OUTPUT,
    @OF_Sconto2 decimal(18, 5) OUTPUT,
    @OF_Sconto3 decimal(18, 5) OUTPUT,
    @OF_MolPrezzo int OUTPUT,
    @OF_DivQuantita int OUTPUT,
    @OF_Provvigione decimal(18, 5) OUTPUT,
    @OF_ScontiComplementari bit OUTPUT
AS
BEGIN
    SET NOCOUNT ON

    SET @LI_Prezzo = -1
    SET @LI_DataDaPrezzo = NULL
    SET @LI_DataAPrezzo = NULL
    SET @LI_Sconto1 = 0
    SET @LI_Sconto2 = 0
    SET @LI_Sconto3 = 0
    SET @LI_Sconto4 = 0
    SET @LI_Sconto5 = 0
    SET @LI_MolPrezzo = 1
    SET @LI_DivQuantita = 1
    SET @LI_Provvigione = -1
    SET @PE_Prezzo = -1
    SET @PE_DataDaPrezzo = NULL
    SET @PE_DataAPrezzo = NULL
    SET @PE_Sconto1 = 0
    SET @PE_Sconto2 = 0
    SET @PE_Sconto3 = 0
    SET @PE_Sconto4 = 0
    SET @PE_Sconto5 = 0
    SET @PE_MolPrezzo = 1
    SET @PE_DivQuantita = 1
    SET @PE_Provvigione = -1
    SET @GR_Sconto1 = 0
    SET @GR_Sconto2 = 0
    SET @GR_Sconto3 = 0
    SET @GR_MolPrezzo = 1
    SET @GR_DivQuantita = 1
    SET @GR_Provvigione = -1
    SET @GR_ScontiComplementari = 0
    SET @OF_Prezzo = -1
    SET @OF_DataDaPrezzo = NULL
    SET @OF_DataAPrezzo = NULL
    SET @OF_Sconto1 = 0
    SET @OF_Sconto2 = 0
    SET @OF_Sconto3 = 0
    SET @OF_MolPrezzo = 1
    SET @OF_DivQuantita = 1
    SET @OF_Provvigione = -1
    SET @OF_ScontiComplementari = 0

    SELECT
        @LI_Prezzo = d.[Prezzo],
        @LI_DataDaPrezzo = d.[DataDaPrezzo],
        @LI_DataAPrezzo = d.[DataAPrezzo],
        @LI_Sconto1 = d.[Sconto1],
        @LI_Sconto2 = d.[Sconto2],
        @LI_Sconto3 = d.[Sconto3],
        @LI_Sconto4 = d.[Sconto4],
        @LI_Sconto5 = d.[Sconto5],
        @LI_MolPrezzo = d.[MolPrezzo],
        @LI_DivQuantita = d.[DivQuantita],
        @LI_Provvigione = d.[Provvigione]
    FROM (SELECT TOP 1 [Prezzo], [DataDaPrezzo], [DataAPrezzo], [Sconto1], [Sconto2], [Sconto3], [Sconto4], [Sconto5], [MolPrezzo], [DivQuantita], [Provvigione]
          FROM [ListiniDettaglio]
          WHERE [Listino] = @ListinoStandard AND [Produttore] = @Produttore AND [Articolo] = @Articolo
              AND [DataDaPrezzo] <= @DataAttuale AND [DataAPrezzo] >= @DataAttuale
          ORDER BY [DataDaPrezzo] DESC) AS d

    SELECT
        @PE_Prezzo = d.[Prezzo],
        @PE_DataDaPrezzo = d.[DataDaPrezzo],
        @PE_DataAPrezzo = d.[DataAPrezzo],
        @PE_Sconto1 = d.[Sconto1],
        @PE_Sconto2 = d.[Sconto2],
        @PE_Sconto3 = d.[Sconto3],
        @PE_Sconto4 = d.[Sconto4],
        @PE_Sconto5 = d.[Sconto5],
        @PE_MolPrezzo = d.[MolPrezzo],
        @PE_DivQuantita = d.[DivQuantita],
        @PE_Provvigione = d.[Provvigione]
    FROM (SELECT TOP 1 [Prezzo], [DataDaPrezzo], [DataAPrezzo], [Sconto1], [Sconto2], [Sconto3], [Sconto4], [Sconto5], [MolPrezzo], [DivQuantita], [Provvigione]
          FROM [ListiniDettaglio]
          WHERE [Listino] = @ListinoPersonalizzato AND [Produttore] = @Produttore AND [Articolo] = @Articolo
              AND [DataDaPrezzo] <= @DataAttuale AND [DataAPrezzo] >= @DataAttuale
          ORDER BY [DataDaPrezzo] DESC) AS d

    SELECT
        @GR_Sconto1 = d.[Sconto1],
        @GR_Sconto2 = d.[Sconto2],
        @GR_Sconto3 = d.[Sconto3],
        @GR_MolPrezzo = d.[MolPrezzo],
        @GR_DivQuantita = d.[DivQuantita],
        @GR_Provvigione = d.[Provvigione],
        @GR_ScontiComplementari = d.[ScontiComplementari]
    FROM (SELECT TOP 1 c.[Sconto1], c.[Sconto2], c.[Sconto3], c.[MolPrezzo], c.[DivQuantita], c.[Provvigione], c.[ScontiComplementari]
          FROM [Condizioni_ClientiInsiemi_ArticoliInsiemi] c
              INNER JOIN [ClientiInsiemiStrutture] ci ON ci.[ID] = c.[IDCliente]
              INNER JOIN [Clienti_ClientiInsiemiStrutture] cc ON cc.[ID] = ci.[ID]
              INNER JOIN [ArticoliInsiemiStrutture] ai ON ai.[ID] = c.[IDArticolo]
              INNER JOIN [Articoli_ArticoliInsiemiStrutture] aa ON aa.[ID] = ai.[ID]
          WHERE ci.[IDRadice] = @IDRadiceCliente AND ai.[IDRadice] = @IDRadiceArticolo
              AND cc.[Cliente] = @Cliente AND cc.[Contatto] = @Contatto
              AND aa.[Produttore] = @Produttore AND aa.[Articolo] = @Articolo
              AND c.[Dal] <= @DataAttuale AND c.[Al] >= @DataAttuale AND c.[FasciaQuantita] <= @Quantita
          ORDER BY c.[FasciaQuantita] DESC) AS d

    RETURN 0
END
GO

-- The batch form of ListinoGlobale: @StringaValori holds the rows of ListiniIn one after the other, every
-- value followed by @Separatore but the last (Listino.GetListFromTable): ListinoStandard,
-- ListinoPersonalizzato, Cliente, Contatto, IDRadiceCliente, IDRadiceArticolo, Produttore, Articolo,
-- FasciaPrezzo, Quantita, DataAttuale (dd/MM/yyyy), decimals as ToString writes them (a decimal comma is
-- read as a point). One result row per input row, in input order, with the columns of ListiniOut.
CREATE PROCEDURE [dbo].[ListinoGlobaleDaQuery]
    @StringaValori ntext,
    @Separatore varchar(1)
AS
BEGIN
    SET NOCOUNT ON

    DECLARE @Valori nvarchar(max)
    DECLARE @Riga int
    DECLARE @Inizio int
    DECLARE @Fine int
    DECLARE @Lunghezza int
    DECLARE @ListinoStandard int
    DECLARE @ListinoPersonalizzato int
    DECLARE @Cliente int
    DECLARE @Contatto int
    DECLARE @IDRadiceCliente int
    DECLARE @IDRadiceArticolo int
    DECLARE @Produttore varchar(30)
    DECLARE @Articolo varchar(30)
    DECLARE @FasciaPrezzo decimal(18, 5)
    DECLARE @Quantita decimal(18, 5)
    DECLARE @DataAttuale datetime
    DECLARE @LI_Prezzo decimal(18, 5)
    DECLARE @LI_DataDaPrezzo datetime
    DECLARE @LI_DataAPrezzo datetime
    DECLARE @LI_Sconto1 decimal(18, 5)
    DECLARE @LI_Sconto2 decimal(18, 5)
    DECLARE @LI_Sconto3 decimal(18, 5)
    DECLARE @LI_Sconto4 decimal(18, 5)
    DECLARE @LI_Sconto5 decimal(18, 5)
    DECLARE @LI_MolPrezzo int
    DECLARE @LI_DivQuantita int
    DECLARE @LI_Provvigione decimal(18, 5)
    DECLARE @PE_Prezzo decimal(18, 5)
    DECLARE @PE_DataDaPrezzo datetime
    DECLARE @PE_DataAPrezzo datetime
    DECLARE @PE_Sconto1 decimal(18, 5)
    DECLARE @PE_Sconto2 decimal(18, 5)
    DECLARE @PE_Sconto3 decimal(18, 5)
    DECLARE @PE_Sconto4 decimal(18, 5)
    DECLARE @PE_Sconto5 decimal(18, 5)
    DECLARE @PE_MolPrezzo int
    DECLARE @PE_DivQuantita int
    DECLARE @PE_Provvigione decimal(18, 5)
    DECLARE @GR_Sconto1 decimal(18, 5)
    DECLARE @GR_Sconto2 decimal(18, 5)
    DECLARE @GR_Sconto3 decimal(18, 5)
    DECLARE @GR_MolPrezzo int
    DECLARE @GR_DivQuantita int
    DECLARE @GR_Provvigione decimal(18, 5)
    DECLARE @GR_ScontiComplementari bit
    DECLARE @OF_Prezzo decimal(18, 5)
    DECLARE @OF_DataDaPrezzo datetime
    DECLARE @OF_DataAPrezzo datetime
    DECLARE @OF_Sconto1 decimal(18, 5)
    DECLARE @OF_Sconto2 decimal(18, 5)
    DECLARE @OF_Sconto3 decimal(18, 5)
    DECLARE @OF_MolPrezzo int
    DECLARE @OF_DivQuantita int
    DECLARE @OF_Provvigione decimal(18, 5)
    DECLARE @OF_ScontiComplementari bit

    CREATE TABLE #ListiniOut (
        [Riga] int NOT NULL,
        [ListinoStandard] int NULL,
        [ListinoPersonalizzato] int NULL,
        [Cliente] int NULL,
        [Contatto] int NULL,
        [IDRadiceCliente] int NULL,
        [IDRadiceArticolo] int NULL,
        [Produttore] varchar(30) NULL,
        [Articolo] varchar(30) NULL,
        [FasciaPrezzo] decimal(18, 5) NULL,
        [Quantita] decimal(18, 5) NULL,
        [DataAttuale] datetime NULL,
        [LI_Prezzo] decimal(18, 5) NULL,
        [LI_DataDaPrezzo] datetime NULL,
        [LI_DataAPrezzo] datetime NULL,
        [LI_Sconto1] decimal(18, 5) NULL,
        [LI_Sconto2] decimal(18, 5) NULL,
        [LI_Sconto3] decimal(18, 5) NULL,
        [LI_Sconto4] decimal(18, 5) NULL,
        [LI_Sconto5] decimal(18, 5) NULL,
        [LI_MolPrezzo] int NULL,
        [LI_DivQuantita] int NULL,
        [LI_Provvigione] decimal(18, 5) NULL,
        [PE_Prezzo] decimal(18, 5) NULL,
        [PE_DataDaPrezzo] datetime NULL,
        [PE_DataAPrezzo] datetime NULL,
        [PE_Sconto1] decimal(18, 5) NULL,
        [PE_Sconto2] decimal(18, 5) NULL,
        [PE_Sconto3] decimal(18, 5) NULL,
        [PE_Sconto4] decimal(18, 5) NULL,
        [PE_Sconto5] decimal(18, 5) NULL,
        [PE_MolPrezzo] int NULL,
        [PE_DivQuantita] int NULL,
        [PE_Provvigione] decimal(18, 5) NULL,
        [GR_Sconto1] decimal(18, 5) NULL,
        [GR_Sconto2] decimal(18, 5) NULL,
        [GR_Sconto3] decimal(18, 5) NULL,
        [GR_MolPrezzo] int NULL,
        [GR_DivQuantita] int NULL,
        [GR_Provvigione] decimal(18, 5) NULL,
        [GR_ScontiComplementari] bit NULL,
        [OF_Prezzo] decimal(18, 5) NULL,
        [OF_DataDaPrezzo] datetime NULL,
        [OF_DataAPrezzo] datetime NULL,
        [OF_Sconto1] decimal(18, 5) NULL,
        [OF_Sconto2] decimal(18, 5) NULL,
        [OF_Sconto3] decimal(18, 5) NULL,
        [OF_MolPrezzo] int NULL,
        [OF_DivQuantita] int NULL,
        [OF_Provvigione] decimal(18, 5) NULL,
        [OF_ScontiComplementari] bit NULL
    )

    SET @Valori = CAST(@StringaValori AS nvarchar(max))
    SET @Lunghezza = LEN(@Valori)
    SET @Riga = 0
    SET @Inizio = 1
    WHILE @Inizio <= @Lunghezza
    BEGIN
        SET @Fine = CHARINDEX(@Separatore, @Valori + @Separatore, @Inizio)
        SET @ListinoStandard = CAST(SUBSTRING(@Valori, @Inizio, @Fine - @Inizio) AS int)
        SET @Inizio = @Fine + 1
        SET @Fine = CHARINDEX(@Separatore, @Valori + @Separatore, @Inizio)
        SET @ListinoPersonalizzato = CAST(SUBSTRING(@Valori, @Inizio, @Fine - @Inizio) AS int)
        SET @Inizio = @Fine + 1
        SET @Fine = CHARINDEX(@Separatore, @Valori + @Separatore, @Inizio)
        SET @Cliente = CAST(SUBSTRING(@Valori, @Inizio, @Fine - @Inizio) AS int)
        SET @Inizio = @Fine + 1
        SET @Fine = CHARINDEX(@Separatore, @Valori + @Separatore, @Inizio)
        SET @Contatto = CAST(SUBSTRING(@Valori, @Inizio, @Fine - @Inizio) AS int)
        SET @Inizio = @Fine + 1
        SET @Fine = CHARINDEX(@Separatore, @Valori + @Separatore, @Inizio)
        SET @IDRadiceCliente = CAST(SUBSTRING(@Valori, @Inizio, @Fine - @Inizio) AS int)
        SET @Inizio = @Fine + 1
        SET @Fine = CHARINDEX(@Separatore, @Valori + @Separatore, @Inizio)
        SET @IDRadiceArticolo = CAST(SUBSTRING(@Valori, @Inizio, @Fine - @Inizio) AS int)
        SET @Inizio = @Fine + 1
        SET @Fine = CHARINDEX(@Separatore, @Valori + @Separatore, @Inizio)
        SET @Produttore = SUBSTRING(@Valori, @Inizio, @Fine - @Inizio)
        SET @Inizio = @Fine + 1
        SET @Fine = CHARINDEX(@Separatore, @Valori + @Separatore, @Inizio)
        SET @Articolo = SUBSTRING(@Valori, @Inizio, @Fine - @Inizio)
        SET @Inizio = @Fine + 1
        SET @Fine = CHARINDEX(@Separatore, @Valori + @Separatore, @Inizio)
        SET @FasciaPrezzo = CAST(REPLACE(SUBSTRING(@Valori, @Inizio, @Fine - @Inizio), ',', '.') AS decimal(18, 5))
        SET @Inizio = @Fine + 1
        SET @Fine = CHARINDEX(@Separatore, @Valori + @Separatore, @Inizio)
        SET @Quantita = CAST(REPLACE(SUBSTRING(@Valori, @Inizio, @Fine - @Inizio), ',', '.') AS decimal(18, 5))
        SET @Inizio = @Fine + 1
        SET @Fine = CHARINDEX(@Separatore, @Valori + @Separatore, @Inizio)
        SET @DataAttuale = CONVERT(datetime, SUBSTRING(@Valori, @Inizio, @Fine - @Inizio), 103)
        SET @Inizio = @Fine + 1

        EXEC [dbo].[ListinoGlobale]
            @ListinoStandard,
            @ListinoPersonalizzato,
            @Cliente,
            @Contatto,
            @IDRadiceCliente,
            @IDRadiceArticolo,
            @Produttore,
            @Articolo,
            @FasciaPrezzo,
            @Quantita,
            @DataAttuale,
            @LI_Prezzo OUTPUT,
            @LI_DataDaPrezzo OUTPUT,
            @LI_DataAPrezzo OUTPUT,
            @LI_Sconto1 OUTPUT,
            @LI_Sconto2 OUTPUT,
            @LI_Sconto3 OUTPUT,
            @LI_Sconto4 OUTPUT,
            @LI_Sconto5 OUTPUT,
            @LI_MolPrezzo OUTPUT,
            @LI_DivQuantita OUTPUT,
            @LI_Provvigione OUTPUT,
            @PE_Prezzo OUTPUT,
            @PE_DataDaPrezzo OUTPUT,
            @PE_DataAPrezzo OUTPUT,
            @PE_Sconto1 OUTPUT,
            @PE_Sconto2 OUTPUT,
            @PE_Sconto3 OUTPUT,
            @PE_Sconto4 OUTPUT,
            @PE_Sconto5 OUTPUT,
            @PE_MolPrezzo OUTPUT,
            @PE_DivQuantita OUTPUT,
            @PE_Provvigione OUTPUT,
            @GR_Sconto1 OUTPUT,
            @GR_Sconto2 OUTPUT,
            @GR_Sconto3 OUTPUT,
            @GR_MolPrezzo OUTPUT,
            @GR_DivQuantita OUTPUT,
            @GR_Provvigione OUTPUT,
            @GR_ScontiComplementari OUTPUT,
            @OF_Prezzo OUTPUT,
            @OF_DataDaPrezzo OUTPUT,
            @OF_DataAPrezzo OUTPUT,
            @OF_Sconto1 OUTPUT,
            @OF_Sconto2 OUTPUT,
            @OF_Sconto3 OUTPUT,
            @OF_MolPrezzo OUTPUT,
            @OF_DivQuantita OUTPUT,
            @OF_Provvigione OUTPUT,
            @OF_ScontiComplementari OUTPUT

        INSERT INTO #ListiniOut ([Riga], [ListinoStandard], [ListinoPersonalizzato], [Cliente], [Contatto], [IDRadiceCliente], [IDRadiceArticolo], [Produttore], [Articolo], [FasciaPrezzo], [Quantita], [DataAttuale], [LI_Prezzo], [LI_DataDaPrezzo], [LI_DataAPrezzo], [LI_Sconto1], [LI_Sconto2], [LI_Sconto3], [LI_Sconto4], [LI_Sconto5], [LI_MolPrezzo], [LI_DivQuantita], [LI_Provvigione], [PE_Prezzo], [PE_DataDaPrezzo], [PE_DataAPrezzo], [PE_Sconto1], [PE_Sconto2], [PE_Sconto3], [PE_Sconto4], [PE_Sconto5], [PE_MolPrezzo], [PE_DivQuantita], [PE_Provvigione], [GR_Sconto1], [GR_Sconto2], [GR_Sconto3], [GR_MolPrezzo], [GR_DivQuantita], [GR_Provvigione], [GR_ScontiComplementari], [OF_Prezzo], [OF_DataDaPrezzo], [OF_DataAPrezzo], [OF_Sconto1], [OF_Sconto2], [OF_Sconto3], [OF_MolPrezzo], [OF_DivQuantita], [OF_Provvigione], [OF_ScontiComplementari])
        VALUES (@Riga, @ListinoStandard, @ListinoPersonalizzato, @Cliente, @Contatto, @IDRadiceCliente, @IDRadiceArticolo, @Produttore, @Articolo, @FasciaPrezzo, @Quantita, @DataAttuale, @LI_Prezzo, @LI_DataDaPrezzo, @LI_DataAPrezzo, @LI_Sconto1, @LI_Sconto2, @LI_Sconto3, @LI_Sconto4, @LI_Sconto5, @LI_MolPrezzo, @LI_DivQuantita, @LI_Provvigione, @PE_Prezzo, @PE_DataDaPrezzo, @PE_DataAPrezzo, @PE_Sconto1, @PE_Sconto2, @PE_Sconto3, @PE_Sconto4, @PE_Sconto5, @PE_MolPrezzo, @PE_DivQuantita, @PE_Provvigione, @GR_Sconto1, @GR_Sconto2, @GR_Sconto3, @GR_MolPrezzo, @GR_DivQuantita, @GR_Provvigione, @GR_ScontiComplementari, @OF_Prezzo, @OF_DataDaPrezzo, @OF_DataAPrezzo, @OF_Sconto1, @OF_Sconto2, @OF_Sconto3, @OF_MolPrezzo, @OF_DivQuantita, @OF_Provvigione, @OF_ScontiComplementari)
        SET @Riga = @Riga + 1
    END

    SELECT [ListinoStandard], [ListinoPersonalizzato], [Cliente], [Contatto], [IDRadiceCliente], [IDRadiceArticolo], [Produttore], [Articolo], [FasciaPrezzo], [Quantita], [DataAttuale], [LI_Prezzo], [LI_DataDaPrezzo], [LI_DataAPrezzo], [LI_Sconto1], [LI_Sconto2], [LI_Sconto3], [LI_Sconto4], [LI_Sconto5], [LI_MolPrezzo], [LI_DivQuantita], [LI_Provvigione], [PE_Prezzo], [PE_DataDaPrezzo], [PE_DataAPrezzo], [PE_Sconto1], [PE_Sconto2], [PE_Sconto3], [PE_Sconto4], [PE_Sconto5], [PE_MolPrezzo], [PE_DivQuantita], [PE_Provvigione], [GR_Sconto1], [GR_Sconto2], [GR_Sconto3], [GR_MolPrezzo], [GR_DivQuantita], [GR_Provvigione], [GR_ScontiComplementari], [OF_Prezzo], [OF_DataDaPrezzo], [OF_DataAPrezzo], [OF_Sconto1], [OF_Sconto2], [OF_Sconto3], [OF_MolPrezzo], [OF_DivQuantita], [OF_Provvigione], [OF_ScontiComplementari]
    FROM #ListiniOut
    ORDER BY [Riga]
    DROP TABLE #ListiniOut
    RETURN 0
END
GO

-- Rows the commerce programs need to start (002 Env.Initialize): the workstation of each user of SelveLia
-- (Postazione = user name, 016's Administrator and root; Sistema is the default workstation, depot -1) and
-- their depots; depot -1 ("Sistema") is the one of settings valid for every depot.
INSERT INTO [Depositi] ([Deposito], [Pseudonimo], [Sequenza], [Paese], [Nodo]) VALUES (-1, N'Sistema', 0, N'IT', 0)
INSERT INTO [Depositi] ([Deposito], [Pseudonimo], [Sequenza], [Paese], [Nodo]) VALUES (1, N'Sede', 1, N'IT', 0)
INSERT INTO [Postazioni] ([Postazione], [Deposito], [Reparto], [Sequenza]) VALUES (N'Sistema', -1, 0, 0)
INSERT INTO [Postazioni] ([Postazione], [Deposito], [Reparto], [Sequenza]) VALUES (N'Administrator', 1, 1, 1)
INSERT INTO [Postazioni] ([Postazione], [Deposito], [Reparto], [Sequenza]) VALUES (N'root', 1, 1, 2)
-- The company code (002 Ditta.LoadFromDataBase, for every depot and workstation): codes starting with
-- 1002 are accepted whatever the enterprise of the database's owner (SelveLia's owner 'Vellelio').
INSERT INTO [Parametri] ([Categoria], [Parametro], [Deposito], [Postazione], [ValoreStringa]) VALUES (N'Ditta', N'Codice Ditta', -1, N'Sistema', N'1002')
-- The record types of the customers' and suppliers' info records that 008's recipients' pickers list (Tipo as
-- 008 Globale.dettaglioTipoRecordIndirizzoMail/...NumeroFax) and 003's info editors take, each named as its Tipo.
INSERT INTO [ClientiDettaglioTipoRecord] ([DettaglioTipoRecord], [Tipo], [Sequenza]) VALUES (N'Indirizzo email', N'Indirizzo email', 1)
INSERT INTO [ClientiDettaglioTipoRecord] ([DettaglioTipoRecord], [Tipo], [Sequenza]) VALUES (N'Numero fax', N'Numero fax', 2)
INSERT INTO [FornitoriDettaglioTipoRecord] ([DettaglioTipoRecord], [Tipo], [Sequenza]) VALUES (N'Indirizzo email', N'Indirizzo email', 1)
INSERT INTO [FornitoriDettaglioTipoRecord] ([DettaglioTipoRecord], [Tipo], [Sequenza]) VALUES (N'Numero fax', N'Numero fax', 2)
-- The record types of the articles' info records that 002's Costanti.ArticoliDettaglioTipoRecord* name (flags for
-- the statistics), each a yes/no value (Tipo as 003's ArticoliInformazioniEditorBaseForm reads it).
INSERT INTO [ArticoliDettaglioTipoRecord] ([DettaglioTipoRecord], [Tipo], [Sequenza]) VALUES (N'Escludi da statistiche', N'Si/no', 1)
INSERT INTO [ArticoliDettaglioTipoRecord] ([DettaglioTipoRecord], [Tipo], [Sequenza]) VALUES (N'Non sommare a Tot valore (ST.)', N'Si/no', 2)
INSERT INTO [ArticoliDettaglioTipoRecord] ([DettaglioTipoRecord], [Tipo], [Sequenza]) VALUES (N'Non sommare a Tot quant (ST.)', N'Si/no', 3)
GO
