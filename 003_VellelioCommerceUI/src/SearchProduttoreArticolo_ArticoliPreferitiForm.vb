' Lets the user pick a producer/article pair for one customer or supplier account from two grids:
' a favourites list, kept as space-separated article codes in the account's detail records, and a
' purchase or sales history over a chosen number of days. The caller fills the public fields and
' the connection database before showing the form, then reads Produttore and Articolo after it
' closes. Load sizes the panels, and each visible panel builds its own queries and a private
' DataSet bound to its search control. On every search the form runs its own SQL, adds the extra
' columns in memory, and refills that same DataSet table. Closing saves each visible grid's layout
' and disposes the objects that grid created.
Imports Vellelio.Utilities
Imports VellelioCommerce
Imports VellelioCommerce.DB
Imports System.Windows.Forms

Public Class SearchProduttoreArticolo_ArticoliPreferitiForm

#Region " Propriet "

    ''' <summary>
    ''' Account number of the customer or supplier; it is pasted as a number into every WHERE
    ''' clause, for favourites and history alike.
    ''' </summary>
    Public ArticoliPreferitiConto As Integer
    ''' <summary>
    ''' Shipping contact of the account; it applies only while the matching "all shipments" checkbox
    ''' is unchecked.
    ''' </summary>
    Public ArticoliPreferitiContatto As Integer
    ''' <summary>
    ''' "C" selects the customer tables and sales usages. Any other value selects the supplier
    ''' tables and purchase usages.
    ''' </summary>
    Public ArticoliPreferitiClienteOFornitore As String
    ''' <summary>
    ''' Share of the free height, in percent, given to the history panel; RidimensionaPannelli
    ''' clamps it to 0..100 before using it.
    ''' </summary>
    Public ArticoliPreferitiPercentualeHeightPannelloStorico As Decimal
    ''' <summary>
    ''' Detail record type that marks favourites rows. When it is empty the favourites panel is
    ''' hidden.
    ''' </summary>
    Public ArticoliPreferitiDettaglioDescrizione As String
    ''' <summary>
    ''' Days of history to show; 0 hides the history panel. OnLoad copies it into txtGiorniStorico,
    ''' and the history SQL reads that box rather than this field.
    ''' </summary>
    Public ArticoliPreferitiGiorniStorico As Integer
    ''' <summary>
    ''' Current document usage. When it is empty the "current usage only" checkbox is disabled, and
    ''' both history queries then skip the usage condition.
    ''' </summary>
    Public ArticoliPreferitiUtilizzoCorrente As String
    ''' <summary>
    ''' Read only for its connection string; Load builds the form's own AdDBVellelioCommerce from
    ''' it, so it must be set before the form is shown.
    ''' </summary>
    Public DatabaseSoloPerConnessione As Vellelio.Data.FdDatabase
    Public Database As AdDBVellelioCommerce

#End Region

#Region " Variabili proprie "

    ''' <summary>
    ''' Context keys used to read and save each grid's configuration, so the two grids keep separate
    ''' layouts.
    ''' </summary>
    Dim _contestoArticoliPreferiti As String = "ArticoliPreferiti"
    Dim _contestoArticoliStorico As String = "ArticoliStorico"
    ''' <summary>
    ''' Set only after the base OnLoad has raised Load, so checkbox handlers fired during
    ''' initialization do not start searches before the queries exist.
    ''' </summary>
    Dim _isLoaded As Boolean = False

    ''' <summary>
    ''' Runs the UPDATE and DELETE statements issued when favourites are removed.
    ''' </summary>
    Dim _nonQueryPreferiti As Vellelio.Data.FdQuery
    Dim _queryPreferiti As Vellelio.Data.FdQuery
    ''' <summary>
    ''' DataSet handed to cntSearchPreferiti. Its single table is cleared and refilled on each
    ''' search, never replaced, so the control's binding stays valid.
    ''' </summary>
    Dim _dsQueryPreferiti As DataSet

    ''' <summary>
    ''' Holds the current account's detail records. Several methods reload it and then rely on its
    ''' rows or its current position.
    ''' </summary>
    Dim _querySoggettiDettaglio As Vellelio.Data.FdQuery

    ''' <summary>
    ''' Per-group latest document date, used only to fill DataUltimoDocumento in the history
    ''' results.
    ''' </summary>
    Dim _queryUltimoDocumento As Vellelio.Data.FdQuery
    Dim _queryStorico As Vellelio.Data.FdQuery
    Dim _dsQueryStorico As DataSet

#End Region

#Region " Controllo ricerche "

    ''' <summary>
    ''' Selection handed back to the caller; both stay empty unless a row is double-clicked before
    ''' closing.
    ''' </summary>
    Public Produttore As String = ""
    Public Articolo As String = ""
    Public ControlloRicercaArticolo As SearchProduttoreArticoloControl

#End Region

#Region " Form "

    ''' <summary>
    ''' Runs from inside OnLoad, after txtGiorniStorico has been set and before _isLoaded becomes
    ''' True.
    ''' </summary>
    Private Sub SearchProduttoreArticolo_ArticoliPreferitiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Database = New AdDBVellelioCommerce
        Me.Database.InitializeWithConnectionString(Me.DatabaseSoloPerConnessione.ConnectionString)

        ' Must run first: it decides which panels are visible, and the checks below initialize
        ' only the visible ones.
        Me.RidimensionaPannelli()

        If Me.pnlPreferiti.Visible = True Then Me.InizializzazioneSearchPreferiti()
        If Me.pnlStorico.Visible = True Then
            Me.InizializzazioneSearchStorico()
            ' With both grids shown, only the favourites grid keeps a cancel button.
            If Me.pnlPreferiti.Visible = True Then Me.cntSearchStorico.FdShowCancelButton = False
        End If

        If Me.ArticoliPreferitiUtilizzoCorrente = "" Then Me.chkSoloUtilizzoCorrente.Enabled = False

    End Sub

    ''' <summary>
    ''' The day count is written before MyBase.OnLoad because the Load handler builds the first
    ''' history query from txtGiorniStorico.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Me.txtGiorniStorico.FdValue = Me.ArticoliPreferitiGiorniStorico
        MyBase.OnLoad(e)
        Me._isLoaded = True
    End Sub

    ''' <summary>
    ''' Each block is guarded by the control's Visible flag. That flag is set only in the matching
    ''' initialization, so only the objects actually created are disposed.
    ''' </summary>
    Private Sub SearchProduttoreArticolo_ArticoliPreferitiForm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed

        If Me.cntSearchPreferiti.Visible = True Then
            Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(Me.cntSearchPreferiti, Me.cntSearchPreferiti.FdTableName, Me._contestoArticoliPreferiti, "", False, False)

            With Me._nonQueryPreferiti
                .Dispose()
                Me._nonQueryPreferiti = Nothing
            End With
            With Me._queryPreferiti
                .Dispose()
                Me._queryPreferiti = Nothing
            End With
            Me._dsQueryPreferiti.Dispose()
            Me._dsQueryPreferiti = Nothing

            With Me._querySoggettiDettaglio
                .Dispose()
                Me._querySoggettiDettaglio = Nothing
            End With
        End If

        If Me.cntSearchStorico.Visible = True Then
            Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(Me.cntSearchStorico, Me.cntSearchStorico.FdTableName, Me._contestoArticoliStorico, "", False, False)

            With Me._queryUltimoDocumento
                .Dispose()
                Me._queryUltimoDocumento = Nothing
            End With
            With Me._queryStorico
                .Dispose()
                Me._queryStorico = Nothing
            End With
            Me._dsQueryStorico.Dispose()
            Me._dsQueryStorico = Nothing
        End If
    End Sub

#End Region

#Region " Gestione dei pannelli "

    ''' <summary>
    ''' Sets the layout from the parameters. A day count of 0 leaves only favourites; an empty
    ''' detail type leaves only history, filling the form. Otherwise the history panel takes a
    ''' percentage of the space between the favourites panel's top and the status bar.
    ''' </summary>
    Private Sub RidimensionaPannelli()

        If Me.ArticoliPreferitiGiorniStorico = 0 Then
            Me.pnlStorico.Visible = False
            Me.splOrizzontale.Visible = False
        Else
            If Me.ArticoliPreferitiDettaglioDescrizione = "" Then
                Me.pnlPreferiti.Visible = False
                Me.splOrizzontale.Visible = False
                Me.pnlStorico.Dock = DockStyle.Fill
            Else
                If Me.ArticoliPreferitiPercentualeHeightPannelloStorico < 0 Then Me.ArticoliPreferitiPercentualeHeightPannelloStorico = 0
                If Me.ArticoliPreferitiPercentualeHeightPannelloStorico > 100 Then Me.ArticoliPreferitiPercentualeHeightPannelloStorico = 100

                Dim altezzaDisponibile As Integer = Me.stbMain.Top - Me.pnlPreferiti.Top
                ' Example: status bar top 515 and favourites top 100 leave 415; at 30 percent this
                ' gives 124.5, which Convert.ToInt32 on a Decimal rounds to the even 124.
                Me.pnlStorico.Height = Convert.ToInt32(altezzaDisponibile * Me.ArticoliPreferitiPercentualeHeightPannelloStorico / 100)
            End If
        End If

    End Sub

#End Region

#Region " Gestione del search dei preferiti "

    ''' <summary>
    ''' Opens the three favourites queries, loads the ledger accounts table into the in-memory
    ''' DataSet for description lookups, and runs the SQL with its default row limit. That default
    ''' yields only the column layout, which becomes the control's table named after vwArticoli.
    ''' </summary>
    Private Sub InizializzazioneSearchPreferiti()
        Me._querySoggettiDettaglio = New Vellelio.Data.FdQuery(Me.Database.Database, 30)
        Me._nonQueryPreferiti = New Vellelio.Data.FdQuery(Me.Database.Database, 30)
        Me._queryPreferiti = New Vellelio.Data.FdQuery(Me.Database.Database, 30)
        Me._dsQueryPreferiti = New DataSet

        ' FillColonneDescrizioniContabilita later looks up every Mastro/Conto pair in this cached
        ' table without going back to the database.
        Me.Database.Database.Load(Me.Database.DataSet.Tables(FdvwContabilitaContiJoinMastriSchema.GetTableName))

        Me._queryPreferiti.CommandText = Me.CreaComandoSQL_ArticoliPreferiti()
        Me._queryPreferiti.Execute()
        Me._dsQueryPreferiti.Tables.Add(Me._queryPreferiti.Table.Copy)
        Me._dsQueryPreferiti.Tables(0).TableName = FdvwArticoliSchema.GetTableName

        Me.cntSearchPreferiti.FdDatabase = Nothing
        Me.cntSearchPreferiti.FdDataset = Me._dsQueryPreferiti
        Me.cntSearchPreferiti.FdTableName = FdvwArticoliSchema.GetTableName
        Me.cntSearchPreferiti.FdRecordEditorFormFullTypeName = GetType(ArticoliPreferiti_AggiungiNuovoArticoloForm).FullName
        ' The first call to PreferitiClausolaIN also loads _querySoggettiDettaglio, which later
        ' methods read.
        Me.cntSearchPreferiti.FdSQLFilter = Me.PreferitiClausolaIN()
        Me.cntSearchPreferiti.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(Me.cntSearchPreferiti.FdTableName, Me._contestoArticoliPreferiti, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
        Me.cntSearchPreferiti.Visible = True
    End Sub

    Private Sub cntSearchPreferiti_FdCancelRequested(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntSearchPreferiti.FdCancelRequested
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form runs the query itself and fills the dataset the control shows, adding account
    ''' descriptions and the contact columns that the SQL leaves as placeholders.
    ''' </summary>
    Private Sub cntSearchPreferiti_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSearchPreferiti.FdSearchBegin

        Me.cntSearchPreferiti.FdQuerySuDatasetInternoEseguita = True
        ' Rebuilt on every search so the IN list reflects the stored favourites and the current
        ' state of the all-shipments checkbox.
        Me.cntSearchPreferiti.FdSQLFilter = Me.PreferitiClausolaIN()
        Me._queryPreferiti.CommandText = Me.CreaComandoSQL_ArticoliPreferiti(Me.cntSearchPreferiti.FdConfiguration.MaxRecords)
        Me._queryPreferiti.Execute()

        Me.FillColonneDescrizioniContabilita(Me._queryPreferiti.Table)
        Me.FillColonnaContatto(Me._queryPreferiti.Table)

        ' Clearing and exporting into the existing table keeps the same DataTable instance that
        ' was handed to the control at init.
        Me._dsQueryPreferiti.Tables(FdvwArticoliSchema.GetTableName).Clear()
        Me._queryPreferiti.Export(Me._dsQueryPreferiti.Tables(FdvwArticoliSchema.GetTableName))

    End Sub

    ''' <summary>
    ''' Builds the favourites SELECT over vwArticoli, adding placeholder columns: -1 for Conto and
    ''' Contatto, and empty text for the name and account descriptions. These are filled in memory
    ''' after the query runs. The default 999999999 emits TOP 0, returning the columns with no rows;
    ''' 50 emits TOP 50; zero or less emits no TOP and returns every row.
    ''' </summary>
    Private Function CreaComandoSQL_ArticoliPreferiti(Optional ByVal maxRec As Integer = 999999999) As String
        Dim sql As String, sqlOut As String

        Dim sqlDerivedTable As String = ""
        sqlDerivedTable &= " SELECT " & Shortcut.CrLf()
        If maxRec = 999999999
            sqlDerivedTable &= " TOP 0 "
        ElseIf maxRec > 0
            sqlDerivedTable &= " TOP " & maxRec.ToString & " "
        ElseIf maxRec <= 0
            ' Tutti
        End If
        sqlDerivedTable &= " vwArticoli.* " & Shortcut.CrLf()
        sqlDerivedTable &= " , -1 AS Conto " & Shortcut.CrLf()
        sqlDerivedTable &= " , -1 AS Contatto " & Shortcut.CrLf()
        sqlDerivedTable &= " , '' AS RagioneSociale " & Shortcut.CrLf()
        sqlDerivedTable &= " , '' AS AcquistoContoFatture " & Shortcut.CrLf()
        sqlDerivedTable &= " , '' AS AcquistoContoNC " & Shortcut.CrLf()
        sqlDerivedTable &= " , '' AS AcquistoMastroFatture " & Shortcut.CrLf()
        sqlDerivedTable &= " , '' AS AcquistoMastroNC " & Shortcut.CrLf()
        sqlDerivedTable &= " , '' AS VenditaContoFatture " & Shortcut.CrLf()
        sqlDerivedTable &= " , '' AS VenditaContoNC " & Shortcut.CrLf()
        sqlDerivedTable &= " , '' AS VenditaMastroFatture " & Shortcut.CrLf()
        sqlDerivedTable &= " , '' AS VenditaMastroNC " & Shortcut.CrLf()
        sqlDerivedTable &= " FROM " & Shortcut.CrLf()
        sqlDerivedTable &= "  vwArticoli " & Shortcut.CrLf()

        ' Wrapping the select in a derived table lets the control's filter refer to the aliased
        ' placeholder columns. The 1 = 1 lets any filter be appended with AND.
        sql = "SELECT * " & Shortcut.CrLf()
        sql &= " FROM ( " & Shortcut.CrLf()
        sql &= sqlDerivedTable & Shortcut.CrLf()
        sql &= " ) AS DerivedTable " & Shortcut.CrLf()
        sql &= " WHERE " & Shortcut.CrLf()
        sql &= "  1 = 1 " & Shortcut.CrLf()

        sqlOut = Me.cntSearchPreferiti.FdGetSQLFilter("", False, False)
        If sqlOut <> "" Then sql &= " AND " & sqlOut & Shortcut.CrLf()

        sql &= " ORDER BY " & Shortcut.CrLf()
        sql &= " Produttore " & Shortcut.CrLf()
        sql &= " , Articolo " & Shortcut.CrLf()

        Return sql
    End Function

    ''' <summary>
    ''' Turns every stored favourites list of the account into an SQL condition on Articolo. The
    ''' fixed first entry keeps the IN list non-empty when no favourites exist. Example: " AB  CD
    ''' O'K " gives " Articolo IN ( '@@??##', 'AB', 'CD', 'O''K' ) ".
    ''' </summary>
    Private Function PreferitiClausolaIN() As String
        ' Reloads only the favourites-type records, for one contact or all of them depending on
        ' the all-shipments checkbox.
        Me.LeggiArticoliPreferitiSuSoggettiDettaglio(True)

        Dim risultato As String
        risultato = " Articolo IN ( '@@??##'"

        For i = 0 To Me._querySoggettiDettaglio.Count - 1
            Me._querySoggettiDettaglio.MoveAt(i)
            Dim lista As String = Me._querySoggettiDettaglio.Row("DatoStringa").ToString
            lista = lista.Trim
            ' Each pass halves every run of spaces, so four passes collapse runs of up to 16
            ' spaces into one before spaces become list separators.
            lista = lista.Replace("  ", " ")
            lista = lista.Replace("  ", " ")
            lista = lista.Replace("  ", " ")
            lista = lista.Replace("  ", " ")
            ' Quotes are doubled before the codes are wrapped, so an apostrophe in a code cannot
            ' end the SQL literal.
            lista = lista.Replace("'", "''")
            If lista <> "" Then
                lista = "'" & lista & "'"
                lista = lista.Replace(" ", "', '")
                risultato &= ", " & lista
            End If
        Next

        risultato &= " ) "

        Return risultato
    End Function

    ''' <summary>
    ''' Loads the account's detail rows, ordered by contact and then progressive number, into
    ''' _querySoggettiDettaglio. Passing True keeps only favourites-type rows. Passing False keeps
    ''' every detail type, which the insert path uses to find the highest progressive number.
    ''' </summary>
    Private Sub LeggiArticoliPreferitiSuSoggettiDettaglio(ByVal soloTipoRecordArticoliPreferiti As Boolean)
        Me._querySoggettiDettaglio.CommandText = "SELECT " & Shortcut.CrLf()
        Me._querySoggettiDettaglio.CommandText &= " ClientiDettaglio.Progressivo " & Shortcut.CrLf()
        Me._querySoggettiDettaglio.CommandText &= " , ClientiDettaglio.DatoStringa " & Shortcut.CrLf()
        Me._querySoggettiDettaglio.CommandText &= " , Clienti.Cliente AS Conto " & Shortcut.CrLf()
        Me._querySoggettiDettaglio.CommandText &= " , Clienti.Contatto " & Shortcut.CrLf()
        Me._querySoggettiDettaglio.CommandText &= " , Clienti.RagioneSociale " & Shortcut.CrLf()
        Me._querySoggettiDettaglio.CommandText &= " FROM " & Shortcut.CrLf()
        Me._querySoggettiDettaglio.CommandText &= " Clienti INNER JOIN ClientiDettaglio " & Shortcut.CrLf()
        Me._querySoggettiDettaglio.CommandText &= " ON Clienti.Cliente = ClientiDettaglio.Cliente " & Shortcut.CrLf()
        Me._querySoggettiDettaglio.CommandText &= " AND Clienti.Contatto = ClientiDettaglio.Contatto " & Shortcut.CrLf()
        Me._querySoggettiDettaglio.CommandText &= " WHERE " & Shortcut.CrLf()
        Me._querySoggettiDettaglio.CommandText &= " Clienti.Cliente = " & Me.ArticoliPreferitiConto.ToString & Shortcut.CrLf()
        If Me.chkArticoliPreferitiTutteLeSpedizioni.Checked = False Then
            Me._querySoggettiDettaglio.CommandText &= " AND Clienti.Contatto = " & Me.ArticoliPreferitiContatto.ToString & Shortcut.CrLf()
        End If
        If soloTipoRecordArticoliPreferiti = True Then
            Me._querySoggettiDettaglio.CommandText &= " AND ClientiDettaglio.DettaglioTipoRecord = " & Shortcut.TraApici(Me.ArticoliPreferitiDettaglioDescrizione, "'", "'", True) & Shortcut.CrLf()
        End If
        Me._querySoggettiDettaglio.CommandText &= " ORDER BY " & Shortcut.CrLf()
        Me._querySoggettiDettaglio.CommandText &= " Clienti.Contatto " & Shortcut.CrLf()
        Me._querySoggettiDettaglio.CommandText &= " , ClientiDettaglio.Progressivo" & Shortcut.CrLf()
        ' The statement is written for customers and turned into the supplier form by text
        ' replacement. For example, Clienti.Cliente becomes Fornitori.Fornitore and
        ' ClientiDettaglio becomes FornitoriDettaglio.
        If Me.ArticoliPreferitiClienteOFornitore = "F" Then
            Me._querySoggettiDettaglio.CommandText = Me._querySoggettiDettaglio.CommandText.Replace("ClientiDettaglio", "FornitoriDettaglio")
            Me._querySoggettiDettaglio.CommandText = Me._querySoggettiDettaglio.CommandText.Replace("Clienti", "Fornitori")
            Me._querySoggettiDettaglio.CommandText = Me._querySoggettiDettaglio.CommandText.Replace("Cliente", "Fornitore")
        End If
        Me._querySoggettiDettaglio.Execute()
    End Sub

    ''' <summary>
    ''' For each result row, reads the four ledger/account pairs (sales and purchase, invoices and
    ''' credit notes) and copies the ledger and account descriptions from the cached accounts table.
    ''' A pair is filled only when both parts are non-empty and exactly one cached row matches;
    ''' otherwise the placeholder text stays empty.
    ''' </summary>
    Private Sub FillColonneDescrizioniContabilita(ByRef tabella As DataTable)

        Dim filter As String, filterMastroNC As String

        Dim mastroVenditaFatture As String = ""
        Dim mastroVenditaNC As String = ""
        Dim mastroAcquistoFatture As String = ""
        Dim mastroAcquistoNC As String = ""

        Dim contoVenditaFatture As String = ""
        Dim contoVenditaNC As String = ""
        Dim contoAcquistoFatture As String = ""
        Dim contoAcquistoNC As String = ""

        Dim selected() As DataRow
        For i = 0 To tabella.Rows.Count - 1

            mastroVenditaFatture = tabella.Rows(i).Item(FdvwArticoliSchema.GetMastroFattureVenditaColumnName).ToString
            contoVenditaFatture = tabella.Rows(i).Item(FdvwArticoliSchema.GetContoFattureVenditaColumnName).ToString
            mastroVenditaNC = tabella.Rows(i).Item(FdvwArticoliSchema.GetMastroNCVenditaColumnName).ToString
            contoVenditaNC = tabella.Rows(i).Item(FdvwArticoliSchema.GetContoNCVenditaColumnName).ToString

            mastroAcquistoFatture = tabella.Rows(i).Item(FdvwArticoliSchema.GetMastroFattureAcquistoColumnName).ToString
            contoAcquistoFatture = tabella.Rows(i).Item(FdvwArticoliSchema.GetContoFattureAcquistoColumnName).ToString
            mastroAcquistoNC = tabella.Rows(i).Item(FdvwArticoliSchema.GetMastroNCAcquistoColumnName).ToString
            contoAcquistoNC = tabella.Rows(i).Item(FdvwArticoliSchema.GetContoNCAcquistoColumnName).ToString

            If mastroAcquistoFatture <> "" _
            AndAlso contoAcquistoFatture <> "" Then
                ' The values are pasted unquoted into the DataTable.Select expression, so they are
                ' compared as numbers with the cached Mastro and Conto columns.
                filter = "Mastro = " & mastroAcquistoFatture
                filter &= " AND Conto = " & contoAcquistoFatture
                selected = Database.DataSet.Tables(FdvwContabilitaContiJoinMastriSchema.GetTableName).Select(filter)
                If selected.Length = 1 Then
                    tabella.Rows(i).Item("AcquistoMastroFatture") = selected(0).Item(FdvwContabilitaContiJoinMastriSchema.GetDescrizioneMastroColumnName).ToString
                    tabella.Rows(i).Item("AcquistoContoFatture") = selected(0).Item(FdvwContabilitaContiJoinMastriSchema.GetDescrizioneColumnName).ToString
                End If
            End If
            If mastroAcquistoNC <> "" _
            AndAlso contoAcquistoNC <> "" Then
                filterMastroNC = "Mastro = " & mastroAcquistoNC
                filterMastroNC &= " AND Conto = " & contoAcquistoNC
                selected = Database.DataSet.Tables(FdvwContabilitaContiJoinMastriSchema.GetTableName).Select(filterMastroNC)
                If selected.Length = 1 Then
                    tabella.Rows(i).Item("AcquistoMastroNC") = selected(0).Item(FdvwContabilitaContiJoinMastriSchema.GetDescrizioneMastroColumnName).ToString
                    tabella.Rows(i).Item("AcquistoContoNC") = selected(0).Item(FdvwContabilitaContiJoinMastriSchema.GetDescrizioneColumnName).ToString
                End If
            End If

            If mastroVenditaFatture <> "" _
            AndAlso contoVenditaFatture <> "" Then
                filter = "Mastro = " & mastroVenditaFatture
                filter &= " AND Conto = " & contoVenditaFatture
                selected = Database.DataSet.Tables(FdvwContabilitaContiJoinMastriSchema.GetTableName).Select(filter)
                If selected.Length = 1 Then
                    tabella.Rows(i).Item("VenditaMastroFatture") = selected(0).Item(FdvwContabilitaContiJoinMastriSchema.GetDescrizioneMastroColumnName).ToString
                    tabella.Rows(i).Item("VenditaContoFatture") = selected(0).Item(FdvwContabilitaContiJoinMastriSchema.GetDescrizioneColumnName).ToString
                End If
            End If
            If mastroVenditaNC <> "" _
            AndAlso contoVenditaNC <> "" Then
                filterMastroNC = "Mastro = " & mastroVenditaNC
                filterMastroNC &= " AND Conto = " & contoVenditaNC
                selected = Database.DataSet.Tables(FdvwContabilitaContiJoinMastriSchema.GetTableName).Select(filterMastroNC)
                If selected.Length = 1 Then
                    tabella.Rows(i).Item("VenditaMastroNC") = selected(0).Item(FdvwContabilitaContiJoinMastriSchema.GetDescrizioneMastroColumnName).ToString
                    tabella.Rows(i).Item("VenditaContoNC") = selected(0).Item(FdvwContabilitaContiJoinMastriSchema.GetDescrizioneColumnName).ToString
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Replaces the -1 placeholders with the contact that owns each favourite. With one contact,
    ''' every row gets the form's account and contact. With all shipments, each article is matched
    ''' against every detail record, and one row is produced per matching record.
    ''' </summary>
    Private Sub FillColonnaContatto(ByRef tabella As DataTable)

        Dim articolo As String, stringaPreferiti As String

        If Me.chkArticoliPreferitiTutteLeSpedizioni.Checked = False Then

            For i = 0 To tabella.Rows.Count - 1
                tabella.Rows(i).Item("Conto") = Me.ArticoliPreferitiConto
                tabella.Rows(i).Item("Contatto") = Me.ArticoliPreferitiContatto
                ' Takes the name from whichever detail row the query is positioned on after
                ' PreferitiClausolaIN's loop; all those rows belong to the same account.
                tabella.Rows(i).Item("RagioneSociale") = Me._querySoggettiDettaglio.Row("RagioneSociale").ToString
            Next

        Else

            Me.LeggiArticoliPreferitiSuSoggettiDettaglio(True)

            ' The count is taken before the loop, so rows appended inside it are not scanned
            ' again.
            Dim cntRighe As Integer = tabella.Rows.Count
            Dim rigaNuova As DataRow
            For i = 0 To cntRighe - 1
                articolo = tabella.Rows(i).Item("Articolo").ToString.ToUpper

                For j = 0 To Me._querySoggettiDettaglio.Count - 1
                    Me._querySoggettiDettaglio.MoveAt(j)
                    stringaPreferiti = Me._querySoggettiDettaglio.Row("DatoStringa").ToString.ToUpper

                    If Me.TrovaArticoloInElencoPreferiti(articolo, stringaPreferiti) = True Then
                        ' Example: article X listed by contacts 1 and 3. The first match, the
                        ' lower contact because of the query's order, fills the original row; the
                        ' second match appends a copy with contact 3.
                        If CType(tabella.Rows(i).Item("Contatto"), Integer) = -1 Then
                            tabella.Rows(i).Item("Conto") = CType(Me._querySoggettiDettaglio.Row("Conto"), Integer)
                            tabella.Rows(i).Item("Contatto") = CType(Me._querySoggettiDettaglio.Row("Contatto"), Integer)
                            tabella.Rows(i).Item("RagioneSociale") = Me._querySoggettiDettaglio.Row("RagioneSociale").ToString
                        Else
                            rigaNuova = tabella.NewRow
                            rigaNuova.ItemArray = tabella.Rows(i).ItemArray
                            rigaNuova.Item("Conto") = CType(Me._querySoggettiDettaglio.Row("Conto"), Integer)
                            rigaNuova.Item("Contatto") = CType(Me._querySoggettiDettaglio.Row("Contatto"), Integer)
                            rigaNuova.Item("RagioneSociale") = Me._querySoggettiDettaglio.Row("RagioneSociale").ToString
                            tabella.Rows.Add(rigaNuova)
                        End If
                    End If

                Next
            Next

        End If

    End Sub

    ''' <summary>
    ''' Whole-token match in a space-separated list; the caller upper-cases both arguments. With
    ''' list "AB ABC", article "AB" matches through StartsWith, while "BC" matches none of the four
    ''' checks.
    ''' </summary>
    Private Function TrovaArticoloInElencoPreferiti(ByVal articolo As String, ByVal stringaPreferiti As String) As Boolean
        Dim risultato As Boolean

        risultato = stringaPreferiti.IndexOf(" " & articolo & " ") >= 0
        If risultato = True Then Return True

        risultato = stringaPreferiti.StartsWith(articolo & " ")
        If risultato = True Then Return True

        risultato = stringaPreferiti.EndsWith(" " & articolo)
        If risultato = True Then Return True

        risultato = stringaPreferiti = articolo
        If risultato = True Then Return True

        Return False
    End Function

    ''' <summary>
    ''' The IN list depends on this checkbox, so it is rebuilt before searching again.
    ''' </summary>
    Private Sub chkArticoliPreferitiTutteLeSpedizioni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkArticoliPreferitiTutteLeSpedizioni.CheckedChanged
        If Me.pnlPreferiti.Visible = True Then Me.cntSearchPreferiti.FdSQLFilter = Me.PreferitiClausolaIN()
        If Me._isLoaded = True Then Me.cntSearchPreferiti.FdPerformSearch(False, False)
    End Sub

    ''' <summary>
    ''' The chosen row's producer and article become the form's result for the caller.
    ''' </summary>
    Private Sub cntSearchPreferiti_FdRowDoubleClick(ByVal sender As Object, ByVal e As Vellelio.UI.FdRowClickEventArgs) Handles cntSearchPreferiti.FdRowDoubleClick
        With e.Row
            Me.Produttore = .Item("Produttore").ToString
            Me.Articolo = .Item("Articolo").ToString
        End With
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles "new" by itself and always sets e.Cancel, so the control never opens its own editor.
    ''' On OK it appends the dialog's article text as a new detail record numbered after the highest
    ''' existing progressive number, then searches again.
    ''' </summary>
    Private Sub cntSearchPreferiti_FdCreateBefore(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cntSearchPreferiti.FdCreateBefore

        Dim qc As New ArticoliPreferiti_AggiungiNuovoArticoloForm
        qc.frmParent = Me
        Dim i As Integer, progressivo As Integer
        If qc.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Reads every detail type, because the progressive number is shared by all of the
            ' account's detail records. Example: existing 1, 2 and 5 give 6; with no records the
            ' new number is 1.
            Me.LeggiArticoliPreferitiSuSoggettiDettaglio(False)
            progressivo = 0
            For i = 0 To Me._querySoggettiDettaglio.Table.Rows.Count - 1
                Me._querySoggettiDettaglio.MoveAt(i)
                If CType(Me._querySoggettiDettaglio.Row(FdClientiDettaglioSchema.GetProgressivoColumnName), Integer) > progressivo Then
                    progressivo = CType(Me._querySoggettiDettaglio.Row(FdClientiDettaglioSchema.GetProgressivoColumnName), Integer)
                End If
            Next

            If Me.ArticoliPreferitiClienteOFornitore = "C" Then
                ' Refuses the insert, with a warning, when the configured detail type is missing
                ' from the type table.
                If Me.Database.ClientiDettaglioTipoRecord.Exists(Me.ArticoliPreferitiDettaglioDescrizione) = False Then
                    MsgBox_Fatto.Warning(Me, Shortcut.Traduci("I parametri specificano la descrizione:") & " " & Shortcut.TraApici(Me.ArticoliPreferitiDettaglioDescrizione, "'", "'", True) & Shortcut.CrLf & Shortcut.Traduci("Ma questa non esiste nell'archivio 'ClientiDettaglioTipoRecord'"), False)
                    e.Cancel = True
                    Exit Sub
                End If

                Me.Database.ClientiDettaglio.NewRow(False, True)
                Me.Database.ClientiDettaglio.Row.Cliente = Me.ArticoliPreferitiConto
                Me.Database.ClientiDettaglio.Row.Contatto = Me.ArticoliPreferitiContatto
                Me.Database.ClientiDettaglio.Row.Progressivo = progressivo + 1
                Me.Database.ClientiDettaglio.Row.DettaglioTipoRecord = Me.ArticoliPreferitiDettaglioDescrizione
                Me.Database.ClientiDettaglio.Row.DatoStringa = qc.cntSearchProduttoreArticolo.AdTextBoxArticle.Text
                Me.Database.ClientiDettaglio.Row.Attivo = True
                Me.Database.ClientiDettaglio.Row.UtenteCreazione = Vellelio.Configuration.Env.User.Name
                Me.Database.ClientiDettaglio.Row.DataCreazione = Now()

                Me.Database.ClientiDettaglio.Add()
                Me.Database.ClientiDettaglio.Commit()

            Else

                If Me.Database.FornitoriDettaglioTipoRecord.Exists(Me.ArticoliPreferitiDettaglioDescrizione) = False Then
                    MsgBox_Fatto.Warning(Me, Shortcut.Traduci("I parametri specificano la descrizione:") & " " & Shortcut.TraApici(Me.ArticoliPreferitiDettaglioDescrizione, "'", "'", True) & Shortcut.CrLf & Shortcut.Traduci("Ma questa non esiste nell'archivio 'FornitoriDettaglioTipoRecord'"), False)
                    e.Cancel = True
                    Exit Sub
                End If

                Me.Database.FornitoriDettaglio.NewRow(False, True)
                Me.Database.FornitoriDettaglio.Row.Fornitore = Me.ArticoliPreferitiConto
                Me.Database.FornitoriDettaglio.Row.Contatto = Me.ArticoliPreferitiContatto
                Me.Database.FornitoriDettaglio.Row.Progressivo = progressivo + 1
                Me.Database.FornitoriDettaglio.Row.DettaglioTipoRecord = Me.ArticoliPreferitiDettaglioDescrizione
                Me.Database.FornitoriDettaglio.Row.DatoStringa = qc.cntSearchProduttoreArticolo.AdTextBoxArticle.Text
                Me.Database.FornitoriDettaglio.Row.Attivo = True
                Me.Database.FornitoriDettaglio.Row.UtenteCreazione = Vellelio.Configuration.Env.User.Name
                Me.Database.FornitoriDettaglio.Row.DataCreazione = Now()

                Me.Database.FornitoriDettaglio.Add()
                Me.Database.FornitoriDettaglio.Commit()

            End If
            Me.cntSearchPreferiti.FdPerformSearch(False, False)
        End If
        qc.Dispose()
        qc = Nothing
        e.Cancel = True

    End Sub

    ''' <summary>
    ''' Removes each selected article from the favourites lists of that row's contact. A list left
    ''' empty is deleted; a changed list is written back. Either way, e.Cancel stops the control's
    ''' own delete, and the grid is searched again.
    ''' </summary>
    Private Sub cntSearchPreferiti_FdDeleteBefore(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cntSearchPreferiti.FdDeleteBefore

        If MsgBox_Fatto.Question(Me, Shortcut.Traduci("Sei sicuro di voler rimuovere gli articoli selezionati dagli 'articoli preferenziali'?"), MsgBox_Fatto.QuestionBoxDefaultButton.Yes) = System.Windows.Forms.DialogResult.No Then Exit Sub

        Me.LeggiArticoliPreferitiSuSoggettiDettaglio(True)

        Dim articolo As String, contatto As Integer

        For i = 0 To Me.cntSearchPreferiti.FdSelectedRowsCount - 1
            articolo = Me.cntSearchPreferiti.FdSelectedRowAt(i).Item("Articolo").ToString.ToUpper
            contatto = CType(Me.cntSearchPreferiti.FdSelectedRowAt(i).Item("Contatto"), Integer)

            For j = 0 To Me._querySoggettiDettaglio.Count - 1

                Me._querySoggettiDettaglio.MoveAt(j)

                ' Only detail records of the contact the selected row came from are edited.
                If CType(Me._querySoggettiDettaglio.Row("Contatto"), Integer) <> contatto Then Continue For

                Dim lista As String, listaOriginale As String
                ' The list is upper-cased to compare with the upper-cased article, so any updated
                ' list is stored in upper case.
                lista = Me._querySoggettiDettaglio.Row("DatoStringa").ToString.ToUpper
                listaOriginale = lista

                Dim rimosso As Boolean
                ' Repeats until no occurrence is left. Example: removing AB from "AB CD AB" gives
                ' " CD AB", then " CD", which is saved through UPDATE.
                Do
                    rimosso = False

                    If lista.IndexOf(" " & articolo & " ") >= 0 Then
                        lista = lista.Replace(" " & articolo & " ", " ")
                        rimosso = True
                    ElseIf lista.StartsWith(articolo & " ") Then
                        lista = lista.Substring(articolo.Length)
                        rimosso = True
                    ElseIf lista.EndsWith(" " & articolo) Then
                        lista = lista.Substring(0, lista.Length - articolo.Length)
                        rimosso = True
                    ElseIf lista = articolo Then
                        lista = lista.Replace(articolo, "")
                        rimosso = True
                    End If
                Loop While rimosso = True

                Dim tabella As String, chiaveStringa As String
                If Me.ArticoliPreferitiClienteOFornitore = "C" Then
                    tabella = FdClientiDettaglioSchema.GetTableName
                    chiaveStringa = FdClientiDettaglioSchema.GetClienteColumnName
                Else
                    tabella = FdFornitoriDettaglioSchema.GetTableName
                    chiaveStringa = FdFornitoriDettaglioSchema.GetFornitoreColumnName
                End If

                ' A list that holds only spaces after removal means the record has no favourites
                ' left, so the whole detail row is deleted by account, contact and progressive
                ' number.
                If lista.Trim = "" Then
                    Me._nonQueryPreferiti.CommandText = "DELETE FROM " & tabella & Shortcut.CrLf()
                    Me._nonQueryPreferiti.CommandText &= " WHERE " & Shortcut.CrLf()
                    Me._nonQueryPreferiti.CommandText &= chiaveStringa & " = " & Me._querySoggettiDettaglio.Row("Conto").ToString & Shortcut.CrLf()
                    Me._nonQueryPreferiti.CommandText &= " AND Contatto = " & Me._querySoggettiDettaglio.Row("Contatto").ToString & Shortcut.CrLf()
                    Me._nonQueryPreferiti.CommandText &= " AND Progressivo = " & Me._querySoggettiDettaglio.Row("Progressivo").ToString & Shortcut.CrLf()
                    Me._nonQueryPreferiti.Execute()
                ElseIf lista <> listaOriginale Then
                    Me._nonQueryPreferiti.CommandText = "UPDATE " & tabella & Shortcut.CrLf()
                    Me._nonQueryPreferiti.CommandText &= " SET DatoStringa = " & Shortcut.TraApici(lista.Replace("'", "''"), "'", "'", True) & Shortcut.CrLf()
                    Me._nonQueryPreferiti.CommandText &= " WHERE " & Shortcut.CrLf()
                    Me._nonQueryPreferiti.CommandText &= chiaveStringa & " = " & Me._querySoggettiDettaglio.Row("Conto").ToString & Shortcut.CrLf()
                    Me._nonQueryPreferiti.CommandText &= " AND Contatto = " & Me._querySoggettiDettaglio.Row("Contatto").ToString & Shortcut.CrLf()
                    Me._nonQueryPreferiti.CommandText &= " AND Progressivo = " & Me._querySoggettiDettaglio.Row("Progressivo").ToString & Shortcut.CrLf()
                    Me._nonQueryPreferiti.Execute()
                    ' Keeps the cached copy in step, so a later selected row touching the same
                    ' record edits the already shortened list.
                    Me._querySoggettiDettaglio.Table.Rows(j).Item("DatoStringa") = lista
                End If

            Next
        Next

        e.Cancel = True
        Me.cntSearchPreferiti.FdPerformSearch(False, False)
    End Sub

#End Region

#Region " Gestione del search dello storico "

    ''' <summary>
    ''' Same pattern as the favourites init, but with no detail query and an empty base filter. The
    ''' first run uses the default limit, so only the columns reach the control.
    ''' </summary>
    Private Sub InizializzazioneSearchStorico()
        Me._queryUltimoDocumento = New Vellelio.Data.FdQuery(Me.Database.Database, 30)
        Me._queryStorico = New Vellelio.Data.FdQuery(Me.Database.Database, 30)
        Me._dsQueryStorico = New DataSet

        Me._queryStorico.CommandText = Me.CreaComandoSQL_Storico()
        Me._queryStorico.Execute()
        Me._dsQueryStorico.Tables.Add(Me._queryStorico.Table.Copy)
        Me._dsQueryStorico.Tables(0).TableName = FdvwArticoliSchema.GetTableName

        Me.cntSearchStorico.FdDatabase = Nothing
        Me.cntSearchStorico.FdDataset = Me._dsQueryStorico
        Me.cntSearchStorico.FdTableName = FdvwArticoliSchema.GetTableName
        Me.cntSearchStorico.FdSQLFilter = ""
        Me.cntSearchStorico.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(Me.cntSearchStorico.FdTableName, Me._contestoArticoliStorico, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)
        Me.cntSearchStorico.Visible = True
    End Sub

    Private Sub cntSearchStorico_FdCancelRequested(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntSearchStorico.FdCancelRequested
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the history query, fills the latest document date, and reapplies the control's filter
    ''' in memory to the enriched rows before refilling the bound table.
    ''' </summary>
    Private Sub cntSearchStorico_FdSearchBegin(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntSearchStorico.FdSearchBegin

        Me.cntSearchStorico.FdQuerySuDatasetInternoEseguita = True
        Me._queryStorico.CommandText = Me.CreaComandoSQL_Storico(Me.cntSearchStorico.FdConfiguration.MaxRecords)
        Me._queryStorico.Execute()
        Me.FillColonneAggiuntiveStorico(Me._queryStorico.Table)

        If Me.cntSearchStorico.FdGetSQLFilter("", False, False) <> "" Then

            Dim risultatoDoppioni() As DataRow, oraFound As Boolean
            ' The filter text is evaluated by DataTable.Select, and rows are removed unless they
            ' are among the returned rows (compared by reference).
            risultatoDoppioni = Me._queryStorico.Table.Select(Me.cntSearchStorico.FdGetSQLFilter("", False, False))

            ' Walks backwards, so RemoveAt does not shift rows that have not been visited yet.
            For i = Me._queryStorico.Table.Rows.Count - 1 To 0 Step -1

                oraFound = False
                For j = 0 To risultatoDoppioni.Length - 1
                    If Me._queryStorico.Table.Rows(i) Is risultatoDoppioni(j) Then
                        oraFound = True
                        Exit For
                    End If
                Next

                If oraFound = False Then
                    Me._queryStorico.Table.Rows.RemoveAt(i)
                End If

            Next

        End If

        Me._dsQueryStorico.Tables(FdvwArticoliSchema.GetTableName).Clear()
        Me._queryStorico.Export(Me._dsQueryStorico.Tables(FdvwArticoliSchema.GetTableName))
    End Sub

    ''' <summary>
    ''' Builds the history SELECT. An inner grouped query counts document lines per producer,
    ''' article, usage and shipping contact for the account since the work date minus the day count,
    ''' and is joined back to vwArticoli. DataUltimoDocumento comes back NULL and is filled
    ''' afterwards. The row limit works as in CreaComandoSQL_ArticoliPreferiti.
    ''' </summary>
    Private Function CreaComandoSQL_Storico(Optional ByVal maxRec As Integer = 999999999) As String
        Dim sql As String, sqlOut As String, dataFiltro As Date

        dataFiltro = Vellelio.Configuration.Env.Workdate.AddDays(CType(Me.txtGiorniStorico.FdValue * -1, Double))

        Dim sqlDerivedTable As String = ""
        sqlDerivedTable &= " SELECT " & Shortcut.CrLf()
        If maxRec = 999999999
            sqlDerivedTable &= " TOP 0 "
        ElseIf maxRec > 0
            sqlDerivedTable &= " TOP " & maxRec.ToString & " "
        ElseIf maxRec <= 0
            ' Tutti
        End If
        sqlDerivedTable &= " vwArticoli.* " & Shortcut.CrLf()
        sqlDerivedTable &= " , CAST(NULL AS DateTime) AS DataUltimoDocumento " & Shortcut.CrLf()
        ' COUNT(*) runs over Documenti joined to DocumentiDettaglio, so it counts detail lines
        ' rather than distinct documents.
        sqlDerivedTable &= " , Temp.Quanti AS QuantiDocumenti " & Shortcut.CrLf()
        sqlDerivedTable &= " , Temp.Utilizzo AS SerieUtilizzo " & Shortcut.CrLf()
        sqlDerivedTable &= " , Temp.SpedizioneContatto AS Contatto " & Shortcut.CrLf()
        sqlDerivedTable &= " FROM " & Shortcut.CrLf()
        sqlDerivedTable &= "  vwArticoli INNER JOIN " & Shortcut.CrLf()
        sqlDerivedTable &= "     ( SELECT " & Shortcut.CrLf()
        sqlDerivedTable &= "         DocumentiDettaglio.Produttore " & Shortcut.CrLf()
        sqlDerivedTable &= "         , DocumentiDettaglio.Articolo " & Shortcut.CrLf()
        sqlDerivedTable &= "         , SerieUtilizzi.Utilizzo " & Shortcut.CrLf()
        sqlDerivedTable &= "         , COUNT(*) AS Quanti " & Shortcut.CrLf()
        sqlDerivedTable &= "         , Documenti.SpedizioneContatto " & Shortcut.CrLf()
        sqlDerivedTable &= "        FROM " & Shortcut.CrLf()
        sqlDerivedTable &= "         Documenti INNER JOIN DocumentiDettaglio " & Shortcut.CrLf()
        sqlDerivedTable &= "         ON Documenti.Serie = DocumentiDettaglio.Serie " & Shortcut.CrLf()
        sqlDerivedTable &= "         AND Documenti.Numero = DocumentiDettaglio.Numero " & Shortcut.CrLf()
        sqlDerivedTable &= "         INNER JOIN Serie " & Shortcut.CrLf()
        sqlDerivedTable &= "         ON Documenti.Serie = Serie.Serie " & Shortcut.CrLf()
        sqlDerivedTable &= "         INNER JOIN SerieUtilizzi " & Shortcut.CrLf()
        sqlDerivedTable &= "         ON Serie.Utilizzo = SerieUtilizzi.Utilizzo " & Shortcut.CrLf()
        sqlDerivedTable &= "        WHERE " & Shortcut.CrLf()
        ' Customers draw on usages whose name contains "vendita"; any other type draws on
        ' "acquisto".
        If Me.ArticoliPreferitiClienteOFornitore = "C" Then
            sqlDerivedTable &= "         SerieUtilizzi.Utilizzo LIKE '%vendita%' " & Shortcut.CrLf()
        Else
            sqlDerivedTable &= "         SerieUtilizzi.Utilizzo LIKE '%acquisto%' " & Shortcut.CrLf()
        End If
        sqlDerivedTable &= "         AND Documenti.Data >= " & Vellelio.Configuration.Env.SQLDateTimeToStringTraApici(dataFiltro) & Shortcut.CrLf()
        sqlDerivedTable &= "         AND Documenti.Conto = " & Me.ArticoliPreferitiConto.ToString & Shortcut.CrLf()
        If Me.chkStoricoTutteLeSpedizioni.Checked = False Then
            sqlDerivedTable &= "         AND Documenti.SpedizioneContatto = " & Me.ArticoliPreferitiContatto.ToString & Shortcut.CrLf()
        End If
        ' The checkbox counts only while enabled, and Load disables it when no current usage was
        ' supplied.
        If Me.chkSoloUtilizzoCorrente.Enabled = True And Me.chkSoloUtilizzoCorrente.Checked = True Then
            sqlDerivedTable &= "         AND Serie.Utilizzo = " & Shortcut.TraApici(Me.ArticoliPreferitiUtilizzoCorrente.ToString, "'", "'", True) & Shortcut.CrLf()
        End If
        sqlDerivedTable &= "        GROUP BY " & Shortcut.CrLf()
        sqlDerivedTable &= "         DocumentiDettaglio.Produttore " & Shortcut.CrLf()
        sqlDerivedTable &= "         , DocumentiDettaglio.Articolo " & Shortcut.CrLf()
        sqlDerivedTable &= "         , SerieUtilizzi.Utilizzo " & Shortcut.CrLf()
        sqlDerivedTable &= "         , Documenti.SpedizioneContatto " & Shortcut.CrLf()
        sqlDerivedTable &= "     ) AS Temp " & Shortcut.CrLf()
        sqlDerivedTable &= " ON vwArticoli.Produttore = Temp.Produttore " & Shortcut.CrLf()
        sqlDerivedTable &= " AND vwArticoli.Articolo = Temp.Articolo " & Shortcut.CrLf()

        sql = "SELECT * " & Shortcut.CrLf()
        sql &= " FROM ( " & Shortcut.CrLf()
        sql &= sqlDerivedTable & Shortcut.CrLf()
        sql &= " ) AS DerivedTable " & Shortcut.CrLf()
        sql &= " WHERE " & Shortcut.CrLf()
        sql &= "  1 = 1 " & Shortcut.CrLf()

        sqlOut = Me.cntSearchStorico.FdGetSQLFilter("", False, False)
        If sqlOut <> "" Then sql &= " AND " & sqlOut & Shortcut.CrLf()

        sql &= " ORDER BY " & Shortcut.CrLf()
        sql &= " Produttore " & Shortcut.CrLf()
        sql &= " , Articolo " & Shortcut.CrLf()

        Return sql
    End Function

    ''' <summary>
    ''' Queries MAX(Data) with the same conditions and grouping as the history SQL, so each result
    ''' row has at most one matching group. It then copies that date into DataUltimoDocumento, and
    ''' only when exactly one group matches.
    ''' </summary>
    Private Sub FillColonneAggiuntiveStorico(ByRef tabella As DataTable)

        Dim dataFiltro As Date
        dataFiltro = Vellelio.Configuration.Env.Workdate.AddDays(CType(Me.txtGiorniStorico.FdValue * -1, Double))

        Me._queryUltimoDocumento.CommandText = " SELECT " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  Serie.Utilizzo " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  , DocumentiDettaglio.Produttore " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  , DocumentiDettaglio.Articolo " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  , MAX(Data) AS UltimaData " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  , Documenti.SpedizioneContatto " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= " FROM " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  Documenti INNER JOIN DocumentiDettaglio " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  ON Documenti.Serie = DocumentiDettaglio.Serie " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  AND Documenti.Numero = DocumentiDettaglio.Numero " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  INNER JOIN Serie " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  ON Documenti.Serie = Serie.Serie " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  INNER JOIN SerieUtilizzi " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  ON Serie.Utilizzo = SerieUtilizzi.Utilizzo " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= " WHERE " & Shortcut.CrLf()
        If Me.ArticoliPreferitiClienteOFornitore = "C" Then
            Me._queryUltimoDocumento.CommandText &= "  SerieUtilizzi.Utilizzo LIKE '%vendita%' " & Shortcut.CrLf()
        Else
            Me._queryUltimoDocumento.CommandText &= "  SerieUtilizzi.Utilizzo LIKE '%acquisto%' " & Shortcut.CrLf()
        End If
        Me._queryUltimoDocumento.CommandText &= "  AND Documenti.Data >= " & Vellelio.Configuration.Env.SQLDateTimeToStringTraApici(dataFiltro) & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  AND Documenti.Conto = " & Me.ArticoliPreferitiConto.ToString & Shortcut.CrLf()
        If Me.chkStoricoTutteLeSpedizioni.Checked = False Then
            Me._queryUltimoDocumento.CommandText &= "  AND Documenti.SpedizioneContatto = " & Me.ArticoliPreferitiContatto.ToString & Shortcut.CrLf()
        End If
        If Me.chkSoloUtilizzoCorrente.Enabled = True And Me.chkSoloUtilizzoCorrente.Checked = True Then
            Me._queryUltimoDocumento.CommandText &= "  AND Serie.Utilizzo = " & Shortcut.TraApici(Me.ArticoliPreferitiUtilizzoCorrente.ToString, "'", "'", True) & Shortcut.CrLf()
        End If
        Me._queryUltimoDocumento.CommandText &= " GROUP BY " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  Serie.Utilizzo " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  , DocumentiDettaglio.Produttore " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  , DocumentiDettaglio.Articolo " & Shortcut.CrLf()
        Me._queryUltimoDocumento.CommandText &= "  , Documenti.SpedizioneContatto " & Shortcut.CrLf()
        Me._queryUltimoDocumento.Execute()

        Dim filter As String, selected() As DataRow
        For i = 0 To tabella.Rows.Count - 1

            filter = " Utilizzo = " & Shortcut.TraApici(tabella.Rows(i).Item("SerieUtilizzo").ToString, "'", "'", True)
            filter &= " AND Produttore = " & Shortcut.TraApici(tabella.Rows(i).Item("Produttore").ToString, "'", "'", True)
            filter &= " AND Articolo = " & Shortcut.TraApici(tabella.Rows(i).Item("Articolo").ToString, "'", "'", True)
            ' The contact is written as a quoted literal in the Select expression, like the text
            ' columns above it.
            filter &= " AND SpedizioneContatto = " & Shortcut.TraApici(tabella.Rows(i).Item("Contatto").ToString, "'", "'", True)

            selected = Me._queryUltimoDocumento.Table.Select(filter)
            If selected.Length = 1 Then
                tabella.Rows(i).Item("DataUltimoDocumento") = CType(selected(0).Item("UltimaData"), DateTime)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Empties the history result list, so no rows from a previous day range stay on screen.
    ''' </summary>
    Private Sub txtGiorniStorico_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Me.cntSearchStorico.lsvSearchResults.Items.Clear()
    End Sub

    ''' <summary>
    ''' Both history checkboxes change the SQL conditions, so once loaded they start a fresh search.
    ''' </summary>
    Private Sub chkStoricoTutteLeSpedizioni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStoricoTutteLeSpedizioni.CheckedChanged
        If Me._isLoaded = True Then Me.cntSearchStorico.FdPerformSearch(False, False)
    End Sub

    Private Sub chkSoloUtilizzoCorrente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSoloUtilizzoCorrente.CheckedChanged
        If Me._isLoaded = True Then Me.cntSearchStorico.FdPerformSearch(False, False)
    End Sub

    ''' <summary>
    ''' Takes the first selected row rather than the event's row, then returns its producer and
    ''' article to the caller.
    ''' </summary>
    Private Sub cntSearchStorico_FdRowDoubleClick(ByVal sender As Object, ByVal e As Vellelio.UI.FdRowClickEventArgs) Handles cntSearchStorico.FdRowDoubleClick
        Me.Produttore = Me.cntSearchStorico.FdSelectedRowAt(0).Item("Produttore").ToString
        Me.Articolo = Me.cntSearchStorico.FdSelectedRowAt(0).Item("Articolo").ToString
        Me.Close()
    End Sub

#End Region

End Class
