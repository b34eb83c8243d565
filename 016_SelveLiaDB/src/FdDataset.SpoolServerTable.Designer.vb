Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SpoolServerDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolServerRowChanged As SpoolServerRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolServerRowDeleting As SpoolServerRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolServerRowDeleted As SpoolServerRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddSpoolServerRow(ByVal row As SpoolServerRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddSpoolServerRow( _
                    ByVal rowguid As System.Guid,  _
                    ByVal Server As String,  _
                    ByVal Sequenza As Integer,  _
                    ByVal OperativitaTipo As String,  _
                    ByVal PulsazioniIntervalloMillisecondi As Integer,  _
                    ByVal AdobeReaderPath As String,  _
                    ByVal PopUpPulsazioni As Integer,  _
                    ByVal PopUpGestoreNome As String,  _
                    ByVal PopUpMovimentoMillisecondi As Integer,  _
                    ByVal PopUpPausaMillisecondi As Integer,  _
                    ByVal MailInvioPulsazioni As Integer,  _
                    ByVal MailInviatiCheckPulsazioni As Integer,  _
                    ByVal MailRisposteCheckPulsazioni As Integer,  _
                    ByVal MailServerTipo As String,  _
                    ByVal MailServerNomePop3 As String,  _
                    ByVal MailServerPortaPop3 As Integer,  _
                    ByVal MailServerNomeSmtp As String,  _
                    ByVal MailServerPortaSmtp As Integer,  _
                    ByVal MailAutenticazioneTipo As String,  _
                    ByVal MailServerIndirizzo As String,  _
                    ByVal MailServerDatabase As String,  _
                    ByVal MailBox As String,  _
                    ByVal MailUtente As String,  _
                    ByVal MailPassword As String,  _
                    ByVal MailMittente As String,  _
                    ByVal MailOggetto As String,  _
                    ByVal MailTesto As String,  _
                    ByVal MailInvioUltimaEsecuzioneDataOra As Date,  _
                    ByVal MailRispostaUltimaEsecuzioneDataOra As Date,  _
                    ByVal FaxServerTipo As String,  _
                    ByVal FaxServerNome As String,  _
                    ByVal FaxCopertina As String,  _
                    ByVal FaxMittenteNome As String,  _
                    ByVal FaxMittenteNumeroFax As String,  _
                    ByVal FaxMittenteSocieta As String,  _
                    ByVal FaxMittenteIndirizzo As String,  _
                    ByVal FaxMittenteTitolo As String,  _
                    ByVal FaxMittenteReparto As String,  _
                    ByVal FaxMittenteUfficio As String,  _
                    ByVal FaxMittenteTelefonoAbitazione As String,  _
                    ByVal FaxMittenteTelefonoUfficio As String,  _
                    ByVal FaxMittenteEMail As String,  _
                    ByVal FaxMessaggioNota As String,  _
                    ByVal FaxMessaggioOggetto As String,  _
                    ByVal FaxInvioPulsazioni As Integer,  _
                    ByVal FaxInviatiCheckPulsazioni As Integer,  _
                    ByVal FaxProcessiDaChiudere As String,  _
                    ByVal FaxInattivitaProcessKillPulsazioni As Integer,  _
                    ByVal FaxInvioUltimaEsecuzioneDataOra As Date,  _
                    ByVal StampaServerTipo As String,  _
                    ByVal StampaServerNome As String,  _
                    ByVal StampaInvioPulsazioni As Integer,  _
                    ByVal StampaInvioUltimaEsecuzioneDataOra As Date,  _
                    ByVal Attivo As Boolean,  _
                    ByVal UtenteCreazione As String,  _
                    ByVal DataCreazione As Date,  _
                    ByVal UtenteModifica As String,  _
                    ByVal DataModifica As Date,  _
                    ByVal __AutoNodo As Integer) As SpoolServerRow
            Dim rowSpoolServerRow As SpoolServerRow = CType(Me.NewRow,SpoolServerRow)
            Dim columnValuesArray() As Object = New Object() {rowguid, Server, Sequenza, OperativitaTipo, PulsazioniIntervalloMillisecondi, AdobeReaderPath, PopUpPulsazioni, PopUpGestoreNome, PopUpMovimentoMillisecondi, PopUpPausaMillisecondi, MailInvioPulsazioni, MailInviatiCheckPulsazioni, MailRisposteCheckPulsazioni, MailServerTipo, MailServerNomePop3, MailServerPortaPop3, MailServerNomeSmtp, MailServerPortaSmtp, MailAutenticazioneTipo, MailServerIndirizzo, MailServerDatabase, MailBox, MailUtente, MailPassword, MailMittente, MailOggetto, MailTesto, MailInvioUltimaEsecuzioneDataOra, MailRispostaUltimaEsecuzioneDataOra, FaxServerTipo, FaxServerNome, FaxCopertina, FaxMittenteNome, FaxMittenteNumeroFax, FaxMittenteSocieta, FaxMittenteIndirizzo, FaxMittenteTitolo, FaxMittenteReparto, FaxMittenteUfficio, FaxMittenteTelefonoAbitazione, FaxMittenteTelefonoUfficio, FaxMittenteEMail, FaxMessaggioNota, FaxMessaggioOggetto, FaxInvioPulsazioni, FaxInviatiCheckPulsazioni, FaxProcessiDaChiudere, FaxInattivitaProcessKillPulsazioni, FaxInvioUltimaEsecuzioneDataOra, StampaServerTipo, StampaServerNome, StampaInvioPulsazioni, StampaInvioUltimaEsecuzioneDataOra, Attivo, UtenteCreazione, DataCreazione, UtenteModifica, DataModifica, __AutoNodo}
            rowSpoolServerRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSpoolServerRow)
            Return rowSpoolServerRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByServer(ByVal Server As String) As SpoolServerRow
            Return CType(Me.Rows.Find(New Object() {Server}),SpoolServerRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SpoolServerDataTable = CType(MyBase.Clone,SpoolServerDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SpoolServerDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnrowguid = MyBase.Columns("rowguid")
            Me.columnServer = MyBase.Columns("Server")
            Me.columnSequenza = MyBase.Columns("Sequenza")
            Me.columnOperativitaTipo = MyBase.Columns("OperativitaTipo")
            Me.columnPulsazioniIntervalloMillisecondi = MyBase.Columns("PulsazioniIntervalloMillisecondi")
            Me.columnAdobeReaderPath = MyBase.Columns("AdobeReaderPath")
            Me.columnPopUpPulsazioni = MyBase.Columns("PopUpPulsazioni")
            Me.columnPopUpGestoreNome = MyBase.Columns("PopUpGestoreNome")
            Me.columnPopUpMovimentoMillisecondi = MyBase.Columns("PopUpMovimentoMillisecondi")
            Me.columnPopUpPausaMillisecondi = MyBase.Columns("PopUpPausaMillisecondi")
            Me.columnMailInvioPulsazioni = MyBase.Columns("MailInvioPulsazioni")
            Me.columnMailInviatiCheckPulsazioni = MyBase.Columns("MailInviatiCheckPulsazioni")
            Me.columnMailRisposteCheckPulsazioni = MyBase.Columns("MailRisposteCheckPulsazioni")
            Me.columnMailServerTipo = MyBase.Columns("MailServerTipo")
            Me.columnMailServerNomePop3 = MyBase.Columns("MailServerNomePop3")
            Me.columnMailServerPortaPop3 = MyBase.Columns("MailServerPortaPop3")
            Me.columnMailServerNomeSmtp = MyBase.Columns("MailServerNomeSmtp")
            Me.columnMailServerPortaSmtp = MyBase.Columns("MailServerPortaSmtp")
            Me.columnMailAutenticazioneTipo = MyBase.Columns("MailAutenticazioneTipo")
            Me.columnMailServerIndirizzo = MyBase.Columns("MailServerIndirizzo")
            Me.columnMailServerDatabase = MyBase.Columns("MailServerDatabase")
            Me.columnMailBox = MyBase.Columns("MailBox")
            Me.columnMailUtente = MyBase.Columns("MailUtente")
            Me.columnMailPassword = MyBase.Columns("MailPassword")
            Me.columnMailMittente = MyBase.Columns("MailMittente")
            Me.columnMailOggetto = MyBase.Columns("MailOggetto")
            Me.columnMailTesto = MyBase.Columns("MailTesto")
            Me.columnMailInvioUltimaEsecuzioneDataOra = MyBase.Columns("MailInvioUltimaEsecuzioneDataOra")
            Me.columnMailRispostaUltimaEsecuzioneDataOra = MyBase.Columns("MailRispostaUltimaEsecuzioneDataOra")
            Me.columnFaxServerTipo = MyBase.Columns("FaxServerTipo")
            Me.columnFaxServerNome = MyBase.Columns("FaxServerNome")
            Me.columnFaxCopertina = MyBase.Columns("FaxCopertina")
            Me.columnFaxMittenteNome = MyBase.Columns("FaxMittenteNome")
            Me.columnFaxMittenteNumeroFax = MyBase.Columns("FaxMittenteNumeroFax")
            Me.columnFaxMittenteSocieta = MyBase.Columns("FaxMittenteSocieta")
            Me.columnFaxMittenteIndirizzo = MyBase.Columns("FaxMittenteIndirizzo")
            Me.columnFaxMittenteTitolo = MyBase.Columns("FaxMittenteTitolo")
            Me.columnFaxMittenteReparto = MyBase.Columns("FaxMittenteReparto")
            Me.columnFaxMittenteUfficio = MyBase.Columns("FaxMittenteUfficio")
            Me.columnFaxMittenteTelefonoAbitazione = MyBase.Columns("FaxMittenteTelefonoAbitazione")
            Me.columnFaxMittenteTelefonoUfficio = MyBase.Columns("FaxMittenteTelefonoUfficio")
            Me.columnFaxMittenteEMail = MyBase.Columns("FaxMittenteEMail")
            Me.columnFaxMessaggioNota = MyBase.Columns("FaxMessaggioNota")
            Me.columnFaxMessaggioOggetto = MyBase.Columns("FaxMessaggioOggetto")
            Me.columnFaxInvioPulsazioni = MyBase.Columns("FaxInvioPulsazioni")
            Me.columnFaxInviatiCheckPulsazioni = MyBase.Columns("FaxInviatiCheckPulsazioni")
            Me.columnFaxProcessiDaChiudere = MyBase.Columns("FaxProcessiDaChiudere")
            Me.columnFaxInattivitaProcessKillPulsazioni = MyBase.Columns("FaxInattivitaProcessKillPulsazioni")
            Me.columnFaxInvioUltimaEsecuzioneDataOra = MyBase.Columns("FaxInvioUltimaEsecuzioneDataOra")
            Me.columnStampaServerTipo = MyBase.Columns("StampaServerTipo")
            Me.columnStampaServerNome = MyBase.Columns("StampaServerNome")
            Me.columnStampaInvioPulsazioni = MyBase.Columns("StampaInvioPulsazioni")
            Me.columnStampaInvioUltimaEsecuzioneDataOra = MyBase.Columns("StampaInvioUltimaEsecuzioneDataOra")
            Me.columnAttivo = MyBase.Columns("Attivo")
            Me.columnUtenteCreazione = MyBase.Columns("UtenteCreazione")
            Me.columnDataCreazione = MyBase.Columns("DataCreazione")
            Me.columnUtenteModifica = MyBase.Columns("UtenteModifica")
            Me.columnDataModifica = MyBase.Columns("DataModifica")
            Me.column__AutoNodo = MyBase.Columns("__AutoNodo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnrowguid = New Global.System.Data.DataColumn("rowguid", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrowguid)
            Me.columnServer = New Global.System.Data.DataColumn("Server", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServer)
            Me.columnSequenza = New Global.System.Data.DataColumn("Sequenza", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSequenza)
            Me.columnOperativitaTipo = New Global.System.Data.DataColumn("OperativitaTipo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperativitaTipo)
            Me.columnPulsazioniIntervalloMillisecondi = New Global.System.Data.DataColumn("PulsazioniIntervalloMillisecondi", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPulsazioniIntervalloMillisecondi)
            Me.columnAdobeReaderPath = New Global.System.Data.DataColumn("AdobeReaderPath", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdobeReaderPath)
            Me.columnPopUpPulsazioni = New Global.System.Data.DataColumn("PopUpPulsazioni", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPopUpPulsazioni)
            Me.columnPopUpGestoreNome = New Global.System.Data.DataColumn("PopUpGestoreNome", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPopUpGestoreNome)
            Me.columnPopUpMovimentoMillisecondi = New Global.System.Data.DataColumn("PopUpMovimentoMillisecondi", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPopUpMovimentoMillisecondi)
            Me.columnPopUpPausaMillisecondi = New Global.System.Data.DataColumn("PopUpPausaMillisecondi", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPopUpPausaMillisecondi)
            Me.columnMailInvioPulsazioni = New Global.System.Data.DataColumn("MailInvioPulsazioni", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailInvioPulsazioni)
            Me.columnMailInviatiCheckPulsazioni = New Global.System.Data.DataColumn("MailInviatiCheckPulsazioni", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailInviatiCheckPulsazioni)
            Me.columnMailRisposteCheckPulsazioni = New Global.System.Data.DataColumn("MailRisposteCheckPulsazioni", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailRisposteCheckPulsazioni)
            Me.columnMailServerTipo = New Global.System.Data.DataColumn("MailServerTipo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailServerTipo)
            Me.columnMailServerNomePop3 = New Global.System.Data.DataColumn("MailServerNomePop3", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailServerNomePop3)
            Me.columnMailServerPortaPop3 = New Global.System.Data.DataColumn("MailServerPortaPop3", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailServerPortaPop3)
            Me.columnMailServerNomeSmtp = New Global.System.Data.DataColumn("MailServerNomeSmtp", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailServerNomeSmtp)
            Me.columnMailServerPortaSmtp = New Global.System.Data.DataColumn("MailServerPortaSmtp", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailServerPortaSmtp)
            Me.columnMailAutenticazioneTipo = New Global.System.Data.DataColumn("MailAutenticazioneTipo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailAutenticazioneTipo)
            Me.columnMailServerIndirizzo = New Global.System.Data.DataColumn("MailServerIndirizzo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailServerIndirizzo)
            Me.columnMailServerDatabase = New Global.System.Data.DataColumn("MailServerDatabase", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailServerDatabase)
            Me.columnMailBox = New Global.System.Data.DataColumn("MailBox", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailBox)
            Me.columnMailUtente = New Global.System.Data.DataColumn("MailUtente", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailUtente)
            Me.columnMailPassword = New Global.System.Data.DataColumn("MailPassword", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailPassword)
            Me.columnMailMittente = New Global.System.Data.DataColumn("MailMittente", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailMittente)
            Me.columnMailOggetto = New Global.System.Data.DataColumn("MailOggetto", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailOggetto)
            Me.columnMailTesto = New Global.System.Data.DataColumn("MailTesto", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailTesto)
            Me.columnMailInvioUltimaEsecuzioneDataOra = New Global.System.Data.DataColumn("MailInvioUltimaEsecuzioneDataOra", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailInvioUltimaEsecuzioneDataOra)
            Me.columnMailRispostaUltimaEsecuzioneDataOra = New Global.System.Data.DataColumn("MailRispostaUltimaEsecuzioneDataOra", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailRispostaUltimaEsecuzioneDataOra)
            Me.columnFaxServerTipo = New Global.System.Data.DataColumn("FaxServerTipo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxServerTipo)
            Me.columnFaxServerNome = New Global.System.Data.DataColumn("FaxServerNome", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxServerNome)
            Me.columnFaxCopertina = New Global.System.Data.DataColumn("FaxCopertina", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxCopertina)
            Me.columnFaxMittenteNome = New Global.System.Data.DataColumn("FaxMittenteNome", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteNome)
            Me.columnFaxMittenteNumeroFax = New Global.System.Data.DataColumn("FaxMittenteNumeroFax", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteNumeroFax)
            Me.columnFaxMittenteSocieta = New Global.System.Data.DataColumn("FaxMittenteSocieta", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteSocieta)
            Me.columnFaxMittenteIndirizzo = New Global.System.Data.DataColumn("FaxMittenteIndirizzo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteIndirizzo)
            Me.columnFaxMittenteTitolo = New Global.System.Data.DataColumn("FaxMittenteTitolo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteTitolo)
            Me.columnFaxMittenteReparto = New Global.System.Data.DataColumn("FaxMittenteReparto", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteReparto)
            Me.columnFaxMittenteUfficio = New Global.System.Data.DataColumn("FaxMittenteUfficio", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteUfficio)
            Me.columnFaxMittenteTelefonoAbitazione = New Global.System.Data.DataColumn("FaxMittenteTelefonoAbitazione", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteTelefonoAbitazione)
            Me.columnFaxMittenteTelefonoUfficio = New Global.System.Data.DataColumn("FaxMittenteTelefonoUfficio", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteTelefonoUfficio)
            Me.columnFaxMittenteEMail = New Global.System.Data.DataColumn("FaxMittenteEMail", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteEMail)
            Me.columnFaxMessaggioNota = New Global.System.Data.DataColumn("FaxMessaggioNota", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMessaggioNota)
            Me.columnFaxMessaggioOggetto = New Global.System.Data.DataColumn("FaxMessaggioOggetto", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMessaggioOggetto)
            Me.columnFaxInvioPulsazioni = New Global.System.Data.DataColumn("FaxInvioPulsazioni", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxInvioPulsazioni)
            Me.columnFaxInviatiCheckPulsazioni = New Global.System.Data.DataColumn("FaxInviatiCheckPulsazioni", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxInviatiCheckPulsazioni)
            Me.columnFaxProcessiDaChiudere = New Global.System.Data.DataColumn("FaxProcessiDaChiudere", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxProcessiDaChiudere)
            Me.columnFaxInattivitaProcessKillPulsazioni = New Global.System.Data.DataColumn("FaxInattivitaProcessKillPulsazioni", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxInattivitaProcessKillPulsazioni)
            Me.columnFaxInvioUltimaEsecuzioneDataOra = New Global.System.Data.DataColumn("FaxInvioUltimaEsecuzioneDataOra", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxInvioUltimaEsecuzioneDataOra)
            Me.columnStampaServerTipo = New Global.System.Data.DataColumn("StampaServerTipo", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStampaServerTipo)
            Me.columnStampaServerNome = New Global.System.Data.DataColumn("StampaServerNome", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStampaServerNome)
            Me.columnStampaInvioPulsazioni = New Global.System.Data.DataColumn("StampaInvioPulsazioni", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStampaInvioPulsazioni)
            Me.columnStampaInvioUltimaEsecuzioneDataOra = New Global.System.Data.DataColumn("StampaInvioUltimaEsecuzioneDataOra", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStampaInvioUltimaEsecuzioneDataOra)
            Me.columnAttivo = New Global.System.Data.DataColumn("Attivo", GetType(System.Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttivo)
            Me.columnUtenteCreazione = New Global.System.Data.DataColumn("UtenteCreazione", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtenteCreazione)
            Me.columnDataCreazione = New Global.System.Data.DataColumn("DataCreazione", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCreazione)
            Me.columnUtenteModifica = New Global.System.Data.DataColumn("UtenteModifica", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtenteModifica)
            Me.columnDataModifica = New Global.System.Data.DataColumn("DataModifica", GetType(System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataModifica)
            Me.column__AutoNodo = New Global.System.Data.DataColumn("__AutoNodo", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column__AutoNodo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnServer}, true))
            Me.columnServer.AllowDBNull = false
            Me.columnServer.Unique = true
            Me.columnServer.MaxLength = 60
            Me.columnOperativitaTipo.AllowDBNull = false
            Me.columnOperativitaTipo.MaxLength = 200
            Me.columnPulsazioniIntervalloMillisecondi.AllowDBNull = false
            Me.columnAdobeReaderPath.AllowDBNull = false
            Me.columnAdobeReaderPath.MaxLength = 300
            Me.columnPopUpPulsazioni.AllowDBNull = false
            Me.columnPopUpGestoreNome.AllowDBNull = false
            Me.columnPopUpGestoreNome.MaxLength = 30
            Me.columnPopUpMovimentoMillisecondi.AllowDBNull = false
            Me.columnPopUpPausaMillisecondi.AllowDBNull = false
            Me.columnMailInvioPulsazioni.AllowDBNull = false
            Me.columnMailInviatiCheckPulsazioni.AllowDBNull = false
            Me.columnMailRisposteCheckPulsazioni.AllowDBNull = false
            Me.columnMailServerTipo.AllowDBNull = false
            Me.columnMailServerTipo.MaxLength = 60
            Me.columnMailServerNomePop3.AllowDBNull = false
            Me.columnMailServerNomePop3.MaxLength = 200
            Me.columnMailServerPortaPop3.AllowDBNull = false
            Me.columnMailServerNomeSmtp.AllowDBNull = false
            Me.columnMailServerNomeSmtp.MaxLength = 200
            Me.columnMailServerPortaSmtp.AllowDBNull = false
            Me.columnMailAutenticazioneTipo.AllowDBNull = false
            Me.columnMailAutenticazioneTipo.MaxLength = 30
            Me.columnMailServerIndirizzo.AllowDBNull = false
            Me.columnMailServerIndirizzo.MaxLength = 200
            Me.columnMailServerDatabase.AllowDBNull = false
            Me.columnMailServerDatabase.MaxLength = 200
            Me.columnMailBox.AllowDBNull = false
            Me.columnMailBox.MaxLength = 200
            Me.columnMailUtente.AllowDBNull = false
            Me.columnMailUtente.MaxLength = 200
            Me.columnMailPassword.AllowDBNull = false
            Me.columnMailPassword.MaxLength = 200
            Me.columnMailMittente.AllowDBNull = false
            Me.columnMailMittente.MaxLength = 200
            Me.columnMailOggetto.AllowDBNull = false
            Me.columnMailOggetto.MaxLength = 200
            Me.columnMailTesto.AllowDBNull = false
            Me.columnMailTesto.MaxLength = 2000
            Me.columnFaxServerTipo.AllowDBNull = false
            Me.columnFaxServerTipo.MaxLength = 60
            Me.columnFaxServerNome.AllowDBNull = false
            Me.columnFaxServerNome.MaxLength = 30
            Me.columnFaxCopertina.AllowDBNull = false
            Me.columnFaxCopertina.MaxLength = 300
            Me.columnFaxMittenteNome.AllowDBNull = false
            Me.columnFaxMittenteNome.MaxLength = 60
            Me.columnFaxMittenteNumeroFax.AllowDBNull = false
            Me.columnFaxMittenteNumeroFax.MaxLength = 60
            Me.columnFaxMittenteSocieta.AllowDBNull = false
            Me.columnFaxMittenteSocieta.MaxLength = 60
            Me.columnFaxMittenteIndirizzo.AllowDBNull = false
            Me.columnFaxMittenteIndirizzo.MaxLength = 200
            Me.columnFaxMittenteTitolo.AllowDBNull = false
            Me.columnFaxMittenteTitolo.MaxLength = 60
            Me.columnFaxMittenteReparto.AllowDBNull = false
            Me.columnFaxMittenteReparto.MaxLength = 60
            Me.columnFaxMittenteUfficio.AllowDBNull = false
            Me.columnFaxMittenteUfficio.MaxLength = 60
            Me.columnFaxMittenteTelefonoAbitazione.AllowDBNull = false
            Me.columnFaxMittenteTelefonoAbitazione.MaxLength = 60
            Me.columnFaxMittenteTelefonoUfficio.AllowDBNull = false
            Me.columnFaxMittenteTelefonoUfficio.MaxLength = 60
            Me.columnFaxMittenteEMail.AllowDBNull = false
            Me.columnFaxMittenteEMail.MaxLength = 200
            Me.columnFaxMessaggioNota.AllowDBNull = false
            Me.columnFaxMessaggioNota.MaxLength = 4000
            Me.columnFaxMessaggioOggetto.AllowDBNull = false
            Me.columnFaxMessaggioOggetto.MaxLength = 200
            Me.columnFaxInvioPulsazioni.AllowDBNull = false
            Me.columnFaxInviatiCheckPulsazioni.AllowDBNull = false
            Me.columnFaxProcessiDaChiudere.AllowDBNull = false
            Me.columnFaxProcessiDaChiudere.MaxLength = 600
            Me.columnFaxInattivitaProcessKillPulsazioni.AllowDBNull = false
            Me.columnStampaServerTipo.AllowDBNull = false
            Me.columnStampaServerTipo.MaxLength = 60
            Me.columnStampaServerNome.AllowDBNull = false
            Me.columnStampaServerNome.MaxLength = 30
            Me.columnStampaInvioPulsazioni.AllowDBNull = false
            Me.columnAttivo.AllowDBNull = false
            Me.columnUtenteCreazione.MaxLength = 30
            Me.columnUtenteModifica.MaxLength = 30
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSpoolServerRow() As SpoolServerRow
            Return CType(Me.NewRow,SpoolServerRow)
        End Function
        
    End Class
    
End Class
