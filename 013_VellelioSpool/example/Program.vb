''' <summary>
''' Example host of 013 (a library): a commerce program's report form. It starts as 002's example does (the
''' database use VellelioCommerce, then Vellelio.Configuration.Env.Initialize) and shows ClientiForm.
''' </summary>
Module Program

    <STAThread>
    Function Main(ByVal args As String()) As Integer
        Vellelio.Configuration.Env.ApplicationDatabaseUse = "VellelioCommerce"
        ' The commerce database keeps no dataset version (VellelioVersione) to check.
        Vellelio.Configuration.Env.CheckApplicationDatasetVersion = False
        Vellelio.Configuration.Env.Initialize(args)
        ' The folder of the attachments exported for mail, fax and SharePoint (013's own, C:\VellelioMailFaxAllegati, is a Windows path).
        Globale.directoryAllegatiMailFax = IO.Path.Combine(IO.Path.GetTempPath(), "VellelioMailFaxAllegati")
        Application.EnableVisualStyles()
        Application.Run(New ClientiForm)
        Return 0
    End Function

End Module

''' <summary>
''' The customers (Clienti) of VellelioCommerce and their info records (ClientiDettaglio) in two grids, where the
''' user types them (Salva writes them), and the report action bar over the customers selected in the first grid,
''' with its host-specific class (ClientiStampaClass). The station's printer is kept in the commerce
''' parameter Stampanti/Clienti. Pop-up sends a message to a user, Conversazioni lists the user's; the
''' station's pop-ups are received while the form is open when SpoolServer names this program as the station's
''' pop-up manager.
''' </summary>
Friend Class ClientiForm
    Inherits Form

    Friend ReadOnly Commerce As New FdDatabase(Vellelio.Configuration.DatabaseClass.GetConnectionString("VellelioCommerce"))
    Private ReadOnly _selveLia As New SelveLia.DB.AdDBSelveLia
    Private ReadOnly _clienti As New DataTable("Clienti"), _righe As New DataTable("ClientiDettaglio")
    Private ReadOnly _testate As New DataGrid With {.Dock = DockStyle.Top, .Height = 200, .DataSource = _clienti}
    Private ReadOnly _dettagli As New DataGrid With {.Dock = DockStyle.Fill, .DataSource = _righe}
    Private WithEvents _barra As New StampeParametrizzateTestataDettaglioControl
    Private ReadOnly _pulsanti As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 210}

    Public Sub New()
        Text = "Vellelio.Spool - Clienti"
        ClientSize = New Size(760, 640)
        _selveLia.InitializeWithConnectionString(Vellelio.Configuration.DatabaseClass.GetConnectionString("SelveLia"))
        Commerce.Load(_clienti, "", "Cliente, Contatto")
        Commerce.Load(_righe, "", "Cliente, Contatto, Progressivo")
        _righe.Columns("Attivo").DefaultValue = True
        _pulsanti.Controls.Add(_barra)
        AddButton("Salva", Sub() Commerce.Commit(_clienti, _righe))
        AddButton("Pop-up", Sub() VisualizzaPopUpClass.Invia(_selveLia, Vellelio.Configuration.Env.User.Name))
        AddButton("Conversazioni", Sub() VisualizzaPopUpClass.VisualizzaConversazioni(_selveLia, Vellelio.Configuration.Env.User.Name))
        Controls.AddRange({_dettagli, _testate, _pulsanti})
    End Sub

    Private Sub AddButton(ByVal text As String, ByVal action As Action)
        Dim button As New Button With {.Text = text, .AutoSize = True}
        AddHandler button.Click, Sub() action()
        _pulsanti.Controls.Add(button)
    End Sub

    Private Sub ClientiForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        _barra.FdFormPadre = Me
        _barra.FdElencoColonneChiavi(0) = New StampeParametrizzateTestataDettaglioControl.ColonneChiaviSQL With {.nomeColonna1 = "Cliente", .nomeColonna2 = "Contatto"}
        _barra.FdInitializationStandard(New ClientiStampaClass)
        _barra.FdInvioMailDatabaseCommercePerSoggetti = Commerce
        _barra.FdClearDatasetMailFaxInBeforePrint = False
        With _barra.cntSpoolPrintControl
            .FdPrinterToSetDefaultCategoria = "Stampanti"
            .FdPrinterToSetDefaultParametro = "Clienti"
            .FdSetDefaultPrinterName(Vellelio.Utilities.Parameters.GetString(Commerce, New DataTable("vwParametri"), "Stampanti", "Clienti", -1, Vellelio.Configuration.Env.User.Name), SpoolPrintControl.TipoNomeStampanteEnum.UgualeA)
        End With
        ' The receiver reads the station's SpoolServer row from its thread on every pulse, through a connection of its
        ' own: the form's Pop-up clears SpoolServer of the one it is given (looking up the recipients' stations).
        Dim ricevitore As New SelveLia.DB.AdDBSelveLia
        ricevitore.InitializeWithConnectionString(Vellelio.Configuration.DatabaseClass.GetConnectionString("SelveLia"))
        VisualizzaPopUpClass.Inizializza("Vellelio.Spool.Example", ricevitore, Vellelio.Configuration.Env.User.Name)
    End Sub

    ''' <summary>The keys of the customers selected in the first grid, in their order, for the action bar.</summary>
    Private Sub Barra_FdBeforePrint() Handles _barra.FdBeforePrint
        _barra.FdElencoChiavi = (From i In Enumerable.Range(0, _clienti.DefaultView.Count) Where _testate.IsSelected(i) Let riga = _clienti.DefaultView(i)
                                 Select New StampeParametrizzateTestataDettaglioControl.ChiaviSQL With {.chiave1 = riga("Cliente").ToString, .chiave2 = riga("Contatto").ToString}).ToArray()
        ' A mail through the server goes to their e-mail addresses, a fax to their fax numbers (their info records).
        Dim clienti = _barra.FdElencoChiavi.Select(Function(c) c.chiave1 & "/" & c.chiave2).ToList()
        Dim recapiti = _righe.Select().Where(Function(r) clienti.Contains(r("Cliente") & "/" & r("Contatto"))).ToList()
        _barra.FdInvioMailDestinatario = String.Join("; ", From r In recapiti Where r("DettaglioTipoRecord").Equals("Indirizzo email") Select CStr(r("DatoStringa")))
        Globale.dstInterfacciaMailFax.Clear()
        For Each r In recapiti.Where(Function(x) x("DettaglioTipoRecord").Equals("Numero fax"))
            Globale.dstInterfacciaMailFax.DestinatariFax.AddDestinatariFaxRow(CStr(_clienti.Select("Cliente = " & CInt(r("Cliente")))(0)("RagioneSociale")), CStr(r("DatoStringa")))
        Next
    End Sub

End Class
