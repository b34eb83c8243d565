Imports Vellelio.Configuration

''' <summary>
''' Example host of 012 (a library): starts as a commerce program (002's example's start) and shows
''' FattureForm. Optional argument: archivio=FOLDER, the folder the invoices are archived into (default
''' Archivio under the user's documents).
''' </summary>
Module Program

    <STAThread>
    Function Main(ByVal args As String()) As Integer
        Vellelio.Configuration.Env.ApplicationDatabaseUse = "VellelioCommerce"
        ' The commerce database keeps no dataset version (VellelioVersione) to check.
        Vellelio.Configuration.Env.CheckApplicationDatasetVersion = False
        Dim archivio As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Archivio")
        For Each arg As String In Vellelio.Configuration.Env.Initialize(args)
            If arg.StartsWith("archivio=") Then archivio = arg.Substring(9)
        Next
        Application.EnableVisualStyles()
        Application.Run(New FattureForm(archivio))
        Return 0
    End Function

End Module

''' <summary>
''' The purchase invoices typed in the grid (series, number, year, dates, account, company, scanned file).
''' On the chosen invoice: Etichetta writes its record (SharePointEtichette, its tick in the grid) and prints
''' its label on the printer chosen; Archivia in cartella moves its file into the archive folder (year,
''' FA_number) and writes its record; Archivia su SharePoint uploads its file into the library FattureAcquisto,
''' folder of its year, by its record's tick; Allega adds a file to it; Documenti shows its documents.
''' SharePoint ticked: attachments and documents are on SharePoint, else in the folder.
''' </summary>
Friend Class FattureForm
    Inherits Form

    Private Const Tabella As String = "FattureAcquisto"
    Private ReadOnly _archivio As String
    Private ReadOnly _selveLia As String = DatabaseClass.GetConnectionString("SelveLia")
    Private ReadOnly _db As New SelveLia.DB.AdDBSelveLia
    Private ReadOnly _fatture As New DataTable("Fatture")
    Private ReadOnly _griglia As New DataGrid With {.Dock = DockStyle.Fill, .DataSource = _fatture}
    Private ReadOnly _pulsanti As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 70}
    Private ReadOnly _stampante As New Vellelio.Spool.SpoolPrintControl With {.Width = 200}
    Private ReadOnly _sharePoint As New CheckBox With {.Text = "SharePoint", .AutoSize = True}

    Public Sub New(ByVal archivio As String)
        Text = "Vellelio.SharePoint.Etichette - Fatture di acquisto"
        ClientSize = New Size(900, 400)
        _archivio = archivio
        _db.InitializeWithConnectionString(_selveLia)
        For Each colonna In {"Serie", "Numero", "Anno", "DataRegistrazione", "NumeroOriginale", "DataOriginale", "Conto", "RagioneSociale", "File"}
            _fatture.Columns.Add(colonna, GetType(String)).DefaultValue = ""
        Next
        _fatture.Columns.Add("Tick", GetType(Decimal))
        _pulsanti.Controls.AddRange({_stampante, _sharePoint})
        AddButton("Etichetta", AddressOf Etichetta)
        AddButton("Archivia in cartella", AddressOf ArchiviaInCartella)
        AddButton("Archivia su SharePoint", Sub() ArchiviazioneClass.ArchiviaSuSharepointDocumentoGenerico(_selveLia, Tick(), Fattura()("File").ToString, True, False, True, False, "", ""))
        AddButton("Allega", AddressOf Allega)
        AddButton("Documenti", Sub() VisualizzazioneClass.VisualizzaDocumenti(_selveLia, Env.User.CurrentExecutionEnvironment.Name, Fattura()("Serie").ToString, Fattura()("Numero").ToString, _sharePoint.Checked, False))
        Controls.AddRange({_griglia, _pulsanti})
    End Sub

    Private Sub AddButton(ByVal text As String, ByVal action As Action)
        Dim button As New Button With {.Text = text, .AutoSize = True}
        AddHandler button.Click, Sub() action()
        _pulsanti.Controls.Add(button)
    End Sub

    ''' <summary>The invoice of the grid's current row, as typed.</summary>
    Private Function Fattura() As DataRow
        BindingContext(_fatture).EndCurrentEdit()
        Return CType(BindingContext(_fatture).Current, DataRowView).Row
    End Function

    Private Function Tick() As Decimal
        Return If(IsDBNull(Fattura()("Tick")), 0D, CDec(Fattura()("Tick")))
    End Function

    ''' <summary>The invoice's fields as its record keeps them, its file archived at percorso.</summary>
    Private Function Struttura(ByVal percorso As String) As StruttureClass.FattureStruttura
        Dim f = Fattura()
        Return New StruttureClass.FattureStruttura With {
            .PathOrigineFile = percorso, .NomeFileSuSharePoint = IO.Path.GetFileName(percorso), .NomeFilePadre = "", .Serie = f("Serie").ToString, .Numero = f("Numero").ToString,
            .Anno = f("Anno").ToString, .DataRegistrazione = f("DataRegistrazione").ToString, .NumeroOriginale = f("NumeroOriginale").ToString, .DataOriginale = f("DataOriginale").ToString,
            .Descrizione = "Fattura di acquisto", .Annotazioni = "", .Conto = f("Conto").ToString, .RagioneSociale = f("RagioneSociale").ToString,
            .Indirizzo = "", .Cap = "", .Citta = "", .Provincia = "", .Paese = ""}
    End Function

    ''' <summary>Writes the invoice's record and keeps its tick in the grid; False when refused (the part has said why).</summary>
    Private Function Registra(ByVal percorso As String) As Boolean
        Dim vecchio As String = ""
        Dim tick = EtichettaClass.FdGeneraRecordFattureSuDB(_db, Env.User.CurrentExecutionEnvironment.Name, Tabella, Struttura(percorso), vecchio, False)
        If tick > 0 Then Fattura()("Tick") = tick
        _griglia.Refresh()
        Return tick > 0
    End Function

    Private Sub Etichetta()
        If Registra("") Then EtichettaClass.FdStampaEtichettaFatturaAcquisto(Me, _db, Tick(), _stampante.FdPrinterName)
    End Sub

    Private Sub ArchiviaInCartella()
        Dim origine = Fattura()("File").ToString
        Dim destinazione = IO.Path.Combine(_archivio, Fattura()("Anno").ToString, Fattura()("Serie") & "_" & Fattura()("Numero") & IO.Path.GetExtension(origine))
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(destinazione))
        If ArchiviazioneClass.ArchiviaSuEsploraRisorseDocumentoGenerico(origine, destinazione, True, False, "") Then Registra(destinazione)
    End Sub

    Private Sub Allega()
        Using dialog As New OpenFileDialog
            If dialog.ShowDialog(Me) <> DialogResult.OK Then Return
            ArchiviazioneClass.AllegaDocumento(_selveLia, Env.User.CurrentExecutionEnvironment.Name, Fattura()("Serie").ToString, Fattura()("Numero").ToString, dialog.FileName, IO.Path.GetFileNameWithoutExtension(dialog.FileName), _sharePoint.Checked, False, False, "")
        End Using
    End Sub

End Class
