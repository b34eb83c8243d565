' Sets up data access for one database. It holds a single shared FdDataset, an FdDatabase
' connection, and one wrapper object per typed table of that dataset, each wrapper pairing its
' table with the connection. Every Initialize variant creates the dataset first, then the
' database, and only then calls InitializeTables, which reads both. Callers read and edit rows
' through the wrapper fields. They write all pending changes back with Commit, which hands the
' whole dataset to the database in a single call. A small separate class carries a version label.
Imports Vellelio.Data

Public Class AdDBOrologioFULL
    ''' <summary>
    ''' Assigned by every Initialize variant before InitializeTables runs, and each wrapper is
    ''' constructed with this same instance.
    ''' </summary>
    Public Database As Vellelio.Data.FdDatabase
    ''' <summary>
    ''' The wrappers are bound to tables taken from this dataset. Because Commit sends the entire
    ''' dataset, edits made through different wrappers are committed together.
    ''' </summary>
    Public DataSet As FdDataset
    ''' <summary>
    ''' Starts as True. When False, Commit first reports a program error: its message says
    ''' GetDatasetArray has been called and asks for the commit overload that takes an array of
    ''' datasets.
    ''' </summary>
    Public CommitAllowed As Boolean = True
    Public Calendario As FdCalendario
    Public VellelioComandiSQL As FdVellelioComandiSQL
    Public VellelioDataset As FdVellelioDataset
    Public VellelioDatasetDettaglio As FdVellelioDatasetDettaglio
    Public VellelioDescrizioni As FdVellelioDescrizioni
    Public VellelioDescrizioniRichText As FdVellelioDescrizioniRichText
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
    Public GruppiDiNegozi As FdGruppiDiNegozi
    Public IButton As FdIButton
    Public Individui As FdIndividui
    Public IndividuiTimbrature As FdIndividuiTimbrature
    Public Lettori As FdLettori
    Public Licenze As FdLicenze
    Public Negozi As FdNegozi
    Public vwCalendario As FdvwCalendario
    Public vwGruppiDiNegozi As FdvwGruppiDiNegozi
    Public vwiButton As FdvwiButton
    Public vwiButtonJoinIndividui As FdvwiButtonJoinIndividui
    Public vwIndividui As FdvwIndividui
    Public vwIndividuiJoinNegozi As FdvwIndividuiJoinNegozi
    Public vwIndividuiTimbrature As FdvwIndividuiTimbrature
    Public vwIndividuiTimbratureJoinIndividuiENegozi As FdvwIndividuiTimbratureJoinIndividuiENegozi
    Public vwLettori As FdvwLettori
    Public vwLettoriJoinNegozi As FdvwLettoriJoinNegozi
    Public vwLicenze As FdvwLicenze
    Public vwNegozi As FdvwNegozi
    Public vwNegoziJoinGruppiDiNegozi As FdvwNegoziJoinGruppiDiNegozi

    ''' <summary>
    ''' Builds one wrapper per typed table of DataSet, each paired with Database, and stores it in
    ''' the field of the same name. DataSet and Database must already be set. Called before any
    ''' Initialize, Me.DataSet is Nothing and the first assignment fails with a
    ''' NullReferenceException. Calling it again replaces every wrapper field with a new instance,
    ''' and a derived class can override it to build a different set.
    ''' </summary>
    Public Overridable Sub InitializeTables()
        Me.Calendario = New FdCalendario(Me.Database, Me.DataSet.Calendario)
        Me.VellelioComandiSQL = New FdVellelioComandiSQL(Me.Database, Me.DataSet.VellelioComandiSQL)
        Me.VellelioDataset = New FdVellelioDataset(Me.Database, Me.DataSet.VellelioDataset)
        Me.VellelioDatasetDettaglio = New FdVellelioDatasetDettaglio(Me.Database, Me.DataSet.VellelioDatasetDettaglio)
        Me.VellelioDescrizioni = New FdVellelioDescrizioni(Me.Database, Me.DataSet.VellelioDescrizioni)
        Me.VellelioDescrizioniRichText = New FdVellelioDescrizioniRichText(Me.Database, Me.DataSet.VellelioDescrizioniRichText)
        Me.VellelioFilesBinary = New FdVellelioFilesBinary(Me.Database, Me.DataSet.VellelioFilesBinary)
        Me.VellelioNodiGeografici = New FdVellelioNodiGeografici(Me.Database, Me.DataSet.VellelioNodiGeografici)
        Me.VellelioNodoGeograficoLocale = New FdVellelioNodoGeograficoLocale(Me.Database, Me.DataSet.VellelioNodoGeograficoLocale)
        Me.VellelioPackagesBinary = New FdVellelioPackagesBinary(Me.Database, Me.DataSet.VellelioPackagesBinary)
        Me.VellelioPackagesBinaryDettaglio = New FdVellelioPackagesBinaryDettaglio(Me.Database, Me.DataSet.VellelioPackagesBinaryDettaglio)
        Me.VellelioParametri = New FdVellelioParametri(Me.Database, Me.DataSet.VellelioParametri)
        Me.VellelioReplica = New FdVellelioReplica(Me.Database, Me.DataSet.VellelioReplica)
        Me.VellelioReplicaDettaglio = New FdVellelioReplicaDettaglio(Me.Database, Me.DataSet.VellelioReplicaDettaglio)
        Me.VellelioReplicaSottoscrizioni = New FdVellelioReplicaSottoscrizioni(Me.Database, Me.DataSet.VellelioReplicaSottoscrizioni)
        Me.VellelioTabelle = New FdVellelioTabelle(Me.Database, Me.DataSet.VellelioTabelle)
        Me.VellelioTabelleDettaglio = New FdVellelioTabelleDettaglio(Me.Database, Me.DataSet.VellelioTabelleDettaglio)
        Me.VellelioTabelleStorico = New FdVellelioTabelleStorico(Me.Database, Me.DataSet.VellelioTabelleStorico)
        Me.VellelioVersione = New FdVellelioVersione(Me.Database, Me.DataSet.VellelioVersione)
        Me.GruppiDiNegozi = New FdGruppiDiNegozi(Me.Database, Me.DataSet.GruppiDiNegozi)
        Me.IButton = New FdIButton(Me.Database, Me.DataSet.IButton)
        Me.Individui = New FdIndividui(Me.Database, Me.DataSet.Individui)
        Me.IndividuiTimbrature = New FdIndividuiTimbrature(Me.Database, Me.DataSet.IndividuiTimbrature)
        Me.Lettori = New FdLettori(Me.Database, Me.DataSet.Lettori)
        Me.Licenze = New FdLicenze(Me.Database, Me.DataSet.Licenze)
        Me.Negozi = New FdNegozi(Me.Database, Me.DataSet.Negozi)
        Me.vwCalendario = New FdvwCalendario(Me.Database, Me.DataSet.vwCalendario)
        Me.vwGruppiDiNegozi = New FdvwGruppiDiNegozi(Me.Database, Me.DataSet.vwGruppiDiNegozi)
        Me.vwiButton = New FdvwiButton(Me.Database, Me.DataSet.vwiButton)
        Me.vwiButtonJoinIndividui = New FdvwiButtonJoinIndividui(Me.Database, Me.DataSet.vwiButtonJoinIndividui)
        Me.vwIndividui = New FdvwIndividui(Me.Database, Me.DataSet.vwIndividui)
        Me.vwIndividuiJoinNegozi = New FdvwIndividuiJoinNegozi(Me.Database, Me.DataSet.vwIndividuiJoinNegozi)
        Me.vwIndividuiTimbrature = New FdvwIndividuiTimbrature(Me.Database, Me.DataSet.vwIndividuiTimbrature)
        Me.vwIndividuiTimbratureJoinIndividuiENegozi = New FdvwIndividuiTimbratureJoinIndividuiENegozi(Me.Database, Me.DataSet.vwIndividuiTimbratureJoinIndividuiENegozi)
        Me.vwLettori = New FdvwLettori(Me.Database, Me.DataSet.vwLettori)
        Me.vwLettoriJoinNegozi = New FdvwLettoriJoinNegozi(Me.Database, Me.DataSet.vwLettoriJoinNegozi)
        Me.vwLicenze = New FdvwLicenze(Me.Database, Me.DataSet.vwLicenze)
        Me.vwNegozi = New FdvwNegozi(Me.Database, Me.DataSet.vwNegozi)
        Me.vwNegoziJoinGruppiDiNegozi = New FdvwNegoziJoinGruppiDiNegozi(Me.Database, Me.DataSet.vwNegoziJoinGruppiDiNegozi)
    End Sub
    ''' <summary>
    ''' Takes the name of the default enterprise database from Vellelio.Env and passes it to the
    ''' overload below.
    ''' </summary>
    Public Overridable Sub Initialize()
        Initialize(Vellelio.Env.FdEnv.EnterpriseDatabaseDefault.Name)
    End Sub
    ''' <summary>
    ''' Creates a fresh dataset, then opens the database that Vellelio.Env registers under
    ''' databaseName, then builds the wrappers. Calling it on an existing object drops its reference
    ''' to the previous dataset, so changes not yet committed are no longer reachable through this
    ''' object.
    ''' </summary>
    Public Overridable Sub Initialize(ByVal databaseName As String)
        Me.DataSet = New FdDataset
        Me.Database = New FdDatabase(Vellelio.Env.FdEnv.GetEnterpriseDatabase(databaseName))
        Me.InitializeTables()
    End Sub
    ''' <summary>
    ''' Same sequence as Initialize, but the FdDatabase is built directly from connectionString
    ''' through its single-argument constructor instead of from a named enterprise database.
    ''' </summary>
    Public Overridable Sub InitializeWithConnectionString(ByVal connectionString As String)
        Me.DataSet = New FdDataset
        Me.Database = New FdDatabase(connectionString)
        Me.InitializeTables()
    End Sub

    ''' <summary>
    ''' Same as the overload above, but it also passes an explicit FdDatabase.ConnectionTypes value
    ''' to the FdDatabase constructor. The dataset and wrapper setup are identical.
    ''' </summary>
    Public Overridable Sub InitializeWithConnectionString(ByVal connectionString As String, ByVal connectionType As FdDatabase.ConnectionTypes)
        Me.DataSet = New FdDataset
        Me.Database = New FdDatabase(connectionString, connectionType)
        Me.InitializeTables()
    End Sub

    ''' <summary>
    ''' Passes the whole DataSet to Database.CommitMySelf, so pending changes in all tables go
    ''' through one call rather than one per wrapper. The CommitAllowed check runs first and reports
    ''' through FdMsgBox.ErrorProgram, with True as its second argument.
    ''' </summary>
    Public Overridable Sub Commit()
        If Not Me.CommitAllowed Then Vellelio.FdMsgBox.ErrorProgram("Poichè è stata richiamata la funzione 'GetDatasetArray' la commit del singolo dataset non è più ammessa (Usare la commit che ha come parametro l'array di Dataset)", True)
        Me.Database.CommitMySelf(Me.DataSet)
    End Sub
End Class

''' <summary>
''' Exposes the data layer's version label as a compile-time constant string, readable without
''' creating an instance.
''' </summary>
Public Class AdVersionClass
    Public Const Version As String = "01-11-2007"
End Class
