Imports Vellelio.Data

''' <summary>
''' Holds one FdDataset and one FdDatabase of the commerce database, plus one typed adapter for each
''' table and view in that dataset. Every adapter shares the same Database and DataSet.
''' </summary>
Public Class AdDBVellelioCommerce
    ''' <summary>
    ''' The adapters receive this instance only while InitializeTables runs. Assigning a new
    ''' FdDatabase here afterwards does not pass it to adapters that were already built, so
    ''' InitializeTables has to run again.
    ''' </summary>
    Public Database As Vellelio.Data.FdDatabase
    ''' <summary>
    ''' Each adapter is built from one DataTable of this dataset. After the field is replaced,
    ''' existing adapters still refer to the tables of the old dataset until InitializeTables
    ''' rebuilds them.
    ''' </summary>
    Public DataSet As FdDataset
    ''' <summary>
    ''' This and every other adapter field stays Nothing until InitializeTables first runs. Any
    ''' member access on one of them before then throws NullReferenceException.
    ''' </summary>
    Public EserciziContabili As FdEserciziContabili
    Public Parametri As FdParametri
    Public VellelioFilesBinary As FdVellelioFilesBinary
    Public VellelioDescrizioniRichtext As FdVellelioDescrizioniRichtext
    Public ClientiDettaglio As FdClientiDettaglio
    Public FornitoriDettaglio As FdFornitoriDettaglio
    Public ClientiDettaglioTipoRecord As FdClientiDettaglioTipoRecord
    Public FornitoriDettaglioTipoRecord As FdFornitoriDettaglioTipoRecord
    Public ClientiInsiemiStrutture As FdClientiInsiemiStrutture
    Public Clienti_ClientiInsiemiStrutture As FdClienti_ClientiInsiemiStrutture
    Public FornitoriInsiemiStrutture As FdFornitoriInsiemiStrutture
    Public Fornitori_FornitoriInsiemiStrutture As FdFornitori_FornitoriInsiemiStrutture
    ''' <summary>
    ''' The eighteen fields from EserciziContabili to UISceltaArticoliUtilizzi are table adapters.
    ''' The twenty-five from vwParametri down are vw adapters. This gives 43 in all.
    ''' </summary>
    Public Listini As FdListini
    Public Articoli As FdArticoli
    Public UISceltaArticoliClassi As FdUISceltaArticoliClassi
    Public UISceltaArticoliPannelli As FdUISceltaArticoliPannelli
    Public UISceltaArticoliPannelliDettaglio As FdUISceltaArticoliPannelliDettaglio
    Public UISceltaArticoliUtilizzi As FdUISceltaArticoliUtilizzi
    ''' <summary>
    ''' The vw adapters are declared and built exactly like the table adapters, each from the
    ''' DataTable of the same name in DataSet.
    ''' </summary>
    Public vwParametri As FdvwParametri
    Public vwVellelioDescrizioniRichText As FdvwVellelioDescrizioniRichText
    Public vwPostazioni As FdvwPostazioni
    Public vwDepositi As FdvwDepositi
    Public vwClientiDettaglio As FdvwClientiDettaglio
    Public vwClientiContattiDettaglio As FdvwClientiContattiDettaglio
    Public vwFornitoriDettaglio As FdvwFornitoriDettaglio
    Public vwFornitoriContattiDettaglio As FdvwFornitoriContattiDettaglio
    Public vwClienti As FdvwClienti
    Public vwClientiEContatti As FdvwClientiEContatti
    Public vwFornitoriEContatti As FdvwFornitoriEContatti
    Public vwArticoliInsiemiStrutture As FdvwArticoliInsiemiStrutture
    Public vwArticoli_ArticoliInsiemiStruttureJoinArticoli As FdvwArticoli_ArticoliInsiemiStruttureJoinArticoli
    Public vwDocumentiArticoli_ArticoliInsiemiStrutture As FdvwDocumentiArticoli_ArticoliInsiemiStrutture
    Public vwListini As FdvwListini
    Public vwUISceltaArticoliClassi As FdvwUISceltaArticoliClassi
    Public vwUISceltaArticoliPannelli As FdvwUISceltaArticoliPannelli
    Public vwUISceltaArticoliPannelliDettaglio As FdvwUISceltaArticoliPannelliDettaglio
    Public vwArticoliDettaglio As FdvwArticoliDettaglio
    Public vwArticoliDettaglioTipoRecord As FdvwArticoliDettaglioTipoRecord
    Public vwClientiDettaglioTipoRecord As FdvwClientiDettaglioTipoRecord
    Public vwFornitoriDettaglioTipoRecord As FdvwFornitoriDettaglioTipoRecord
    Public vwContabilitaContiJoinMastri As FdvwContabilitaContiJoinMastri
    Public vwSerieDettaglio As FdvwSerieDettaglio
    Public vwDocAllStatus As FdvwDocAllStatus

    ''' <summary>
    ''' Binds each adapter to the table Me.DataSet holds now, so DataSet and Database are set first.
    ''' </summary>
    Public Overridable Sub InitializeTables()
        ' Me.DataSet is read on this first line, so a Nothing DataSet throws here before any field
        ' is replaced, and the old adapters stay as they were. An exception in a later constructor
        ' leaves the earlier fields rebuilt and the later ones unchanged.
        Me.EserciziContabili = New FdEserciziContabili(Me.Database, Me.DataSet.EserciziContabili)
        Me.Parametri = New FdParametri(Me.Database, Me.DataSet.Parametri)
        Me.VellelioFilesBinary = New FdVellelioFilesBinary(Me.Database, Me.DataSet.VellelioFilesBinary)
        Me.VellelioDescrizioniRichtext = New FdVellelioDescrizioniRichtext(Me.Database, Me.DataSet.VellelioDescrizioniRichtext)
        Me.ClientiDettaglio = New FdClientiDettaglio(Me.Database, Me.DataSet.ClientiDettaglio)
        Me.FornitoriDettaglio = New FdFornitoriDettaglio(Me.Database, Me.DataSet.FornitoriDettaglio)
        Me.ClientiDettaglioTipoRecord = New FdClientiDettaglioTipoRecord(Me.Database, Me.DataSet.ClientiDettaglioTipoRecord)
        Me.FornitoriDettaglioTipoRecord = New FdFornitoriDettaglioTipoRecord(Me.Database, Me.DataSet.FornitoriDettaglioTipoRecord)
        Me.ClientiInsiemiStrutture = New FdClientiInsiemiStrutture(Me.Database, Me.DataSet.ClientiInsiemiStrutture)
        Me.Clienti_ClientiInsiemiStrutture = New FdClienti_ClientiInsiemiStrutture(Me.Database, Me.DataSet.Clienti_ClientiInsiemiStrutture)
        Me.FornitoriInsiemiStrutture = New FdFornitoriInsiemiStrutture(Me.Database, Me.DataSet.FornitoriInsiemiStrutture)
        Me.Fornitori_FornitoriInsiemiStrutture = New FdFornitori_FornitoriInsiemiStrutture(Me.Database, Me.DataSet.Fornitori_FornitoriInsiemiStrutture)
        Me.Listini = New FdListini(Me.Database, Me.DataSet.Listini)
        Me.Articoli = New FdArticoli(Me.Database, Me.DataSet.Articoli)
        Me.UISceltaArticoliClassi = New FdUISceltaArticoliClassi(Me.Database, Me.DataSet.UISceltaArticoliClassi)
        Me.UISceltaArticoliPannelli = New FdUISceltaArticoliPannelli(Me.Database, Me.DataSet.UISceltaArticoliPannelli)
        Me.UISceltaArticoliPannelliDettaglio = New FdUISceltaArticoliPannelliDettaglio(Me.Database, Me.DataSet.UISceltaArticoliPannelliDettaglio)
        Me.UISceltaArticoliUtilizzi = New FdUISceltaArticoliUtilizzi(Me.Database, Me.DataSet.UISceltaArticoliUtilizzi)
        ' Each line reads only Me.Database and one table of Me.DataSet, and no adapter uses
        ' another. This makes the order of these assignments free, though it matches the
        ' declaration order one-for-one.
        Me.vwParametri = New FdvwParametri(Me.Database, Me.DataSet.vwParametri)
        Me.vwVellelioDescrizioniRichText = New FdvwVellelioDescrizioniRichText(Me.Database, Me.DataSet.vwVellelioDescrizioniRichText)
        Me.vwPostazioni = New FdvwPostazioni(Me.Database, Me.DataSet.vwPostazioni)
        Me.vwDepositi = New FdvwDepositi(Me.Database, Me.DataSet.vwDepositi)
        Me.vwClientiDettaglio = New FdvwClientiDettaglio(Me.Database, Me.DataSet.vwClientiDettaglio)
        Me.vwClientiContattiDettaglio = New FdvwClientiContattiDettaglio(Me.Database, Me.DataSet.vwClientiContattiDettaglio)
        Me.vwFornitoriDettaglio = New FdvwFornitoriDettaglio(Me.Database, Me.DataSet.vwFornitoriDettaglio)
        Me.vwFornitoriContattiDettaglio = New FdvwFornitoriContattiDettaglio(Me.Database, Me.DataSet.vwFornitoriContattiDettaglio)
        Me.vwClienti = New FdvwClienti(Me.Database, Me.DataSet.vwClienti)
        Me.vwClientiEContatti = New FdvwClientiEContatti(Me.Database, Me.DataSet.vwClientiEContatti)
        Me.vwFornitoriEContatti = New FdvwFornitoriEContatti(Me.Database, Me.DataSet.vwFornitoriEContatti)
        Me.vwArticoliInsiemiStrutture = New FdvwArticoliInsiemiStrutture(Me.Database, Me.DataSet.vwArticoliInsiemiStrutture)
        Me.vwArticoli_ArticoliInsiemiStruttureJoinArticoli = New FdvwArticoli_ArticoliInsiemiStruttureJoinArticoli(Me.Database, Me.DataSet.vwArticoli_ArticoliInsiemiStruttureJoinArticoli)
        Me.vwDocumentiArticoli_ArticoliInsiemiStrutture = New FdvwDocumentiArticoli_ArticoliInsiemiStrutture(Me.Database, Me.DataSet.vwDocumentiArticoli_ArticoliInsiemiStrutture)
        Me.vwListini = New FdvwListini(Me.Database, Me.DataSet.vwListini)
        Me.vwUISceltaArticoliClassi = New FdvwUISceltaArticoliClassi(Me.Database, Me.DataSet.vwUISceltaArticoliClassi)
        Me.vwUISceltaArticoliPannelli = New FdvwUISceltaArticoliPannelli(Me.Database, Me.DataSet.vwUISceltaArticoliPannelli)
        Me.vwUISceltaArticoliPannelliDettaglio = New FdvwUISceltaArticoliPannelliDettaglio(Me.Database, Me.DataSet.vwUISceltaArticoliPannelliDettaglio)
        Me.vwArticoliDettaglio = New FdvwArticoliDettaglio(Me.Database, Me.DataSet.vwArticoliDettaglio)
        Me.vwArticoliDettaglioTipoRecord = New FdvwArticoliDettaglioTipoRecord(Me.Database, Me.DataSet.vwArticoliDettaglioTipoRecord)
        Me.vwClientiDettaglioTipoRecord = New FdvwClientiDettaglioTipoRecord(Me.Database, Me.DataSet.vwClientiDettaglioTipoRecord)
        Me.vwFornitoriDettaglioTipoRecord = New FdvwFornitoriDettaglioTipoRecord(Me.Database, Me.DataSet.vwFornitoriDettaglioTipoRecord)
        Me.vwContabilitaContiJoinMastri = New FdvwContabilitaContiJoinMastri(Me.Database, Me.DataSet.vwContabilitaContiJoinMastri)
        Me.vwSerieDettaglio = New FdvwSerieDettaglio(Me.Database, Me.DataSet.vwSerieDettaglio)
        ' When a table or view is added to the dataset, its field and its line here go together. A
        ' field without a line here stays Nothing even after every initialization.
        Me.vwDocAllStatus = New FdvwDocAllStatus(Me.Database, Me.DataSet.vwDocAllStatus)
    End Sub

    ''' <summary>
    ''' Always builds a fresh FdDataset and FdDatabase, then rebinds every adapter.
    ''' </summary>
    Public Overridable Sub InitializeWithConnectionString(ByVal connectionString As String)
        ' A new dataset means any rows loaded through the previous adapters are not visible
        ' through the rebuilt ones. Callers holding an old adapter reference keep working against
        ' the old tables.
        Me.DataSet = New FdDataset
        ' The connection string goes straight to the FdDatabase constructor with no check in this
        ' method. Both fields are assigned before InitializeTables because it reads both of them.
        Me.Database = New FdDatabase(connectionString)
        ' The call goes through Me, so a subclass override of InitializeTables is the one that
        ' runs. Such an override must still assign the adapters it expects to use.
        Me.InitializeTables()
    End Sub
End Class
