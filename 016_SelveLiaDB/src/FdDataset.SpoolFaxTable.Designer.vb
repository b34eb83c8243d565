Option Strict Off
Option Explicit On

Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SpoolFaxDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnrowguid As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnServerSpool As Global.System.Data.DataColumn
        
        Private columnUtente As Global.System.Data.DataColumn
        
        Private columnDataOraEseguiIlAlle As Global.System.Data.DataColumn
        
        Private columnDataOraAccodatoIlAlle As Global.System.Data.DataColumn
        
        Private columnDataOraInviatoIlAlle As Global.System.Data.DataColumn
        
        Private columnPopup As Global.System.Data.DataColumn
        
        Private columnPopupNotificatoAlle As Global.System.Data.DataColumn
        
        Private columnPopupColore As Global.System.Data.DataColumn
        
        Private columnPopupTitolo As Global.System.Data.DataColumn
        
        Private columnPopupOggetto As Global.System.Data.DataColumn
        
        Private columnPopupTesto As Global.System.Data.DataColumn
        
        Private columnPopupChiusuraManuale As Global.System.Data.DataColumn
        
        Private columnFaxServerNome As Global.System.Data.DataColumn
        
        Private columnFaxCopertina As Global.System.Data.DataColumn
        
        Private columnFaxNomeDocumento As Global.System.Data.DataColumn
        
        Private columnFaxDestinatarioNome As Global.System.Data.DataColumn
        
        Private columnFaxDestinatarioNumeroFax As Global.System.Data.DataColumn
        
        Private columnFaxMittenteNome As Global.System.Data.DataColumn
        
        Private columnFaxMittenteNumeroFax As Global.System.Data.DataColumn
        
        Private columnFaxMittenteSocieta As Global.System.Data.DataColumn
        
        Private columnFaxMittenteIndirizzo As Global.System.Data.DataColumn
        
        Private columnFaxMittenteTitolo As Global.System.Data.DataColumn
        
        Private columnFaxMittenteReparto As Global.System.Data.DataColumn
        
        Private columnFaxMittenteUfficio As Global.System.Data.DataColumn
        
        Private columnFaxMittenteTelefonoAbitazione As Global.System.Data.DataColumn
        
        Private columnFaxMittenteTelefonoUfficio As Global.System.Data.DataColumn
        
        Private columnFaxMittenteEMail As Global.System.Data.DataColumn
        
        Private columnFaxMessaggioNota As Global.System.Data.DataColumn
        
        Private columnFaxMessaggioOggetto As Global.System.Data.DataColumn
        
        Private columnFaxInvioEsito As Global.System.Data.DataColumn
        
        Private columnRispostaAmbiente As Global.System.Data.DataColumn
        
        Private columnRispostaUtilizzo As Global.System.Data.DataColumn
        
        Private columnRispostaNomeTabella As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave1 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave2 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave3 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave4 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave5 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave6 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave7 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoChiave8 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave1 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave2 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave3 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave4 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave5 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave6 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave7 As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoChiave8 As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoStringa As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoDecimale As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoIntero As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoData As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoBooleano As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoNote As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoStringa As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoDecimale As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoIntero As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoData As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoBooleano As Global.System.Data.DataColumn
        
        Private columnRispostaValoreCampoNote As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoRispostaAvvenutaDataOra As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoRispostaElaborataDataOra As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoRispostaUtente As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoAvvenutaDataOra As Global.System.Data.DataColumn
        
        Private columnRispostaNomeCampoElaborataDataOra As Global.System.Data.DataColumn
        
        Private columnRispostaAvvenutaDataOra As Global.System.Data.DataColumn
        
        Private columnRispostaElaborataDataOra As Global.System.Data.DataColumn
        
        Private columnRispostaAggiornamentoEsito As Global.System.Data.DataColumn
        
        Private columnUtenteCreazione As Global.System.Data.DataColumn
        
        Private columnDataCreazione As Global.System.Data.DataColumn
        
        Private columnUtenteModifica As Global.System.Data.DataColumn
        
        Private columnDataModifica As Global.System.Data.DataColumn
        
        Private column__AutoNodo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddSpoolFaxRow( _
                    ByVal rowguid As Global.System.Guid,  _
                    ByVal ID As Decimal,  _
                    ByVal ServerSpool As String,  _
                    ByVal Utente As String,  _
                    ByVal DataOraEseguiIlAlle As Date,  _
                    ByVal DataOraAccodatoIlAlle As Date,  _
                    ByVal DataOraInviatoIlAlle As Date,  _
                    ByVal Popup As Boolean,  _
                    ByVal PopupNotificatoAlle As Date,  _
                    ByVal PopupColore As String,  _
                    ByVal PopupTitolo As String,  _
                    ByVal PopupOggetto As String,  _
                    ByVal PopupTesto As String,  _
                    ByVal PopupChiusuraManuale As Boolean,  _
                    ByVal FaxServerNome As String,  _
                    ByVal FaxCopertina As String,  _
                    ByVal FaxNomeDocumento As String,  _
                    ByVal FaxDestinatarioNome As String,  _
                    ByVal FaxDestinatarioNumeroFax As String,  _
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
                    ByVal FaxInvioEsito As String,  _
                    ByVal RispostaAmbiente As String,  _
                    ByVal RispostaUtilizzo As String,  _
                    ByVal RispostaNomeTabella As String,  _
                    ByVal RispostaNomeCampoChiave1 As String,  _
                    ByVal RispostaNomeCampoChiave2 As String,  _
                    ByVal RispostaNomeCampoChiave3 As String,  _
                    ByVal RispostaNomeCampoChiave4 As String,  _
                    ByVal RispostaNomeCampoChiave5 As String,  _
                    ByVal RispostaNomeCampoChiave6 As String,  _
                    ByVal RispostaNomeCampoChiave7 As String,  _
                    ByVal RispostaNomeCampoChiave8 As String,  _
                    ByVal RispostaValoreCampoChiave1 As String,  _
                    ByVal RispostaValoreCampoChiave2 As String,  _
                    ByVal RispostaValoreCampoChiave3 As String,  _
                    ByVal RispostaValoreCampoChiave4 As String,  _
                    ByVal RispostaValoreCampoChiave5 As String,  _
                    ByVal RispostaValoreCampoChiave6 As String,  _
                    ByVal RispostaValoreCampoChiave7 As String,  _
                    ByVal RispostaValoreCampoChiave8 As String,  _
                    ByVal RispostaNomeCampoStringa As String,  _
                    ByVal RispostaNomeCampoDecimale As String,  _
                    ByVal RispostaNomeCampoIntero As String,  _
                    ByVal RispostaNomeCampoData As String,  _
                    ByVal RispostaNomeCampoBooleano As String,  _
                    ByVal RispostaNomeCampoNote As String,  _
                    ByVal RispostaValoreCampoStringa As String,  _
                    ByVal RispostaValoreCampoDecimale As Decimal,  _
                    ByVal RispostaValoreCampoIntero As Integer,  _
                    ByVal RispostaValoreCampoData As Date,  _
                    ByVal RispostaValoreCampoBooleano As Boolean,  _
                    ByVal RispostaValoreCampoNote As String,  _
                    ByVal RispostaNomeCampoRispostaAvvenutaDataOra As String,  _
                    ByVal RispostaNomeCampoRispostaElaborataDataOra As String,  _
                    ByVal RispostaNomeCampoRispostaUtente As String,  _
                    ByVal RispostaNomeCampoAvvenutaDataOra As String,  _
                    ByVal RispostaNomeCampoElaborataDataOra As String,  _
                    ByVal RispostaAvvenutaDataOra As Date,  _
                    ByVal RispostaElaborataDataOra As Date,  _
                    ByVal RispostaAggiornamentoEsito As String,  _
                    ByVal UtenteCreazione As String,  _
                    ByVal DataCreazione As Date,  _
                    ByVal UtenteModifica As String,  _
                    ByVal DataModifica As Date,  _
                    ByVal __AutoNodo As Integer) As SpoolFaxRow
            Dim rowSpoolFaxRow As SpoolFaxRow = CType(Me.NewRow,SpoolFaxRow)
            Dim columnValuesArray() As Object = New Object() {rowguid, ID, ServerSpool, Utente, DataOraEseguiIlAlle, DataOraAccodatoIlAlle, DataOraInviatoIlAlle, Popup, PopupNotificatoAlle, PopupColore, PopupTitolo, PopupOggetto, PopupTesto, PopupChiusuraManuale, FaxServerNome, FaxCopertina, FaxNomeDocumento, FaxDestinatarioNome, FaxDestinatarioNumeroFax, FaxMittenteNome, FaxMittenteNumeroFax, FaxMittenteSocieta, FaxMittenteIndirizzo, FaxMittenteTitolo, FaxMittenteReparto, FaxMittenteUfficio, FaxMittenteTelefonoAbitazione, FaxMittenteTelefonoUfficio, FaxMittenteEMail, FaxMessaggioNota, FaxMessaggioOggetto, FaxInvioEsito, RispostaAmbiente, RispostaUtilizzo, RispostaNomeTabella, RispostaNomeCampoChiave1, RispostaNomeCampoChiave2, RispostaNomeCampoChiave3, RispostaNomeCampoChiave4, RispostaNomeCampoChiave5, RispostaNomeCampoChiave6, RispostaNomeCampoChiave7, RispostaNomeCampoChiave8, RispostaValoreCampoChiave1, RispostaValoreCampoChiave2, RispostaValoreCampoChiave3, RispostaValoreCampoChiave4, RispostaValoreCampoChiave5, RispostaValoreCampoChiave6, RispostaValoreCampoChiave7, RispostaValoreCampoChiave8, RispostaNomeCampoStringa, RispostaNomeCampoDecimale, RispostaNomeCampoIntero, RispostaNomeCampoData, RispostaNomeCampoBooleano, RispostaNomeCampoNote, RispostaValoreCampoStringa, RispostaValoreCampoDecimale, RispostaValoreCampoIntero, RispostaValoreCampoData, RispostaValoreCampoBooleano, RispostaValoreCampoNote, RispostaNomeCampoRispostaAvvenutaDataOra, RispostaNomeCampoRispostaElaborataDataOra, RispostaNomeCampoRispostaUtente, RispostaNomeCampoAvvenutaDataOra, RispostaNomeCampoElaborataDataOra, RispostaAvvenutaDataOra, RispostaElaborataDataOra, RispostaAggiornamentoEsito, UtenteCreazione, DataCreazione, UtenteModifica, DataModifica, __AutoNodo}
            rowSpoolFaxRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSpoolFaxRow)
            Return rowSpoolFaxRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Decimal) As SpoolFaxRow
            Return CType(Me.Rows.Find(New Object() {ID}),SpoolFaxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SpoolFaxDataTable = CType(MyBase.Clone,SpoolFaxDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SpoolFaxDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnrowguid = MyBase.Columns("rowguid")
            Me.columnID = MyBase.Columns("ID")
            Me.columnServerSpool = MyBase.Columns("ServerSpool")
            Me.columnUtente = MyBase.Columns("Utente")
            Me.columnDataOraEseguiIlAlle = MyBase.Columns("DataOraEseguiIlAlle")
            Me.columnDataOraAccodatoIlAlle = MyBase.Columns("DataOraAccodatoIlAlle")
            Me.columnDataOraInviatoIlAlle = MyBase.Columns("DataOraInviatoIlAlle")
            Me.columnPopup = MyBase.Columns("Popup")
            Me.columnPopupNotificatoAlle = MyBase.Columns("PopupNotificatoAlle")
            Me.columnPopupColore = MyBase.Columns("PopupColore")
            Me.columnPopupTitolo = MyBase.Columns("PopupTitolo")
            Me.columnPopupOggetto = MyBase.Columns("PopupOggetto")
            Me.columnPopupTesto = MyBase.Columns("PopupTesto")
            Me.columnPopupChiusuraManuale = MyBase.Columns("PopupChiusuraManuale")
            Me.columnFaxServerNome = MyBase.Columns("FaxServerNome")
            Me.columnFaxCopertina = MyBase.Columns("FaxCopertina")
            Me.columnFaxNomeDocumento = MyBase.Columns("FaxNomeDocumento")
            Me.columnFaxDestinatarioNome = MyBase.Columns("FaxDestinatarioNome")
            Me.columnFaxDestinatarioNumeroFax = MyBase.Columns("FaxDestinatarioNumeroFax")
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
            Me.columnFaxInvioEsito = MyBase.Columns("FaxInvioEsito")
            Me.columnRispostaAmbiente = MyBase.Columns("RispostaAmbiente")
            Me.columnRispostaUtilizzo = MyBase.Columns("RispostaUtilizzo")
            Me.columnRispostaNomeTabella = MyBase.Columns("RispostaNomeTabella")
            Me.columnRispostaNomeCampoChiave1 = MyBase.Columns("RispostaNomeCampoChiave1")
            Me.columnRispostaNomeCampoChiave2 = MyBase.Columns("RispostaNomeCampoChiave2")
            Me.columnRispostaNomeCampoChiave3 = MyBase.Columns("RispostaNomeCampoChiave3")
            Me.columnRispostaNomeCampoChiave4 = MyBase.Columns("RispostaNomeCampoChiave4")
            Me.columnRispostaNomeCampoChiave5 = MyBase.Columns("RispostaNomeCampoChiave5")
            Me.columnRispostaNomeCampoChiave6 = MyBase.Columns("RispostaNomeCampoChiave6")
            Me.columnRispostaNomeCampoChiave7 = MyBase.Columns("RispostaNomeCampoChiave7")
            Me.columnRispostaNomeCampoChiave8 = MyBase.Columns("RispostaNomeCampoChiave8")
            Me.columnRispostaValoreCampoChiave1 = MyBase.Columns("RispostaValoreCampoChiave1")
            Me.columnRispostaValoreCampoChiave2 = MyBase.Columns("RispostaValoreCampoChiave2")
            Me.columnRispostaValoreCampoChiave3 = MyBase.Columns("RispostaValoreCampoChiave3")
            Me.columnRispostaValoreCampoChiave4 = MyBase.Columns("RispostaValoreCampoChiave4")
            Me.columnRispostaValoreCampoChiave5 = MyBase.Columns("RispostaValoreCampoChiave5")
            Me.columnRispostaValoreCampoChiave6 = MyBase.Columns("RispostaValoreCampoChiave6")
            Me.columnRispostaValoreCampoChiave7 = MyBase.Columns("RispostaValoreCampoChiave7")
            Me.columnRispostaValoreCampoChiave8 = MyBase.Columns("RispostaValoreCampoChiave8")
            Me.columnRispostaNomeCampoStringa = MyBase.Columns("RispostaNomeCampoStringa")
            Me.columnRispostaNomeCampoDecimale = MyBase.Columns("RispostaNomeCampoDecimale")
            Me.columnRispostaNomeCampoIntero = MyBase.Columns("RispostaNomeCampoIntero")
            Me.columnRispostaNomeCampoData = MyBase.Columns("RispostaNomeCampoData")
            Me.columnRispostaNomeCampoBooleano = MyBase.Columns("RispostaNomeCampoBooleano")
            Me.columnRispostaNomeCampoNote = MyBase.Columns("RispostaNomeCampoNote")
            Me.columnRispostaValoreCampoStringa = MyBase.Columns("RispostaValoreCampoStringa")
            Me.columnRispostaValoreCampoDecimale = MyBase.Columns("RispostaValoreCampoDecimale")
            Me.columnRispostaValoreCampoIntero = MyBase.Columns("RispostaValoreCampoIntero")
            Me.columnRispostaValoreCampoData = MyBase.Columns("RispostaValoreCampoData")
            Me.columnRispostaValoreCampoBooleano = MyBase.Columns("RispostaValoreCampoBooleano")
            Me.columnRispostaValoreCampoNote = MyBase.Columns("RispostaValoreCampoNote")
            Me.columnRispostaNomeCampoRispostaAvvenutaDataOra = MyBase.Columns("RispostaNomeCampoRispostaAvvenutaDataOra")
            Me.columnRispostaNomeCampoRispostaElaborataDataOra = MyBase.Columns("RispostaNomeCampoRispostaElaborataDataOra")
            Me.columnRispostaNomeCampoRispostaUtente = MyBase.Columns("RispostaNomeCampoRispostaUtente")
            Me.columnRispostaNomeCampoAvvenutaDataOra = MyBase.Columns("RispostaNomeCampoAvvenutaDataOra")
            Me.columnRispostaNomeCampoElaborataDataOra = MyBase.Columns("RispostaNomeCampoElaborataDataOra")
            Me.columnRispostaAvvenutaDataOra = MyBase.Columns("RispostaAvvenutaDataOra")
            Me.columnRispostaElaborataDataOra = MyBase.Columns("RispostaElaborataDataOra")
            Me.columnRispostaAggiornamentoEsito = MyBase.Columns("RispostaAggiornamentoEsito")
            Me.columnUtenteCreazione = MyBase.Columns("UtenteCreazione")
            Me.columnDataCreazione = MyBase.Columns("DataCreazione")
            Me.columnUtenteModifica = MyBase.Columns("UtenteModifica")
            Me.columnDataModifica = MyBase.Columns("DataModifica")
            Me.column__AutoNodo = MyBase.Columns("__AutoNodo")
        End Sub
        
    End Class
    
End Class
