Imports System.Text
Imports System.Windows.Forms
Imports DB.SelveLia
Imports Vellelio.Data
Imports Vellelio.Framework
Imports Vellelio.FrameworkBase
Imports Vellelio.UI

Partial Public Class StampeParametrizzateTestataDettaglioControl
    Inherits System.Windows.Forms.UserControl


    ' elencoComandiSelect = comando standard (spesso verrà arricchito nella classe derivata con le colonne richieste
    '               dall'ambiente)
    Public FdComandiSelect As String() = New String() {}

    ' elencoPezziDiNomeSelect =    tanti singoli nomi di colonne 
    Public FdPezzoDiNomeSelect As String() = New String() {}

    ' finestra che contiene questo componente
    Public FdFormPadre As Object

    ' se diversa da Nothing, indica la form da richiamare durante l'uso del visualizzatore 
    ' (questo comando è necessario solo quando FdFormPadre è una finestra di dialogo modale)
    Public FdFormPadrePerVisualizzatore As Form

    ' lista delle chiavi selezionate nell'elenco dal frame chiamante
    Public FdElencoChiavi As ChiaviSQL() = New ChiaviSQL() {}

    ' definisce il nome delle chiavi stesse
    Public FdElencoColonneChiavi As ColonneChiaviSQL() = New ColonneChiaviSQL(0) {}

    ' report da impiegare 
    Public FdReport As Object

    ' dataset da impiegare 
    Public FdDataset As Object

    ' classe che gestisce l'implementazione
    Public FdClasseSpecifica As Object

    ' classe che gestisce alcune implementazioni comuni
    Public FdClasseStandard As STNDClass

    ' Messaggio al termine delle operazioni
    Public FdMessaggioFineOperazioni As Boolean = False

    '   carattere da interporre tra le colonne con dati al termine delle quali inserire le 
    ' corrette chiavi
    Public FdSeparatoreStringa As String

    ' se vero, alla fine del processo prevede di inviare un messaggio di warning ove una
    ' testata risultasse senza dettaglio
    Public FdAvvisaSeTestataSenzaDettaglio As Boolean = False

    ' parametri richiesti dalla gestione ImmediatoSpool
    Public FdAzioneOutput As GestioneSpoolImmediato.AzioneImmediataEnum
    ''' <summary>
    ''' Filled from the event arguments on each print request, together with FdAzioneOutput, so a
    ''' FdBeforePrint handler can read which kind of save-to-file was chosen.
    ''' </summary>
    Public FdTipoSalvaSuFile As GestioneSpoolImmediato.TipoSalvaSuFileEnum
    ''' <summary>
    ''' Reset to False just before FdBeforePrint is raised; a handler sets it to True to stop the
    ''' run before any date stamping or call to Esegui.
    ''' </summary>
    Public FdAnnullaStampa As Boolean

    ' parametri della stampa stessa
    Public FdSearchControl As FdSearchControl

    ' se Vero allora prima di iniziare il processo di stampa null'altro sarà caricato in FdDatasetMailFax
    ' Questa opzione è utile qualora in OnBeforePrint venisse ricercato l'indirizzo 
    Public FdClearDatasetMailFaxInBeforePrint As Boolean = True

    ' Se vero durante l'ordinamento dei dati verde di mantenere lo stesso ordine imposto nel Search
    Private mantieniOrdineTestateComeIlSearch As Boolean = False

    ' Descrive il motivo dell'errore nel caso capiti che una testata non abbia alcun dettaglio corrispondente
    Private messaggioErrore_TestatePriveDiDettagli As String = _
    "Non esistono dati da stampare per le voci selezionate in elenco"

    ' messaggio da inviare quando nessuna riga è stata selezionata in elenco e si prova ad inviare comunque 
    ' un processo di stampa
    Private messaggioErrore_NessunDettaglioSelezionato As String = _
    "Il processo di stampa non può proseguire poichè non è stata selezionata alcuna riga " & _
    "nell'elenco"

    ' struttura con le chiavi SQL che definiscono i record da stampare
    Public Structure ChiaviSQL
        ' stringa con la 1° colonna che definisce la chiave
        Public chiave1 As String

        ' stringa con la 2° colonna che definisce la chiave
        Public chiave2 As String

        ' stringa con la 3° colonna che definisce la chiave
        Public chiave3 As String

        ' stringa con la 4° colonna che definisce la chiave
        Public chiave4 As String

        ' stringa con la 5° colonna che definisce la chiave
        Public chiave5 As String

        ' stringa con la 6° colonna che definisce la chiave
        Public chiave6 As String

        ' stringa di chiavi unita dai caratteri di separazione
        Public chiaveCompostaConSeparatori As String
    End Structure

    ' Struttura che definisce il nome delle colonne che contengono le chiavi SQL da considerare
    Public Structure ColonneChiaviSQL
        ' stringa con la 1° colonna che definisce la chiave
        Public nomeColonna1 As String

        ' stringa con la 2° colonna che definisce la chiave
        Public nomeColonna2 As String

        ' stringa con la 3° colonna che definisce la chiave
        Public nomeColonna3 As String

        ' stringa con la 4° colonna che definisce la chiave
        Public nomeColonna4 As String

        ' stringa con la 5° colonna che definisce la chiave
        Public nomeColonna5 As String

        ' stringa con la 6° colonna che definisce la chiave
        Public nomeColonna6 As String
    End Structure

    ''' <summary>
    ''' Raised on every print request after the action fields are filled and before anything is
    ''' printed; handlers run synchronously and may change options, fill keys or set
    ''' FdAnnullaStampa.
    ''' </summary>
    Public Event FdBeforePrint()
    ''' <summary>
    ''' Raised only when the run was not cancelled, after FdClasseStandard.Esegui returns and before
    ''' the key list is emptied, so handlers still see the keys that were printed.
    ''' </summary>
    Public Event FdAfterPrint()

    ''' <summary>
    ''' Builds the designer-made child controls only; printing also needs one of the
    ''' FdInitialization methods, which creates FdClasseStandard.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' chiamata richiesta da Progettazione Windows Form
        InitializeComponent()
    End Sub


#Region "Enumerazioni pubbliche"

    ''' <summary>
    ''' Each value selects, in SetBoundsCore, a fixed height and which option controls stay visible;
    ''' all but the two spool-only values also get a fixed width of 428. The FdInitialization method
    ''' named for the value in use must be the one called, or it refuses and disables the control.
    ''' </summary>
    Public Enum TipoVisualizzazione
        ''' <summary>
        ''' All option controls visible in two columns, 200 pixels high and 428 wide.
        ''' </summary>
        Standard
        ''' <summary>
        ''' Only the company checkbox, the date/time control and the two spool controls are shown,
        ''' 104 pixels high.
        ''' </summary>
        Ridotto
        ''' <summary>
        ''' The three totals checkboxes are hidden, 144 pixels high.
        ''' </summary>
        SenzaTotali
        ''' <summary>
        ''' The totals checkboxes and the date/time control are hidden, 116 pixels high.
        ''' </summary>
        SenzaTotaliEData
        ''' <summary>
        ''' The per-header options and the prefix are hidden, 116 pixels high.
        ''' </summary>
        SenzaTestate
        ''' <summary>
        ''' The per-header options, the prefix and the date/time control are hidden, 96 pixels high.
        ''' </summary>
        SenzaTestateEData
        ''' <summary>
        ''' Only the two spool controls, stacked, 56 pixels high; the width stays as set by the
        ''' caller.
        ''' </summary>
        SoloSpool
        ''' <summary>
        ''' Only the two spool controls side by side, 31 pixels high; the width stays as set by the
        ''' caller.
        ''' </summary>
        SoloSpoolOrizzontale
    End Enum

#End Region

#Region "Variabili private e pubbliche"

    ''' <summary>
    ''' Backing field of FdVisualizationStyle; it starts at Standard, the enum's first value, which
    ''' matches the designer DefaultValue.
    ''' </summary>
    Private _visualizzazione As TipoVisualizzazione

    ''' <summary>
    ''' Set only by the WriteOnly FdImposta properties. While either page-break flag is True,
    ''' chkUnReportPerOgniTestata_CheckedChanged leaves the page-break checkbox alone. While either
    ''' reset flag is True, chkSaltoPaginaARottura_CheckedChanged leaves the reset checkbox alone.
    ''' </summary>
    Private saltoPaginaSempreAbilitato As Boolean = False
    Private saltoPaginaMaiAbilitato As Boolean = False
    ''' <summary>
    ''' The reset flags are tested only in chkSaltoPaginaARottura_CheckedChanged, not in the
    ''' one-report-per-header handler.
    ''' </summary>
    Private resetNumeroPaginaSempreAbilitato As Boolean = False
    Private resetNumeroPaginaMaiAbilitato As Boolean = False

    ''' <summary>
    ''' Values held for the FdSalvaSuFile properties and exposed to outside code; the dialog request
    ''' starts as True.
    ''' </summary>
    Private _salvaSuFileNomeFile As String = ""
    Private _salvaSuFileDirectory As String = ""
    Private _salvaSuFileRichiestaDialog As Boolean = True

    ''' <summary>
    ''' Mail addressing values held for the matching FdInvioMail properties; this class only stores
    ''' and returns them.
    ''' </summary>
    Private invioMailDestinatario As String = ""
    Private invioMailCC As String = ""
    Private invioMailBCC As String = ""
    Private invioMailOggetto As String = ""
    Private invioMailTesto As String = ""
    ''' <summary>
    ''' Database object held for FdInvioMailDatabaseCommercePerSoggetti; it starts as Nothing.
    ''' </summary>
    Private invioMailDatabaseCommercePerSoggetti As FdDatabase = Nothing

    ''' <summary>
    ''' Exposed only through the read-only FdInvioMailAborted, so outside code can read it but not
    ''' change it; it starts as False.
    ''' </summary>
    Private _invioMailAborted As Boolean = False
    ''' <summary>
    ''' Mail attachment file settings held for the matching properties; deleting the file after
    ''' sending and asking for a dialog both start as True.
    ''' </summary>
    Private _invioMailCancellaFileDopoInvio As Boolean = True
    Private _invioMailNomeFile As String = ""
    Private _invioMailDirectory As String = ""
    Private _invioMailRichiestaDialog As Boolean = True
    ''' <summary>
    ''' Spool-server mail settings held for the matching FdInvioMailSpool properties; each Boolean
    ''' among them starts as True.
    ''' </summary>
    Private _invioMailSpoolServerSpoolNome As String = ""
    Private _invioMailSpoolSimpleMode As Boolean = True
    Private _invioMailSpoolInvioInDifferitaVisible As Boolean = True
    Private _invioMailSpoolImpostazioniEnabled As Boolean = True
    Private _invioMailSpoolSelezionaServerEnabled As Boolean = True
    Private _invioMailSpoolCancellaFilePreesistentiConStessoNome As Boolean = True
    Private _invioMailSpoolVisualizzaMessaggioInvio As Boolean = True

    ''' <summary>
    ''' Copied into FdClasseStandard.FdVisualizzatoreInterrompiButtonText at each print request, so
    ''' a change through the property takes effect on the next run.
    ''' </summary>
    Private _visualizzatoreInterrompiButtonText As String = "Interrompi"

#End Region

#Region "Proprietà aggiunte e proprietà rese pubbliche"

    ''' <summary>
    ''' Shown in the designer under its own category; reading returns the stored style.
    ''' </summary>
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(True), _
    System.ComponentModel.Description("Cambia la visualizzazione dei controlli all'interno " & _
    "del componente"), System.ComponentModel.DefaultValue(TipoVisualizzazione.Standard)> _
    Public Property FdVisualizationStyle() As TipoVisualizzazione
        Get
            Return _visualizzazione
        End Get
        Set(ByVal value As TipoVisualizzazione)
            ' Stored first because SetBoundsCore reads _visualizzazione to pick size and layout.
            _visualizzazione = value
            ' Re-runs the layout with the current bounds, so a style change at once resizes the
            ' control and moves or hides the child controls.
            SetBoundsCore(Left, Top, Width, Height, Windows.Forms.BoundsSpecified.All)
        End Set
    End Property

    ''' <summary>
    ''' Passes straight through to the embedded immediate-spool control; nothing is stored in this
    ''' class.
    ''' </summary>
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Description("Permette di impostare la descrizione del bottone 'Salva'")> _
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(True)> _
    Public Property FdSpoolImmediatoTipoSalvaSuFileVisualized() As GestioneSpoolImmediato.TipoSalvaSuFileEnum
        Get
            Return cntSpoolImmediatoControl.FdTipoSalvaSuFileVisualized
        End Get
        Set(ByVal value As GestioneSpoolImmediato.TipoSalvaSuFileEnum)
            cntSpoolImmediatoControl.FdTipoSalvaSuFileVisualized = value
        End Set
    End Property

    ''' <summary>
    ''' Pass-through to the embedded control's visualize-button flag.
    ''' </summary>
    <System.ComponentModel.Description("Permette di visualizzare/nascondere il bottone 'Visualizza'")> _
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(True)> _
    Public Property FdSpoolImmediatoAllowVisualize() As Boolean
        Get
            Return cntSpoolImmediatoControl.FdAllowVisualize
        End Get
        Set(ByVal value As Boolean)
            cntSpoolImmediatoControl.FdAllowVisualize = value
            ' Re-applies the size after the embedded control's button set may have changed; only
            ' the size part is flagged as specified.
            SetBoundsCore(Left, Top, Width, Height, Windows.Forms.BoundsSpecified.Size)
        End Set
    End Property

    ''' <summary>
    ''' Pass-through to the embedded control's print-button flag; the setter re-runs the layout like
    ''' the one above.
    ''' </summary>
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(True), _
    System.ComponentModel.Description("Permette di visualizzare/nascondere il bottone 'Stampa'")> _
    Public Property FdSpoolImmediatoAllowPrint() As Boolean
        Get
            Return cntSpoolImmediatoControl.FdAllowPrint
        End Get
        Set(ByVal value As Boolean)
            cntSpoolImmediatoControl.FdAllowPrint = value
            SetBoundsCore(Left, Top, Width, Height, Windows.Forms.BoundsSpecified.Size)
        End Set
    End Property

    ''' <summary>
    ''' Pass-through to the embedded control's save-button flag; the setter re-runs the layout like
    ''' the two above.
    ''' </summary>
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Description("Permette di visualizzare/nascondere il bottone 'Salva su file'")> _
    Public Property FdSpoolImmediatoAllowSaveFile() As Boolean
        Get
            Return cntSpoolImmediatoControl.FdAllowSaveFile
        End Get
        Set(ByVal value As Boolean)
            cntSpoolImmediatoControl.FdAllowSaveFile = value
            SetBoundsCore(Left, Top, Width, Height, Windows.Forms.BoundsSpecified.Size)
        End Set
    End Property

    ''' <summary>
    ''' Acts directly on the Enabled state of the embedded control's print button; unlike the Allow
    ''' properties, it does not re-run the layout.
    ''' </summary>
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(True), _
    System.ComponentModel.Description("Permette di abilitare/disabilitare il bottone 'Stampa'")> _
    Public Property FdSpoolImmediatoEnablePrint() As Boolean
        Get
            Return cntSpoolImmediatoControl.btnPrint.Enabled
        End Get
        Set(ByVal value As Boolean)
            cntSpoolImmediatoControl.btnPrint.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' Acts directly on the Enabled state of the visualize button.
    ''' </summary>
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(True), _
    System.ComponentModel.Description("Permette di abilitare/disabilitare il bottone 'Visualizza'")> _
    Public Property FdSpoolImmediatoEnableVisualize() As Boolean
        Get
            Return cntSpoolImmediatoControl.btnVisualize.Enabled
        End Get
        Set(ByVal value As Boolean)
            cntSpoolImmediatoControl.btnVisualize.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' Acts directly on the Enabled state of the save-to-file button.
    ''' </summary>
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(True), _
    System.ComponentModel.Description("Permette di abilitare/disabilitare il bottone 'Salva su file'")> _
    Public Property FdSpoolImmediatoEnableSaveFile() As Boolean
        Get
            Return cntSpoolImmediatoControl.btnSaveFile.Enabled
        End Get
        Set(ByVal value As Boolean)
            cntSpoolImmediatoControl.btnSaveFile.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' Pass-through to the embedded control's flag of the same name; the FdOverrideDisable
    ''' properties below follow the same pattern and store nothing here.
    ''' </summary>
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description( _
    "Permette di disabilitare 'SalvaSuFile'-'ExportDatiGrezzi'"), _
    System.ComponentModel.DefaultValue(False)> _
    Public Property FdOverrideDisableExportDatiGrezzi() As Boolean
        Get
            Return cntSpoolImmediatoControl.FdOverrideDisableExportDatiGrezzi
        End Get
        Set(ByVal value As Boolean)
            cntSpoolImmediatoControl.FdOverrideDisableExportDatiGrezzi = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)> _
    <System.ComponentModel.Description("Permette di disabilitare 'SalvaSuFile'-'InvioMailAllegato'")> _
    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Browsable(True)> _
    Public Property FdOverrideDisableInvioMailAllegato() As Boolean
        Get
            Return cntSpoolImmediatoControl.FdOverrideDisableInvioMailAllegato
        End Get
        Set(ByVal value As Boolean)
            cntSpoolImmediatoControl.FdOverrideDisableInvioMailAllegato = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.Description( _
    "Permette di disabilitare 'SalvaSuFile'-'InvioMail'"), _
    System.ComponentModel.DefaultValue(False)> _
    Public Property FdOverrideDisableInvioMail() As Boolean
        Get
            Return cntSpoolImmediatoControl.FdOverrideDisableInvioMail
        End Get
        Set(ByVal value As Boolean)
            cntSpoolImmediatoControl.FdOverrideDisableInvioMail = value
        End Set
    End Property

    <System.ComponentModel.Description("Permette di disabilitare 'SalvaSuFile'-'InvioFax'"), _
    System.ComponentModel.DefaultValue(False), System.ComponentModel.Category("Vellelio")> _
    Public Property FdOverrideDisableInvioFax() As Boolean
        Get
            Return cntSpoolImmediatoControl.FdOverrideDisableInvioFax
        End Get
        Set(ByVal value As Boolean)
            cntSpoolImmediatoControl.FdOverrideDisableInvioFax = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.DefaultValue(False), _
    System.ComponentModel.Description("Permette di disabilitare 'SalvaSuFile'-'ArchiviaSuSharepoint'")> _
    Public Property FdOverrideDisableArchiviaSuSharepoint() As Boolean
        Get
            Return cntSpoolImmediatoControl.FdOverrideDisableArchiviaSuSharepoint
        End Get
        Set(ByVal value As Boolean)
            cntSpoolImmediatoControl.FdOverrideDisableArchiviaSuSharepoint = value
        End Set
    End Property

    <System.ComponentModel.Category("Vellelio"), System.ComponentModel.DefaultValue(False), _
    System.ComponentModel.Description("Permette di disabilitare 'SalvaSuFile'-'StampaInDifferita'")> _
    Public Property FdOverrideDisableStampaInDifferita() As Boolean
        Get
            Return cntSpoolImmediatoControl.FdOverrideDisableStampaInDifferita
        End Get
        Set(ByVal value As Boolean)
            cntSpoolImmediatoControl.FdOverrideDisableStampaInDifferita = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the checkbox itself, so the value is whatever the user, an initialization
    ''' method or a CheckedChanged handler last left there.
    ''' </summary>
    Public Property FdCheckedStampaTotaleARotturaDiTestata() As Boolean
        Get
            Return chkStampaTotaleARotturaDiTestata.Checked
        End Get
        Set(ByVal value As Boolean)
            chkStampaTotaleARotturaDiTestata.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Setting it runs chkStampaTotaleGenerale_CheckedChanged when the value changes, so clearing
    ''' it also clears and disables the separate-page option.
    ''' </summary>
    Public Property FdCheckedStampaTotaleGenerale() As Boolean
        Get
            Return chkStampaTotaleGenerale.Checked
        End Get
        Set(ByVal value As Boolean)
            chkStampaTotaleGenerale.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Has an effect only while grand total is ticked; otherwise its handler-driven state keeps it
    ''' unticked and disabled.
    ''' </summary>
    Public Property FdCheckedStampaTotaleGeneraleInPaginaAParte() As Boolean
        Get
            Return chkStampaTotaleGeneraleInPaginaAParte.Checked
        End Get
        Set(ByVal value As Boolean)
            chkStampaTotaleGeneraleInPaginaAParte.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Setting it runs chkSaltoPaginaARottura_CheckedChanged when the value changes, which may
    ''' enable, disable or clear the page-number reset checkbox.
    ''' </summary>
    Public Property FdCheckedSaltoPaginaARotturaDiTestata() As Boolean
        Get
            Return chkSaltoPaginaARotturaDiTestata.Checked
        End Get
        Set(ByVal value As Boolean)
            chkSaltoPaginaARotturaDiTestata.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Its checkbox is kept disabled and unticked by the page-break handler whenever page break is
    ''' off, unless a reset flag locks it.
    ''' </summary>
    Public Property FdCheckedResetNumeroPaginaARotturaDiTestata() As Boolean
        Get
            Return chkResetNumeroPaginaARotturaDiTestata.Checked
        End Get
        Set(ByVal value As Boolean)
            chkResetNumeroPaginaARotturaDiTestata.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Setting it runs chkUnReportPerOgniTestata_CheckedChanged when the value changes, which
    ''' toggles the prefix box, grand total, page break and reset.
    ''' </summary>
    Public Property FdCheckedUnReportPerOgniTestata() As Boolean
        Get
            Return chkUnReportPerOgniTestata.Checked
        End Get
        Set(ByVal value As Boolean)
            chkUnReportPerOgniTestata.Checked = value
        End Set
    End Property

    Public Property FdCheckedStampaDitta() As Boolean
        Get
            Return chkStampaDitta.Checked
        End Get
        Set(ByVal value As Boolean)
            chkStampaDitta.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Locks the page-break checkbox ticked whatever value is passed; only the stored flag follows
    ''' the value, and that flag keeps chkUnReportPerOgniTestata_CheckedChanged from touching the
    ''' checkbox later.
    ''' </summary>
    Public WriteOnly Property FdImpostaSaltoPaginaSempreAbilitato() As Boolean
        Set(ByVal value As Boolean)
            saltoPaginaSempreAbilitato = value
            chkSaltoPaginaARotturaDiTestata.Enabled = False
            ' When this changes the state it fires chkSaltoPaginaARottura_CheckedChanged, which
            ' enables the reset checkbox unless a reset flag is already set.
            chkSaltoPaginaARotturaDiTestata.Checked = True
        End Set

    End Property

    ''' <summary>
    ''' Locks the page-break checkbox unticked whatever value is passed; the stored flag works as in
    ''' the property above.
    ''' </summary>
    Public WriteOnly Property FdImpostaSaltoPaginaMaiAbilitato() As Boolean
        Set(ByVal value As Boolean)
            saltoPaginaMaiAbilitato = value
            chkSaltoPaginaARotturaDiTestata.Enabled = False
            ' When this unticks the box, its handler also disables and clears the reset checkbox
            ' unless a reset flag is already set.
            chkSaltoPaginaARotturaDiTestata.Checked = False
        End Set

    End Property

    ''' <summary>
    ''' Locks page-number reset ticked whatever value is passed. The stored flag stops the
    ''' page-break handler from changing it, but chkUnReportPerOgniTestata_CheckedChanged can still
    ''' untick it, because that handler tests only the page-break flags.
    ''' </summary>
    Public WriteOnly Property FdImpostaResetNumeroPaginaSempreAbilitato() As Boolean
        Set(ByVal value As Boolean)
            resetNumeroPaginaSempreAbilitato = value
            chkResetNumeroPaginaARotturaDiTestata.Enabled = False
            chkResetNumeroPaginaARotturaDiTestata.Checked = True
        End Set

    End Property

    ''' <summary>
    ''' Locks page-number reset unticked whatever value is passed; the stored flag stops the
    ''' page-break handler from re-enabling it.
    ''' </summary>
    Public WriteOnly Property FdImpostaResetNumeroPaginaMaiAbilitato() As Boolean
        Set(ByVal value As Boolean)
            resetNumeroPaginaMaiAbilitato = value
            chkResetNumeroPaginaARotturaDiTestata.Enabled = False
            chkResetNumeroPaginaARotturaDiTestata.Checked = False
        End Set

    End Property

    ''' <summary>
    ''' Stored and returned for outside code; FdOrdinaTestateComeIlSearch does not read this flag
    ''' and always reorders when called.
    ''' </summary>
    Public Property FdMantieniOrdineTestateComeIlSearch() As Boolean
        Get
            Return mantieniOrdineTestateComeIlSearch
        End Get
        Set(ByVal value As Boolean)
            mantieniOrdineTestateComeIlSearch = value
        End Set
    End Property

    ''' <summary>
    ''' Replaces the text of the field initialised above; the getter returns whatever was last set.
    ''' </summary>
    Public Property FdMessaggioErrore_TestatePriveDiDettagli() As String
        Get
            Return messaggioErrore_TestatePriveDiDettagli
        End Get
        Set(ByVal value As String)
            messaggioErrore_TestatePriveDiDettagli = value
        End Set
    End Property

    Public Property FdMessaggioErrore_NessunDettaglioSelezionato() As String
        Get
            Return messaggioErrore_NessunDettaglioSelezionato
        End Get
        Set(ByVal value As String)
            messaggioErrore_NessunDettaglioSelezionato = value
        End Set
    End Property

    ''' <summary>
    ''' Plain stored value with no side effects, like the other FdSalvaSuFile and FdInvioMail
    ''' properties that follow.
    ''' </summary>
    Public Property FdSalvaSuFileNomeFile() As String
        Get
            Return Me._salvaSuFileNomeFile
        End Get
        Set(ByVal value As String)
            Me._salvaSuFileNomeFile = value
        End Set
    End Property

    Public Property FdSalvaSuFileDirectory() As String
        Get
            Return Me._salvaSuFileDirectory
        End Get
        Set(ByVal value As String)
            Me._salvaSuFileDirectory = value
        End Set
    End Property

    Public Property FdSalvaSuFileRichiestaDialog() As Boolean
        Get
            Return Me._salvaSuFileRichiestaDialog
        End Get
        Set(ByVal value As Boolean)
            Me._salvaSuFileRichiestaDialog = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the prefix text box directly. ControlloCompatibilitaImpostazioni empties
    ''' the box whenever one report per header is unticked, so a value set before an initialization
    ''' method is lost in that case.
    ''' </summary>
    Public Property FdPrefisso() As String
        Get
            Return txtPrefisso.Text
        End Get
        Set(ByVal value As String)
            txtPrefisso.Text = value
        End Set
    End Property

    Public Property FdInvioMailDestinatario() As String
        Get
            Return Me.invioMailDestinatario
        End Get
        Set(ByVal value As String)
            Me.invioMailDestinatario = value
        End Set
    End Property

    Public Property FdInvioMailCC() As String
        Get
            Return Me.invioMailCC
        End Get
        Set(ByVal value As String)
            Me.invioMailCC = value
        End Set
    End Property

    Public Property FdInvioMailBCC() As String
        Get
            Return Me.invioMailBCC
        End Get
        Set(ByVal value As String)
            Me.invioMailBCC = value
        End Set
    End Property

    Public Property FdInvioMailOggetto() As String
        Get
            Return Me.invioMailOggetto
        End Get
        Set(ByVal value As String)
            Me.invioMailOggetto = value
        End Set
    End Property

    Public Property FdinvioMailTesto() As String
        Get
            Return Me.invioMailTesto
        End Get
        Set(ByVal value As String)
            Me.invioMailTesto = value
        End Set
    End Property

    Public Property FdInvioMailDatabaseCommercePerSoggetti() As FdDatabase
        Get
            Return Me.invioMailDatabaseCommercePerSoggetti
        End Get
        Set(ByVal value As FdDatabase)
            Me.invioMailDatabaseCommercePerSoggetti = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only, so only code in this class can set the underlying flag.
    ''' </summary>
    Public ReadOnly Property FdInvioMailAborted() As Boolean
        Get
            Return _invioMailAborted
        End Get
    End Property

    Public Property FdInvioMailCancellaFileDopoInvio() As Boolean
        Get
            Return _invioMailCancellaFileDopoInvio
        End Get
        Set(ByVal value As Boolean)
            _invioMailCancellaFileDopoInvio = value
        End Set
    End Property

    Public Property FdInvioMailNomeFile() As String
        Get
            Return _invioMailNomeFile
        End Get
        Set(ByVal value As String)
            _invioMailNomeFile = value
        End Set
    End Property

    Public Property FdInvioMailDirectory() As String
        Get
            Return _invioMailDirectory
        End Get
        Set(ByVal value As String)
            _invioMailDirectory = value
        End Set
    End Property

    Public Property FdInvioMailRichiestaDialog() As Boolean
        Get
            Return _invioMailRichiestaDialog
        End Get
        Set(ByVal value As Boolean)
            _invioMailRichiestaDialog = value
        End Set
    End Property

    Public Property FdInvioMailSpoolServerSpoolNome() As String
        Get
            Return _invioMailSpoolServerSpoolNome
        End Get
        Set(ByVal value As String)
            _invioMailSpoolServerSpoolNome = value
        End Set
    End Property

    Public Property FdInvioMailSpoolSimpleMode() As Boolean
        Get
            Return _invioMailSpoolSimpleMode
        End Get
        Set(ByVal value As Boolean)
            _invioMailSpoolSimpleMode = value
        End Set
    End Property

    Public Property FdInvioMailSpoolInvioInDifferitaVisible() As Boolean
        Get
            Return _invioMailSpoolInvioInDifferitaVisible
        End Get
        Set(ByVal value As Boolean)
            _invioMailSpoolInvioInDifferitaVisible = value
        End Set
    End Property

    Public Property FdInvioMailSpoolImpostazioniEnabled() As Boolean
        Get
            Return _invioMailSpoolImpostazioniEnabled
        End Get
        Set(ByVal value As Boolean)
            _invioMailSpoolImpostazioniEnabled = value
        End Set
    End Property

    Public Property FdInvioMailSpoolSelezionaServerEnabled() As Boolean
        Get
            Return _invioMailSpoolSelezionaServerEnabled
        End Get
        Set(ByVal value As Boolean)
            _invioMailSpoolSelezionaServerEnabled = value
        End Set
    End Property

    Public Property FdInvioMailSpoolCancellaFilePreesistentiConStessoNome() As Boolean
        Get
            Return _invioMailSpoolCancellaFilePreesistentiConStessoNome
        End Get
        Set(ByVal value As Boolean)
            _invioMailSpoolCancellaFilePreesistentiConStessoNome = value
        End Set
    End Property

    Public Property FdInvioMailSpoolVisualizzaMessaggioInvio() As Boolean
        Get
            Return _invioMailSpoolVisualizzaMessaggioInvio
        End Get
        Set(ByVal value As Boolean)
            _invioMailSpoolVisualizzaMessaggioInvio = value
        End Set
    End Property

    ''' <summary>
    ''' Text handed to FdClasseStandard before each run.
    ''' </summary>
    Public Property FdVisualizzatoreInterrompiButtonText() As String
        Get
            Return _visualizzatoreInterrompiButtonText
        End Get
        Set(ByVal value As String)
            _visualizzatoreInterrompiButtonText = value
        End Set
    End Property

#End Region


#Region "Funzioni private e pubbliche"

    ''' <summary>
    ''' Intercepts every bounds change, so neither callers nor the designer can choose the height,
    ''' and outside the two spool-only styles they cannot choose the width either. The size comes
    ''' from the style, and the child controls are then placed at fixed coordinates.
    ''' </summary>
    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, _
    ByVal width As Integer, ByVal height As Integer, ByVal specified As System.Windows.Forms.BoundsSpecified)

        ' Each of the eight enum values has a branch, so the requested height is always replaced;
        ' for example, SenzaTotali gives 144 whatever height the designer asked for.
        If _visualizzazione = TipoVisualizzazione.SoloSpool Then
            height = 56
        ElseIf _visualizzazione = TipoVisualizzazione.SoloSpoolOrizzontale Then
            height = 31
        ElseIf _visualizzazione = TipoVisualizzazione.Ridotto Then
            height = 104
        ElseIf _visualizzazione = TipoVisualizzazione.SenzaTestateEData Then
            height = 96
        ElseIf _visualizzazione = TipoVisualizzazione.SenzaTestate Then
            height = 116
        ElseIf _visualizzazione = TipoVisualizzazione.SenzaTotaliEData Then
            height = 116
        ElseIf _visualizzazione = TipoVisualizzazione.SenzaTotali Then
            height = 144
        ElseIf _visualizzazione = TipoVisualizzazione.Standard Then
            height = 200
        End If

        ' The two spool-only styles keep the caller's width so the spool controls can stretch. All
        ' others are fixed at 428, which leaves 420 for the spool controls placed at x = 4.
        If _visualizzazione <> TipoVisualizzazione.SoloSpoolOrizzontale And _
           _visualizzazione <> TipoVisualizzazione.SoloSpool Then

            width = 428
        End If

        ' Shows or hides all option controls at once; the per-style branches below then hide
        ' single controls. The order matters, because reversing it would show again the controls a
        ' style hides.
        If _
        _visualizzazione = TipoVisualizzazione.SoloSpool OrElse _
        _visualizzazione = TipoVisualizzazione.SoloSpoolOrizzontale OrElse _
        _visualizzazione = TipoVisualizzazione.Ridotto Then

            ' Tutti gli altri controlli sono invisibili
            SetComponentsVisibleStatus(False)
        Else
            ' Tutti gli altri controlli sono visibili
            SetComponentsVisibleStatus(True)
        End If
        ' The size is applied before the children are placed, because the spool-only branches size
        ' them from Me.Width.
        MyBase.SetBoundsCore(x, y, width, height, specified)

        If _visualizzazione = TipoVisualizzazione.SoloSpool Then
            ' Stacked: the print control takes the top 22 pixels and the immediate control starts
            ' at y = 25 for 31 pixels, ending at 56, the height set above. Each is 8 pixels
            ' narrower than the control, leaving a 4-pixel margin on both sides.
            cntSpoolPrintControl.SetBounds(4, 0, Me.Width - 8, 22)
            cntSpoolImmediatoControl.SetBounds(4, 25, Me.Width - 8, 31)
        ElseIf _visualizzazione = TipoVisualizzazione.SoloSpoolOrizzontale Then
            ' Side by side: with Me.Width = 428 each gets (428 - 8) \ 2 = 210. The first spans x 4
            ' to 214, and the second starts at its Right + 4 = 218 and ends at 428.
            cntSpoolPrintControl.SetBounds(4, 5, (Me.Width - 8) \ 2, 22)
            cntSpoolImmediatoControl.SetBounds(cntSpoolPrintControl.Right + 4, 0, (Me.Width - 8) \ 2, 31)
        ElseIf _visualizzazione = TipoVisualizzazione.Ridotto Then
            ' SetComponentsVisibleStatus(False) hid every option above, so Ridotto turns the
            ' company checkbox and the date/time control back on.
            chkStampaDitta.Visible = True
            cntSpoolDataOraControl.Visible = True
            cntSpoolDataOraControl.Top = 0
            SetControlLocation(chkStampaDitta, 4, 24)
            ' The immediate control ends at 72 + 31 = 103, inside the 104-pixel height.
            cntSpoolPrintControl.SetBounds(4, 48, 420, 22)
            cntSpoolImmediatoControl.SetBounds(4, 72, 420, 31)
        ElseIf _visualizzazione = TipoVisualizzazione.SenzaTotali Then
            ' The totals checkboxes are hidden and the remaining options move up to fill their
            ' rows; the immediate control ends at 108 + 31 = 139, inside 144.
            chkStampaTotaleARotturaDiTestata.Visible = False
            chkStampaTotaleGenerale.Visible = False
            chkStampaTotaleGeneraleInPaginaAParte.Visible = False
            SetControlLocation(chkUnReportPerOgniTestata, 4, 4)
            SetControlLocation(chkSaltoPaginaARotturaDiTestata, 4, 24)
            SetControlLocation(chkResetNumeroPaginaARotturaDiTestata, 4, 44)
            SetControlLocation(chkStampaDitta, 4, 64)
            SetControlLocation(lblPrefisso, 232, 0)
            SetControlLocation(txtPrefisso, 232, 16)

            cntSpoolDataOraControl.Top = 36
            cntSpoolPrintControl.SetBounds(4, 84, 420, 22)
            cntSpoolImmediatoControl.SetBounds(4, 108, 420, 31)
        ElseIf _visualizzazione = TipoVisualizzazione.SenzaTotaliEData Then
            ' As in SenzaTotali, but the date/time control is also hidden, so the company checkbox
            ' moves to the right column and everything ends at 84 + 31 = 115, inside 116.
            chkStampaTotaleARotturaDiTestata.Visible = False
            chkStampaTotaleGenerale.Visible = False
            chkStampaTotaleGeneraleInPaginaAParte.Visible = False
            cntSpoolDataOraControl.Visible = False
            SetControlLocation(chkUnReportPerOgniTestata, 4, 0)
            SetControlLocation(chkSaltoPaginaARotturaDiTestata, 4, 20)
            SetControlLocation(chkResetNumeroPaginaARotturaDiTestata, 4, 40)
            SetControlLocation(chkStampaDitta, 232, 40)
            SetControlLocation(lblPrefisso, 232, 0)
            SetControlLocation(txtPrefisso, 232, 16)
            cntSpoolPrintControl.SetBounds(4, 60, 420, 22)
            cntSpoolImmediatoControl.SetBounds(4, 84, 420, 31)
        ElseIf _visualizzazione = TipoVisualizzazione.SenzaTestate Then
            ' Hides the per-header options and the prefix, leaving the two grand-total options and
            ' the company line in the left column.
            chkUnReportPerOgniTestata.Visible = False
            chkStampaTotaleARotturaDiTestata.Visible = False
            chkResetNumeroPaginaARotturaDiTestata.Visible = False
            chkSaltoPaginaARotturaDiTestata.Visible = False
            lblPrefisso.Visible = False
            txtPrefisso.Visible = False
            SetControlLocation(chkStampaTotaleGenerale, 4, 0)
            SetControlLocation(chkStampaTotaleGeneraleInPaginaAParte, 4, 20)
            SetControlLocation(chkStampaDitta, 4, 40)

            ' The date/time control stays visible beside the left column; the immediate control
            ' ends at 84 + 31 = 115, inside 116.
            cntSpoolDataOraControl.Top = 12
            cntSpoolPrintControl.SetBounds(4, 60, 420, 22)
            cntSpoolImmediatoControl.SetBounds(4, 84, 420, 31)
        ElseIf _visualizzazione = TipoVisualizzazione.SenzaTestateEData Then
            ' As in SenzaTestate, but the date/time control is also hidden; everything ends at 64
            ' + 31 = 95, inside 96.
            chkUnReportPerOgniTestata.Visible = False
            chkStampaTotaleARotturaDiTestata.Visible = False
            chkResetNumeroPaginaARotturaDiTestata.Visible = False
            chkSaltoPaginaARotturaDiTestata.Visible = False
            cntSpoolDataOraControl.Visible = False
            lblPrefisso.Visible = False
            txtPrefisso.Visible = False

            SetControlLocation(chkStampaTotaleGenerale, 4, 0)
            SetControlLocation(chkStampaTotaleGeneraleInPaginaAParte, 4, 20)
            SetControlLocation(chkStampaDitta, 232, 20)
            cntSpoolPrintControl.SetBounds(4, 40, 420, 22)
            cntSpoolImmediatoControl.SetBounds(4, 64, 420, 31)
        Else

            ' Standard uses two columns: totals and then the page-break options on the left, one
            ' report per header, prefix and company on the right. The spool controls sit at the
            ' bottom, ending at 164 + 31 = 195, inside the 200 height.
            SetControlLocation(chkStampaTotaleARotturaDiTestata, 4, 4)
            SetControlLocation(chkStampaTotaleGenerale, 4, 28)
            SetControlLocation(chkStampaTotaleGeneraleInPaginaAParte, 4, 52)
            SetControlLocation(chkSaltoPaginaARotturaDiTestata, 4, 92)
            SetControlLocation(chkResetNumeroPaginaARotturaDiTestata, 4, 116)
            SetControlLocation(chkUnReportPerOgniTestata, 236, 4)
            SetControlLocation(chkStampaDitta, 236, 116)
            SetControlLocation(lblPrefisso, 232, 24)
            SetControlLocation(txtPrefisso, 232, 40)

            cntSpoolDataOraControl.Top = 64
            cntSpoolPrintControl.SetBounds(4, 140, 420, 22)
            cntSpoolImmediatoControl.SetBounds(4, 164, 420, 31)
        End If
    End Sub

    ''' <summary>
    ''' Takes Object and moves only a CheckBox, TextBox or Label; a control of any other type is
    ''' left where it is without error.
    ''' </summary>
    Private Sub SetControlLocation(ByVal controllo As Object, ByVal limiteSinistra As Integer, _
    ByVal limiteSuperiore As Integer)

        If TypeOf controllo Is CheckBox Then
            CType(controllo, CheckBox).Left = limiteSinistra
            CType(controllo, CheckBox).Top = limiteSuperiore

        ElseIf TypeOf controllo Is TextBox Then
            CType(controllo, TextBox).Left = limiteSinistra
            CType(controllo, TextBox).Top = limiteSuperiore

        ElseIf TypeOf controllo Is Label Then
            CType(controllo, Label).Left = limiteSinistra
            CType(controllo, Label).Top = limiteSuperiore
        End If
    End Sub

    ''' <summary>
    ''' Applies one visibility to every option control except the two spool controls, which stay
    ''' visible in every style.
    ''' </summary>
    Private Sub SetComponentsVisibleStatus(ByVal status As Boolean)
        chkResetNumeroPaginaARotturaDiTestata.Visible = status
        chkSaltoPaginaARotturaDiTestata.Visible = status
        chkStampaDitta.Visible = status
        chkStampaTotaleGenerale.Visible = status
        chkStampaTotaleARotturaDiTestata.Visible = status
        chkStampaTotaleGeneraleInPaginaAParte.Visible = status
        chkUnReportPerOgniTestata.Visible = status
        cntSpoolDataOraControl.Visible = status
        txtPrefisso.Visible = status
        lblPrefisso.Visible = status
    End Sub

    ''' <summary>
    ''' Prepares the Standard style with fixed options: ticks page break, company, date and time,
    ''' then runs the compatibility check and builds FdClasseStandard around the report-specific
    ''' object.
    ''' </summary>
    Public Sub FdInitializationStandard(ByVal classeSpecificaObj As Object)
        ' imposta la maschera in modalità standard

        If _visualizzazione <> TipoVisualizzazione.Standard Then
            ' Lancia un errore! 
            MsgBox_Fatto.Error(Me.ParentForm, _
            Traduci("Il componente di Spool è stato inizializzato da codice come") & _
            TraApici(TipoVisualizzazione.Standard.ToString, "'", "'", True) & _
            Traduci("ma la sua proprietà 'FdVisualizationStyle' è settata come") & _
            TraApici(FdVisualizationStyle.ToString, "'", "'", True), _
            Traduci("Errore di Programmazione"), False)

            ' The return below comes before FdClasseStandard is built, so disabling the whole
            ' control keeps the user from starting a print that has no STNDClass behind it.
            Enabled = False
            ' Esce dalla procedura
            Exit Sub
        End If

        ' non consenete più di cambiare il prefisso
        chkStampaTotaleGeneraleInPaginaAParte.Enabled = False
        ' The prefix box starts disabled; ControlloCompatibilitaImpostazioni enables it again if
        ' one report per header is ticked.
        txtPrefisso.Enabled = False

        ' imposta le opzioni standard
        chkSaltoPaginaARotturaDiTestata.Checked = True
        ' Ticking page break on the line above fires its handler, which enables the reset checkbox
        ' unless a reset flag is set.
        chkStampaDitta.Checked = True
        cntSpoolDataOraControl.chkStampaData.Checked = True
        cntSpoolDataOraControl.chkStampaOra.Checked = True
        ' The pickers become read-only and are told not to restore saved values; at print time the
        ' click handler stamps Today and Now into them when their checkboxes are ticked.
        cntSpoolDataOraControl.dtpData.ReadOnly = True
        cntSpoolDataOraControl.dtpOra.ReadOnly = True
        cntSpoolDataOraControl.dtpData.FdDisableRestoreSavedData = True
        cntSpoolDataOraControl.dtpOra.FdDisableRestoreSavedData = True

        ' Runs after every option is set, so it judges the final combination. It may disable the
        ' whole control, and the initialization goes on either way.
        ControlloCompatibilitaImpostazioni()

        ' inizializzazione chiave
        FdElencoChiavi = Nothing

        ' inizializzazione classe speciale
        FdClasseSpecifica = classeSpecificaObj

        ' inizializza la classe specifica 
        FdClasseStandard = New STNDClass()
        ' The new STNDClass gets this control in controlloStampe before the specific object is
        ' passed to AssegnazionePerEvitareStrictOffSulControllo and
        ' ControlliPreliminariClasseSpecifica; every FdInitialization method keeps this order.
        FdClasseStandard.controlloStampe = Me
        FdClasseStandard.AssegnazionePerEvitareStrictOffSulControllo(FdClasseSpecifica, Me)

        ' effettua i test preliminari
        FdClasseStandard.ControlliPreliminariClasseSpecifica(FdClasseSpecifica)
    End Sub

    ''' <summary>
    ''' Prepares the SenzaTotali style: the three totals checkboxes are locked, while page break,
    ''' reset, one report per header, prefix, date, time and company take the caller's values.
    ''' </summary>
    Public Sub FdInitializationWithoutTotals(ByVal classeSpecificaObj As Object, _
    ByVal saltoPagina As Boolean, ByVal resetPagina As Boolean, _
    ByVal unReportPerOgniTestata As Boolean, _
    ByVal prefisso As String, ByVal stampaData As Boolean, _
    ByVal stampaOra As Boolean, ByVal stampaDitta As Boolean)
        ' imposta la maschera in modalità 'SenzaTotali'

        If _visualizzazione <> TipoVisualizzazione.SenzaTotali Then
            ' Lancia un errore! 
            MsgBox_Fatto.Error(Me.ParentForm, _
            Traduci("Il componente di Spool è stato inizializzato da codice come") & _
            TraApici(TipoVisualizzazione.SenzaTotali.ToString, "'", "'", True) & _
            Traduci("ma la sua proprietà 'FdVisualizationStyle' è settata come") & _
            TraApici(FdVisualizationStyle.ToString, "'", "'", True), _
            Traduci("Errore di Programmazione"), False)

            ' Same refusal as in FdInitializationStandard: the whole control is disabled and
            ' nothing below runs.
            Enabled = False
            ' Esce dalla procedura
            Exit Sub
        End If

        ' The totals are disabled but keep their current ticks, and
        ' ControlloCompatibilitaImpostazioni still inspects them.
        chkStampaTotaleARotturaDiTestata.Enabled = False
        chkStampaTotaleGenerale.Enabled = False
        chkStampaTotaleGeneraleInPaginaAParte.Enabled = False
        FdClasseSpecifica = classeSpecificaObj

        ' Order matters. Setting page break first lets its handler enable or clear reset before
        ' resetPagina is applied. Ticking one report per header afterwards fires its handler,
        ' which clears page break and reset; so with unReportPerOgniTestata True, saltoPagina and
        ' resetPagina end up False unless an FdImposta flag locks them.
        chkSaltoPaginaARotturaDiTestata.Checked = saltoPagina
        chkResetNumeroPaginaARotturaDiTestata.Checked = resetPagina
        ' The handler fires only if the tick actually changes. If the box was already ticked and
        ' saltoPagina is True, page break stays ticked and the compatibility check reports that
        ' pair.
        chkUnReportPerOgniTestata.Checked = unReportPerOgniTestata
        cntSpoolDataOraControl.chkStampaData.Checked = stampaData
        cntSpoolDataOraControl.chkStampaOra.Checked = stampaOra
        chkStampaDitta.Checked = stampaDitta
        ' The prefix is stored and enabled here, but ControlloCompatibilitaImpostazioni empties
        ' and disables it when one report per header is unticked.
        txtPrefisso.Text = prefisso
        txtPrefisso.Enabled = True

        ' disabilita eventuali modifiche dell'utente, data ed ora di partenza
        cntSpoolDataOraControl.dtpData.ReadOnly = True
        ' The time picker is locked like the date picker, so only the print-time stamping in the
        ' click handler changes either value.
        cntSpoolDataOraControl.dtpOra.ReadOnly = True
        cntSpoolDataOraControl.dtpData.FdDisableRestoreSavedData = True
        cntSpoolDataOraControl.dtpOra.FdDisableRestoreSavedData = True

        ' verifica preventivamente che questi parametri non impongano un errore
        ControlloCompatibilitaImpostazioni()

        ' inserisce le chiavi richieste
        FdElencoChiavi = Nothing

        ' inizializzazione class specifica
        FdClasseSpecifica = classeSpecificaObj

        ' inizializzazione classe generica 
        FdClasseStandard = New STNDClass()
        ' Same STNDClass wiring as in FdInitializationStandard.
        FdClasseStandard.controlloStampe = Me
        FdClasseStandard.AssegnazionePerEvitareStrictOffSulControllo(FdClasseSpecifica, Me)

        ' effettua i test preliminari
        FdClasseStandard.ControlliPreliminariClasseSpecifica(FdClasseSpecifica)
    End Sub

    ''' <summary>
    ''' Prepares the Ridotto style: every header and totals option is disabled and the prefix
    ''' cleared, and only company, date and time come from the caller.
    ''' </summary>
    Public Sub FdInitializationWithoutTotalsAndHeadings(ByVal classeSpecificaObj As Object, _
    ByVal stampaData As Boolean, ByVal stampaOra As Boolean, _
    ByVal stampaDitta As Boolean)
        ' imposta la maschera in modalità 'Ridotto'

        If _visualizzazione <> TipoVisualizzazione.Ridotto Then
            ' Lancia un errore! 
            MsgBox_Fatto.Error(Me.ParentForm, _
            Traduci("Il componente di Spool è stato inizializzato da codice come") & _
            TraApici(TipoVisualizzazione.Ridotto.ToString, "'", "'", True) & _
            Traduci("ma la sua proprietà 'FdVisualizationStyle' è settata come") & _
            TraApici(FdVisualizationStyle.ToString, "'", "'", True), _
            Traduci("Errore di Programmazione"), False)

            Enabled = False
            ' Esce dalla procedura
            Exit Sub
        End If

        ' disabilita tutti i controlli relativi alle opzioni non previste
        chkStampaTotaleARotturaDiTestata.Enabled = False
        ' These options are disabled but keep their ticks, and the compatibility check still reads
        ' them.
        chkUnReportPerOgniTestata.Enabled = False
        chkSaltoPaginaARotturaDiTestata.Enabled = False
        chkResetNumeroPaginaARotturaDiTestata.Enabled = False
        txtPrefisso.Enabled = False
        ' Cleared here, and ControlloCompatibilitaImpostazioni clears it too whenever one report
        ' per header is unticked.
        txtPrefisso.Text = ""
        chkStampaTotaleARotturaDiTestata.Enabled = False
        chkStampaTotaleGenerale.Enabled = False
        chkStampaTotaleGeneraleInPaginaAParte.Enabled = False

        ' imposta data, ora e scritta Ditta così come specificato 
        chkStampaDitta.Checked = stampaDitta
        ' The date/time checkboxes decide whether the click handler stamps Today and Now before
        ' the run.
        cntSpoolDataOraControl.chkStampaData.Checked = stampaData
        cntSpoolDataOraControl.chkStampaOra.Checked = stampaOra

        ' disabilita eventuali modifiche dell'utente, data ed ora di partenza
        cntSpoolDataOraControl.dtpData.ReadOnly = True
        cntSpoolDataOraControl.dtpOra.ReadOnly = True
        cntSpoolDataOraControl.dtpData.FdDisableRestoreSavedData = True
        cntSpoolDataOraControl.dtpOra.FdDisableRestoreSavedData = True

        ' verifica preventivamente che questi parametri non impongano un errore
        ControlloCompatibilitaImpostazioni()

        ' inserisce le chiavi richieste
        FdElencoChiavi = Nothing

        ' inizializzazione class specifica
        FdClasseSpecifica = classeSpecificaObj

        ' inizializzazione classe generica 
        FdClasseStandard = New STNDClass()
        ' Same STNDClass wiring as in the other initialization methods.
        FdClasseStandard.controlloStampe = Me
        FdClasseStandard.AssegnazionePerEvitareStrictOffSulControllo(FdClasseSpecifica, Me)

        ' effettua i test preliminari
        FdClasseStandard.ControlliPreliminariClasseSpecifica(FdClasseSpecifica)
    End Sub

    ''' <summary>
    ''' Prepares the SenzaTestate style: header options are disabled and the prefix cleared, while
    ''' grand total, separate page, company, date and time come from the caller.
    ''' </summary>
    Public Sub FdInitializationWithoutHeadings(ByVal classeSpecificaObj As Object, _
    ByVal totaleGenerale As Boolean, ByVal totaleInPaginaAParte As Boolean, _
    ByVal stampaData As Boolean, ByVal stampaOra As Boolean, ByVal stampaDitta As Boolean)
        ' imposta la maschera in modalità 'SenzaTestate'

        If _visualizzazione <> TipoVisualizzazione.SenzaTestate Then
            ' Lancia un errore! 
            MsgBox_Fatto.Error(Me.ParentForm, _
            Traduci("Il componente di Spool è stato inizializzato da codice come") & _
            TraApici(TipoVisualizzazione.SenzaTestate.ToString, "'", "'", True) & _
            Traduci("ma la sua proprietà 'FdVisualizationStyle' è settata come") & _
            TraApici(FdVisualizationStyle.ToString, "'", "'", True), _
            Traduci("Errore di Programmazione"), False)

            Enabled = False
            ' Esce dalla procedura
            Exit Sub
        End If

        ' disabilita tutti i controlli relativi alle opzioni non previste
        chkStampaTotaleARotturaDiTestata.Enabled = False
        ' The one-report-per-header tick is left as is, so if it is ticked the compatibility check
        ' still reports it against grand total.
        chkUnReportPerOgniTestata.Enabled = False
        chkSaltoPaginaARotturaDiTestata.Enabled = False
        chkResetNumeroPaginaARotturaDiTestata.Enabled = False
        txtPrefisso.Text = ""
        txtPrefisso.Enabled = False
        FdClasseSpecifica = classeSpecificaObj

        ' Separate page is set before grand total. If totaleGenerale is False and the box changes,
        ' its handler then clears and disables separate page. If grand total was already unticked,
        ' no event fires, a True totaleInPaginaAParte stays, and
        ' ControlloCompatibilitaImpostazioni reports the pair and disables the control.
        chkStampaTotaleGeneraleInPaginaAParte.Checked = totaleInPaginaAParte
        chkStampaTotaleGenerale.Checked = totaleGenerale
        chkStampaDitta.Checked = stampaDitta
        cntSpoolDataOraControl.chkStampaData.Checked = stampaData
        cntSpoolDataOraControl.chkStampaOra.Checked = stampaOra

        ' disabilita eventuali modifiche dell'utente, data ed ora di partenza
        cntSpoolDataOraControl.dtpData.ReadOnly = True
        cntSpoolDataOraControl.dtpOra.ReadOnly = True
        ' Saved values are not restored into the pickers, so the printed values come only from the
        ' click handler.
        cntSpoolDataOraControl.dtpData.FdDisableRestoreSavedData = True
        cntSpoolDataOraControl.dtpOra.FdDisableRestoreSavedData = True

        ' verifica preventivamente che questi parametri non impongano un errore
        ControlloCompatibilitaImpostazioni()

        ' inserisce le chiavi richieste
        FdElencoChiavi = Nothing

        ' inizializzazione class specifica
        FdClasseSpecifica = classeSpecificaObj

        ' inizializzazione classe generica 
        FdClasseStandard = New STNDClass()
        ' Same STNDClass wiring as in the other initialization methods.
        FdClasseStandard.controlloStampe = Me
        FdClasseStandard.AssegnazionePerEvitareStrictOffSulControllo(FdClasseSpecifica, Me)

        ' effettua i test preliminari
        FdClasseStandard.ControlliPreliminariClasseSpecifica(FdClasseSpecifica)
    End Sub


    ''' <summary>
    ''' Prepares the SenzaTotaliEData style: like SenzaTotali, but the whole date/time control is
    ''' disabled and its date and time checkboxes keep whatever state they had.
    ''' </summary>
    Public Sub FdInitializationWithoutTotalsAndDate(ByVal classeSpecificaObj As Object, _
    ByVal saltoPagina As Boolean, ByVal resetPagina As Boolean, _
    ByVal unReportPerOgniTestata As Boolean, _
    ByVal prefisso As String, ByVal stampaDitta As Boolean)
        ' imposta la maschera in modalità 'SenzaTotaliEData'

        If _visualizzazione <> TipoVisualizzazione.SenzaTotaliEData Then
            ' Lancia un errore! 
            MsgBox_Fatto.Error(Me.ParentForm, _
            Traduci("Il componente di Spool è stato inizializzato da codice come") & _
            TraApici(TipoVisualizzazione.SenzaTotaliEData.ToString, "'", "'", True) & _
            Traduci("ma la sua proprietà 'FdVisualizationStyle' è settata come") & _
            TraApici(FdVisualizationStyle.ToString, "'", "'", True), _
            Traduci("Errore di Programmazione"), False)

            Enabled = False
            ' Esce dalla procedura
            Exit Sub
        End If

        chkStampaTotaleARotturaDiTestata.Enabled = False
        chkStampaTotaleGenerale.Enabled = False
        chkStampaTotaleGeneraleInPaginaAParte.Enabled = False
        ' Disabling the container blocks the user from every date and time setting; the pickers
        ' are still made read-only below.
        cntSpoolDataOraControl.Enabled = False
        cntSpoolDataOraControl.dtpData.ReadOnly = True
        cntSpoolDataOraControl.dtpOra.ReadOnly = True

        FdClasseSpecifica = classeSpecificaObj

        ' Same ordering as in FdInitializationWithoutTotals: ticking one report per header
        ' afterwards can clear page break and reset through the handlers.
        chkSaltoPaginaARotturaDiTestata.Checked = saltoPagina
        chkResetNumeroPaginaARotturaDiTestata.Checked = resetPagina
        chkUnReportPerOgniTestata.Checked = unReportPerOgniTestata
        chkStampaDitta.Checked = stampaDitta
        txtPrefisso.Text = prefisso
        ' Enabled here, but the compatibility check below empties and disables the prefix again
        ' unless one report per header is ticked.
        txtPrefisso.Enabled = True


        ' verifica preventivamente che questi parametri non impongano un errore
        ControlloCompatibilitaImpostazioni()

        ' inserisce le chiavi richieste
        FdElencoChiavi = Nothing

        ' inizializzazione class specifica
        FdClasseSpecifica = classeSpecificaObj

        ' inizializzazione classe generica 
        FdClasseStandard = New STNDClass()
        ' Same STNDClass wiring as in the other initialization methods.
        FdClasseStandard.controlloStampe = Me
        FdClasseStandard.AssegnazionePerEvitareStrictOffSulControllo(FdClasseSpecifica, Me)

        ' effettua i test preliminari
        FdClasseStandard.ControlliPreliminariClasseSpecifica(FdClasseSpecifica)
    End Sub

    ''' <summary>
    ''' Prepares the SenzaTestateEData style: header options and prefix are disabled, the date/time
    ''' control is disabled as a whole, and grand total, separate page and company come from the
    ''' caller.
    ''' </summary>
    Public Sub FdInitializationWithoutHeadingsAndDate(ByVal classeSpecificaObj As Object, _
    ByVal totaleGenerale As Boolean, ByVal totaleInPaginaAParte As Boolean, _
    ByVal stampaDitta As Boolean)
        ' imposta la maschera in modalità 'SenzaTestateEData'

        If _visualizzazione <> TipoVisualizzazione.SenzaTestateEData Then
            ' Lancia un errore! 
            MsgBox_Fatto.Error(Me.ParentForm, _
            Traduci("Il componente di Spool è stato inizializzato da codice come") & _
            TraApici(TipoVisualizzazione.SenzaTestateEData.ToString, "'", "'", True) & _
            Traduci("ma la sua proprietà 'FdVisualizationStyle' è settata come") & _
            TraApici(FdVisualizationStyle.ToString, "'", "'", True), _
            Traduci("Errore di Programmazione"), False)

            Enabled = False
            ' Esce dalla procedura
            Exit Sub
        End If

        chkStampaTotaleARotturaDiTestata.Enabled = False
        chkUnReportPerOgniTestata.Enabled = False
        chkSaltoPaginaARotturaDiTestata.Enabled = False
        chkResetNumeroPaginaARotturaDiTestata.Enabled = False
        txtPrefisso.Text = ""
        txtPrefisso.Enabled = False
        ' The date and time checkboxes keep their state, so the click handler may still stamp
        ' values when they are ticked.
        cntSpoolDataOraControl.Enabled = False
        cntSpoolDataOraControl.dtpData.ReadOnly = True
        cntSpoolDataOraControl.dtpOra.ReadOnly = True
        FdClasseSpecifica = classeSpecificaObj

        ' Same ordering reason as in FdInitializationWithoutHeadings: unticking grand total clears
        ' separate page only if the grand-total tick actually changes.
        chkStampaTotaleGeneraleInPaginaAParte.Checked = totaleInPaginaAParte
        chkStampaTotaleGenerale.Checked = totaleGenerale
        chkStampaDitta.Checked = stampaDitta

        ' verifica preventivamente che questi parametri non impongano un errore
        ControlloCompatibilitaImpostazioni()

        ' inserisce le chiavi richieste
        FdElencoChiavi = Nothing

        ' inizializzazione class specifica
        FdClasseSpecifica = classeSpecificaObj

        ' inizializzazione classe generica 
        FdClasseStandard = New STNDClass()
        ' Same STNDClass wiring as in the other initialization methods.
        FdClasseStandard.controlloStampe = Me
        FdClasseStandard.AssegnazionePerEvitareStrictOffSulControllo(FdClasseSpecifica, Me)

        ' effettua i test preliminari
        FdClasseStandard.ControlliPreliminariClasseSpecifica(FdClasseSpecifica)
    End Sub

    ''' <summary>
    ''' Prepares the SoloSpool style: every option is disabled, and company, date and time are
    ''' forced off so the run prints none of them.
    ''' </summary>
    Public Sub FdInitializationOnlySpool(ByVal classeSpecificaObj As Object)
        ' imposta la maschera in modalità 'SoloSpool'

        If _visualizzazione <> TipoVisualizzazione.SoloSpool Then
            ' Lancia un errore! 
            MsgBox_Fatto.Error(Me.ParentForm, _
            Traduci("Il componente di Spool è stato inizializzato da codice come") & _
            TraApici(TipoVisualizzazione.SoloSpool.ToString, "'", "'", True) & _
            Traduci("ma la sua proprietà 'FdVisualizationStyle' è settata come") & _
            TraApici(FdVisualizationStyle.ToString, "'", "'", True), _
            Traduci("Errore di Programmazione"), False)

            Enabled = False
            ' Esce dalla procedura
            Exit Sub
        End If

        ' The per-header and totals checkboxes keep their ticks while disabled; the compatibility
        ' check below still reads them.
        chkStampaTotaleARotturaDiTestata.Enabled = False
        chkUnReportPerOgniTestata.Enabled = False
        chkSaltoPaginaARotturaDiTestata.Enabled = False
        chkResetNumeroPaginaARotturaDiTestata.Enabled = False
        txtPrefisso.Enabled = False
        txtPrefisso.Text = ""
        chkStampaTotaleARotturaDiTestata.Enabled = False
        chkStampaTotaleGenerale.Enabled = False
        chkStampaTotaleGeneraleInPaginaAParte.Enabled = False

        ' With the date and time checkboxes unticked, the click handler skips stamping Today and
        ' Now.
        chkStampaDitta.Checked = False
        cntSpoolDataOraControl.chkStampaData.Checked = False
        cntSpoolDataOraControl.chkStampaOra.Checked = False
        cntSpoolDataOraControl.dtpData.ReadOnly = True
        cntSpoolDataOraControl.dtpOra.ReadOnly = True
        cntSpoolDataOraControl.dtpData.FdDisableRestoreSavedData = True
        cntSpoolDataOraControl.dtpOra.FdDisableRestoreSavedData = True

        ' verifica preventivamente che questi parametri non impongano un errore
        ControlloCompatibilitaImpostazioni()

        ' inserisce le chiavi richieste
        FdElencoChiavi = Nothing

        ' inizializzazione class specifica
        FdClasseSpecifica = classeSpecificaObj

        ' inizializzazione classe generica 
        FdClasseStandard = New STNDClass()
        ' Same STNDClass wiring as in the other initialization methods.
        FdClasseStandard.controlloStampe = Me
        FdClasseStandard.AssegnazionePerEvitareStrictOffSulControllo(FdClasseSpecifica, Me)

        ' effettua i test preliminari
        FdClasseStandard.ControlliPreliminariClasseSpecifica(FdClasseSpecifica)
    End Sub

    ''' <summary>
    ''' Prepares the SoloSpoolOrizzontale style with the same settings as SoloSpool; only the layout
    ''' in SetBoundsCore differs.
    ''' </summary>
    Public Sub FdInitializationOnlySpoolHorizontal(ByVal classeSpecificaObj As Object)
        ' imposta la maschera in modalità 'SoloSpoolOrizzontale'

        If _visualizzazione <> TipoVisualizzazione.SoloSpoolOrizzontale Then
            ' Lancia un errore! 
            MsgBox_Fatto.Error(Me.ParentForm, _
            Traduci("Il componente di Spool è stato inizializzato da codice come") & _
            TraApici(TipoVisualizzazione.SoloSpoolOrizzontale.ToString, "'", "'", True) & _
            Traduci("ma la sua proprietà 'FdVisualizationStyle' è settata come") & _
            TraApici(FdVisualizationStyle.ToString, "'", "'", True), _
            Traduci("Errore di Programmazione"), False)

            Enabled = False
            ' Esce dalla procedura
            Exit Sub
        End If

        chkStampaTotaleARotturaDiTestata.Enabled = False
        chkUnReportPerOgniTestata.Enabled = False
        chkSaltoPaginaARotturaDiTestata.Enabled = False
        chkResetNumeroPaginaARotturaDiTestata.Enabled = False
        txtPrefisso.Enabled = False
        txtPrefisso.Text = ""
        chkStampaTotaleARotturaDiTestata.Enabled = False
        chkStampaTotaleGenerale.Enabled = False
        chkStampaTotaleGeneraleInPaginaAParte.Enabled = False

        ' Company, date and time are forced off as in FdInitializationOnlySpool.
        chkStampaDitta.Checked = False
        cntSpoolDataOraControl.chkStampaData.Checked = False
        cntSpoolDataOraControl.chkStampaOra.Checked = False
        cntSpoolDataOraControl.dtpData.ReadOnly = True
        cntSpoolDataOraControl.dtpOra.ReadOnly = True
        cntSpoolDataOraControl.dtpData.FdDisableRestoreSavedData = True
        cntSpoolDataOraControl.dtpOra.FdDisableRestoreSavedData = True

        ' verifica preventivamente che questi parametri non impongano un errore
        ControlloCompatibilitaImpostazioni()

        ' inserisce le chiavi richieste
        FdElencoChiavi = Nothing

        ' inizializzazione class specifica
        FdClasseSpecifica = classeSpecificaObj

        ' inizializzazione classe generica 
        FdClasseStandard = New STNDClass()
        ' Same STNDClass wiring as in the other initialization methods.
        FdClasseStandard.controlloStampe = Me
        FdClasseStandard.AssegnazionePerEvitareStrictOffSulControllo(FdClasseSpecifica, Me)

        ' effettua i test preliminari
        FdClasseStandard.ControlliPreliminariClasseSpecifica(FdClasseSpecifica)
    End Sub

    ''' <summary>
    ''' Collects every disallowed pair of ticked options into one message. Any finding shows a
    ''' warning and disables the whole control. Otherwise it disables options whose prerequisite is
    ''' off and makes the prefix box follow one report per header.
    ''' </summary>
    Private Sub ControlloCompatibilitaImpostazioni()
        ' esegue verifiche riguardamente le compatibilità tra le scelte di definizioni per il
        ' report, avvisando l'utente delle incompatibilità trovate
        Dim messaggioAvviso As String = ""

        ' With one report per header, each of the four options that span headers within one report
        ' is reported. For example, one report per header plus page break yields one line, and the
        ' control is disabled.
        If chkUnReportPerOgniTestata.Checked Then
            If chkStampaTotaleGenerale.Checked Then
                messaggioAvviso &= _
                "Un report per ogni testata (abilitato)  -  " & _
                "Stampa del totale generale (abilitato)" & _
                CrLf()
            End If

            If chkStampaTotaleGeneraleInPaginaAParte.Checked Then
                messaggioAvviso &= _
                "Un report per ogni testata (abilitato)  -  " & _
                "Stampa del totale in una pagina a parte (abilitato)" & _
                CrLf()
            End If

            If chkSaltoPaginaARotturaDiTestata.Checked Then
                messaggioAvviso &= _
                "Un report per ogni testata (abilitato)  -  " & _
                "Salto pagina a rottura (abilitato)" & _
                CrLf()
            End If

            If chkResetNumeroPaginaARotturaDiTestata.Checked Then
                messaggioAvviso &= _
                "Un report per ogni testata (abilitato)  -  " & _
                "Reset del numero di pagina a rottura (abilitato)" & _
                CrLf()
            End If
        End If

        ' A separate-page total needs the grand total to be ticked.
        If Not chkStampaTotaleGenerale.Checked AndAlso _
           chkStampaTotaleGeneraleInPaginaAParte.Checked Then

            messaggioAvviso &= _
            "Stampa del totale generale (disabilitato)  -  " & _
            "Stampa del totale in una pagina a parte (abilitato)" & _
            CrLf()
        End If

        ' A page-number reset needs page break to be ticked.
        If Not chkSaltoPaginaARotturaDiTestata.Checked AndAlso _
           chkResetNumeroPaginaARotturaDiTestata.Checked Then

            messaggioAvviso &= _
            "Salto pagina a rottura (disabilitato)  -  " & _
            "Reset del numero di pagina a rottura (abilitato)" & _
            CrLf()
        End If

        ' ha trovato qualcosa?
        If messaggioAvviso.Length > 0 Then
            ' The owner is Nothing here, unlike the style-mismatch errors, which pass ParentForm.
            MsgBox_Fatto.Warning(Nothing, _
            Traduci("Il componente di Spool non è stato inizializzato correttamente a " & _
            "causa delle seguenti coppie di impostazioni non ammesse") & ":" & CrLfDoppio() & _
            messaggioAvviso, Traduci("Errore di Programmazione"), False)

            ' Option ticks and enabled states are left as found; only the whole control is
            ' disabled.
            Enabled = False
        Else
            ' Se qualcuno obbliga ad uno stato particolare è inutile lasciare le altre opzioni abilitate 
            ' Cambiare le flag in questo caso migliorerà il look della maschera
            If Not chkStampaTotaleGenerale.Checked Then
                chkStampaTotaleGeneraleInPaginaAParte.Enabled = False
            End If

            If Not chkSaltoPaginaARotturaDiTestata.Checked Then
                chkResetNumeroPaginaARotturaDiTestata.Enabled = False
            End If

            ' Only this path enables the prefix box; on the other path it is emptied, so a prefix
            ' exists only with one report per header.
            If chkUnReportPerOgniTestata.Checked Then
                chkSaltoPaginaARotturaDiTestata.Enabled = False
                chkSaltoPaginaARotturaDiTestata.Checked = False
                txtPrefisso.Enabled = True
            Else
                txtPrefisso.Enabled = False
                txtPrefisso.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the options consistent when one report per header is toggled by the user or by code.
    ''' </summary>
    Private Sub chkUnReportPerOgniTestata_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUnReportPerOgniTestata.CheckedChanged

        ' quando questa flag è abilitata, viene anche abilitata la possibilità di assegnare un 
        ' prefisso da dare ai file generati
        If chkUnReportPerOgniTestata.Checked Then
            txtPrefisso.Enabled = True
        Else
            txtPrefisso.Enabled = False
        End If

        ' con un report per ogni testata il totale generale non è ammesso
        If chkUnReportPerOgniTestata.Checked Then
            ' Unticking grand total fires chkStampaTotaleGenerale_CheckedChanged, which in turn
            ' clears and disables the separate-page option.
            chkStampaTotaleGenerale.Enabled = False
            chkStampaTotaleGenerale.Checked = False
        Else
            ' Only re-enabled; a grand-total tick cleared earlier is not restored.
            chkStampaTotaleGenerale.Enabled = True
        End If

        ' verifica le condizioni ove viene imposto il salto di pagina, disabilitando la possibilità
        ' di impostarla a mano
        If Not saltoPaginaSempreAbilitato AndAlso Not saltoPaginaMaiAbilitato Then
            ' permette l'abilitazione delle relative opzioni
            If chkUnReportPerOgniTestata.Checked Then
                ' Unticking here fires chkSaltoPaginaARottura_CheckedChanged, which disables and
                ' clears reset unless a reset flag is set.
                chkSaltoPaginaARotturaDiTestata.Enabled = False
                chkSaltoPaginaARotturaDiTestata.Checked = False
            Else
                chkSaltoPaginaARotturaDiTestata.Enabled = True
            End If
            ' Reset is unticked on every toggle in either direction. This block tests only the
            ' page-break flags, so a reset locked ticked by its own flag is also unticked here.
            chkResetNumeroPaginaARotturaDiTestata.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Ties reset to page break unless the reset state is locked by a reset flag.
    ''' </summary>
    Private Sub chkSaltoPaginaARottura_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSaltoPaginaARotturaDiTestata.CheckedChanged

        ' abilita la scelta del reset numero pagina se il salto pagina risulta abilitato
        ' (e questa decisione non risulta imposta a livello di programmazione)
        If Not resetNumeroPaginaSempreAbilitato _
        AndAlso Not resetNumeroPaginaMaiAbilitato Then

            ' For example, unticking page break disables and unticks reset, while ticking it
            ' enables reset but leaves it unticked.
            chkResetNumeroPaginaARotturaDiTestata.Enabled = chkSaltoPaginaARotturaDiTestata.Checked

            ' se non è possibile scegliere di azzerare il numero di pagina deselezioniamo l'opzione
            If Not chkSaltoPaginaARotturaDiTestata.Checked Then
                chkResetNumeroPaginaARotturaDiTestata.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The separate-page total is enabled only while grand total is ticked.
    ''' </summary>
    Private Sub chkStampaTotaleGenerale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStampaTotaleGenerale.CheckedChanged
        ' abilita il disponibile quando richiesto
        chkStampaTotaleGeneraleInPaginaAParte.Enabled = chkStampaTotaleGenerale.Checked

        ' se disabilitata stampa totale generale, la deselezioniamo
        If Not chkStampaTotaleGenerale.Checked Then
            ' Without a grand total, a separate-page tick would be a disallowed pair, so it is
            ' cleared here.
            chkStampaTotaleGeneraleInPaginaAParte.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Common path for every print request, whether it comes from the embedded control's FdClick or
    ''' from FdPrint.
    ''' </summary>
    Private Sub cntSpoolImmediatoControl_FdClick(ByVal sender As System.Object, ByVal e As SpoolImmediatoEventArgs) Handles cntSpoolImmediatoControl.FdClick
        ' specifica la richiesta di stampa

        ' verifica l'inizializzazione dei parametri
        If FdClasseSpecifica Is Nothing Then
            MsgBox_Fatto.Error(Me, _
            Traduci("Il controllo 'StampeParametrizzateTestataDettaglioControl' non è stato " & _
                    "inizializzato correttamente"), True)
        End If

        '   registra le informazioni raccolte
        FdAzioneOutput = e.FdAction
        ' Action and save type are stored before FdBeforePrint, so handlers can read them.
        FdTipoSalvaSuFile = e.FdTipoSalvaSuFile
        ' Cleared before the event is raised, so a cancellation from a previous run does not carry
        ' over.
        FdAnnullaStampa = False

        ' Handlers run synchronously and may set FdAnnullaStampa, fill keys or change options
        ' before anything is printed.
        RaiseEvent FdBeforePrint()

        ' Se posso, o necessito, interrompo il processo
        If FdAnnullaStampa Then
            ' A cancelled run returns before FdAfterPrint and keeps FdElencoChiavi unchanged.
            Exit Sub
        End If

        ' set eventuali valori di default sulla data ed ora
        If cntSpoolDataOraControl.chkStampaData.Checked Then
            ' The date gets Today and the time picker gets Now, so the printed values are those of
            ' the moment of the request, not of initialization.
            cntSpoolDataOraControl.dtpData.FdValue = Today
        End If

        If cntSpoolDataOraControl.chkStampaOra.Checked Then
            cntSpoolDataOraControl.dtpOra.FdValue = Now
        End If

        ' Relies on FdClasseStandard having been built by an FdInitialization method; the button
        ' text is copied on every run.
        FdClasseStandard.FdVisualizzatoreInterrompiButtonText = _visualizzatoreInterrompiButtonText
        ' Passes the mail/fax clearing option; the second argument is always False on this path.
        FdClasseStandard.Esegui(FdClearDatasetMailFaxInBeforePrint, False)

        ' After FdAfterPrint, FdElencoChiavi is replaced by a zero-length array rather than
        ' Nothing. The next run needs fresh keys, and GetComandoElencoChiaviCompleto returns an
        ' empty string until they are set.
        RaiseEvent FdAfterPrint()

        ' azzera l'elenco delle chiavi in memoria
        ReDim FdElencoChiavi(-1)
    End Sub

    ''' <summary>
    ''' Needs query.Table to have an "UnioneChiavi" column, compared by exact string equality with
    ''' chiaveCompostaConSeparatori, and a writable "ColonnaPerOrderBy" column. ByRef lets the
    ''' reordering replace or change the caller's query.
    ''' </summary>
    Public Sub FdOrdinaTestateComeIlSearch(ByRef query As FdQuery)
        ' Funzione che permette di ordinare le testate come erano quelle scelte nel Search
        ' Non deve essere usato nel caso il secondo campo di ordinamento (dopo le ditte) serve per stampare
        ' i documenti nell'ordine desiderato

        ' 1) Assegna alla colonna 'ColonnaPerOrderBy' la posizione della chiave nell'elenco scelto dall'utente
        ' ES: con questa query
        '   SELECT *
        '   FROM XXXX
        '   WHERE  (codiceDitta = 'AAAA' AND protocollo = '55') 
        '       OR (codiceDitta = 'BBBB' AND protocollo = '87') 
        '       OR (codiceDitta = 'CCCC' AND protocollo = '12') 

        ' La colonna avrà uno di questi valori (la posizione espressa sempre con 8 cifre):
        '   Valore 00000000  = Codice Ditta AAAA e protocollo 55
        '   Valore 00000001  = Codice Ditta BBBB e protocollo 87
        '   Valore 00000002  = Codice Ditta CCCC e protocollo 12
        ' Successivamente si impone un ordinamento su questa nuova colonna

        For k As Integer = 0 To query.Table.Rows.Count - 1

            ' Posizione della chiave: 00000000, 00000001, ...
            For i As Integer = 0 To FdElencoChiavi.Length - 1
                ' For each row this is a linear search over the selected keys, so the cost grows
                ' as rows times keys; if a key appears twice, its first position wins.
                If query.Table.Rows(k).Item("UnioneChiavi").ToString = _
                    FdElencoChiavi(i).chiaveCompostaConSeparatori Then

                    ' The eight-digit zero padding keeps text order equal to numeric order:
                    ' position 10 becomes 00000010, which sorts after 00000009, whereas an
                    ' unpadded "10" would sort before "9".
                    query.Table.Rows(k).Item("ColonnaPerOrderBy") = i.ToString("00000000")
                    ' A row whose key matches no entry keeps whatever ColonnaPerOrderBy value it
                    ' already had.
                    Exit For
                End If
            Next
        Next

        ' mantiene lo stesso ordine delle testate così come è avvenuto nel Search
        query.FdReorderRows("ColonnaPerOrderBy")
    End Sub

    ''' <summary>
    ''' Builds an OR of parenthesised AND groups, one per selected key, pairing each given column
    ''' name with the key field in the same position. Only chiave1 to chiave5 are used; chiave6 in
    ''' the structure never enters the text.
    ''' </summary>
    Public Function GetComandoElencoChiaviCompleto(ByVal chiave1 As String, Optional ByVal chiave2 As String = "", Optional ByVal chiave3 As String = "", Optional ByVal chiave4 As String = "", Optional ByVal chiave5 As String = "") As String
        ' funzione che permette l'elencazione di tutte le chiavi presenti, senza cioè alcuna selezione

        ' effettua l'elencazione di tutte le chiavi
        Dim sb As New StringBuilder
        Dim i As Integer

        ' Zero keys give an empty string. With two keys and two columns, the text is " ( c1 = v1
        ' AND c2 = v2 ) " plus a line break, then " OR  ( ... ) " plus a line break.
        For i = 0 To FdElencoChiavi.Length - 1
            ' OR is placed before every group except the first.
            If i > 0 Then
                sb.Append(" OR ")
            End If

            sb.Append(" ( ")

            ' Doubling each apostrophe keeps a value such as l'uno (which becomes l''uno) inside
            ' the apostrophe delimiters given to TraApici. The key field must not be Nothing,
            ' since Replace is called on it.
            sb.Append(chiave1 & " = " & TraApici(FdElencoChiavi(i).chiave1.Replace("'", "''"), "'", "'", True))

            ' Each optional column is tested on its own, so naming chiave3 while leaving chiave2
            ' empty still adds the chiave3 condition.
            If chiave2 <> "" Then
                sb.Append(" AND " & chiave2 & " = " & TraApici(FdElencoChiavi(i).chiave2.Replace("'", "''"), "'", "'", True))
            End If

            If chiave3 <> "" Then
                sb.Append(" AND " & chiave3 & " = " & TraApici(FdElencoChiavi(i).chiave3.Replace("'", "''"), "'", "'", True))
            End If

            If chiave4 <> "" Then
                sb.Append(" AND " & chiave4 & " = " & TraApici(FdElencoChiavi(i).chiave4.Replace("'", "''"), "'", "'", True))
            End If

            If chiave5 <> "" Then
                sb.Append(" AND " & chiave5 & " = " & TraApici(FdElencoChiavi(i).chiave5.Replace("'", "''"), "'", "'", True))
            End If

            ' Each group ends with a CrLf line break, so the text can go into a multi-line WHERE
            ' clause.
            sb.Append(" ) " & CrLf())
        Next

        ' restituisce l'elenco formulato richiesto
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Builds the same group text for the single key at position indice. An index outside
    ''' FdElencoChiavi raises IndexOutOfRangeException, which after a completed run means any index,
    ''' since the list is then empty.
    ''' </summary>
    Public Function GetComandoChiaveSingola(ByVal indice As Integer, ByVal chiave1 As String, Optional ByVal chiave2 As String = "", Optional ByVal chiave3 As String = "", Optional ByVal chiave4 As String = "", Optional ByVal chiave5 As String = "") As String
        ' funzione che permette l'elencazione della chiave richiesta
        Dim sb As New StringBuilder

        ' unisce le chiavi passate, aggiungendo apici o caratteri separatori a seconda del caso
        sb.Append(" ( ")

        ' The same apostrophe doubling as in GetComandoElencoChiaviCompleto; the key field must
        ' not be Nothing.
        sb.Append(chiave1 & " = " & TraApici(FdElencoChiavi(indice).chiave1.Replace("'", "''"), "'", "'", True))

        If chiave2 <> "" Then
            sb.Append(" AND " & chiave2 & " = " & TraApici(FdElencoChiavi(indice).chiave2.Replace("'", "''"), "'", "'", True))
        End If

        If chiave3 <> "" Then
            sb.Append(" AND " & chiave3 & " = " & TraApici(FdElencoChiavi(indice).chiave3.Replace("'", "''"), "'", "'", True))
        End If

        If chiave4 <> "" Then
            sb.Append(" AND " & chiave4 & " = " & TraApici(FdElencoChiavi(indice).chiave4.Replace("'", "''"), "'", "'", True))
        End If

        If chiave5 <> "" Then
            sb.Append(" AND " & chiave5 & " = " & TraApici(FdElencoChiavi(indice).chiave5.Replace("'", "''"), "'", "'", True))
        End If

        ' Ends with a line break like each group of the full list, so single and full conditions
        ' can be combined in the same way.
        sb.Append(" ) " & CrLf())

        ' restituisce l'elenco formulato
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Starts a print from code: it builds the event arguments the embedded control would send and
    ''' runs the click handler with a Nothing sender. FdBeforePrint, cancellation, date stamping,
    ''' FdAfterPrint and the emptying of the key list therefore all apply.
    ''' </summary>
    Public Sub FdPrint(ByVal azione As GestioneSpoolImmediato.AzioneImmediataEnum, ByVal tipoSalvaSuFile As GestioneSpoolImmediato.TipoSalvaSuFileEnum)
        ' Stampa
        Dim e As New SpoolImmediatoEventArgs(azione, tipoSalvaSuFile)
        cntSpoolImmediatoControl_FdClick(Nothing, e)
    End Sub

#End Region    ' Funzioni private e pubbliche


End Class
