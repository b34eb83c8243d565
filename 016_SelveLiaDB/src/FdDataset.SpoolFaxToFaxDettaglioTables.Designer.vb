Option Strict Off
Option Explicit On

Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SpoolFaxDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnrowguid = New Global.System.Data.DataColumn("rowguid", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrowguid)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnServerSpool = New Global.System.Data.DataColumn("ServerSpool", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServerSpool)
            Me.columnUtente = New Global.System.Data.DataColumn("Utente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtente)
            Me.columnDataOraEseguiIlAlle = New Global.System.Data.DataColumn("DataOraEseguiIlAlle", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataOraEseguiIlAlle)
            Me.columnDataOraAccodatoIlAlle = New Global.System.Data.DataColumn("DataOraAccodatoIlAlle", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataOraAccodatoIlAlle)
            Me.columnDataOraInviatoIlAlle = New Global.System.Data.DataColumn("DataOraInviatoIlAlle", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataOraInviatoIlAlle)
            Me.columnPopup = New Global.System.Data.DataColumn("Popup", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPopup)
            Me.columnPopupNotificatoAlle = New Global.System.Data.DataColumn("PopupNotificatoAlle", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPopupNotificatoAlle)
            Me.columnPopupColore = New Global.System.Data.DataColumn("PopupColore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPopupColore)
            Me.columnPopupTitolo = New Global.System.Data.DataColumn("PopupTitolo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPopupTitolo)
            Me.columnPopupOggetto = New Global.System.Data.DataColumn("PopupOggetto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPopupOggetto)
            Me.columnPopupTesto = New Global.System.Data.DataColumn("PopupTesto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPopupTesto)
            Me.columnPopupChiusuraManuale = New Global.System.Data.DataColumn("PopupChiusuraManuale", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPopupChiusuraManuale)
            Me.columnFaxServerNome = New Global.System.Data.DataColumn("FaxServerNome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxServerNome)
            Me.columnFaxCopertina = New Global.System.Data.DataColumn("FaxCopertina", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxCopertina)
            Me.columnFaxNomeDocumento = New Global.System.Data.DataColumn("FaxNomeDocumento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxNomeDocumento)
            Me.columnFaxDestinatarioNome = New Global.System.Data.DataColumn("FaxDestinatarioNome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxDestinatarioNome)
            Me.columnFaxDestinatarioNumeroFax = New Global.System.Data.DataColumn("FaxDestinatarioNumeroFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxDestinatarioNumeroFax)
            Me.columnFaxMittenteNome = New Global.System.Data.DataColumn("FaxMittenteNome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteNome)
            Me.columnFaxMittenteNumeroFax = New Global.System.Data.DataColumn("FaxMittenteNumeroFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteNumeroFax)
            Me.columnFaxMittenteSocieta = New Global.System.Data.DataColumn("FaxMittenteSocieta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteSocieta)
            Me.columnFaxMittenteIndirizzo = New Global.System.Data.DataColumn("FaxMittenteIndirizzo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteIndirizzo)
            Me.columnFaxMittenteTitolo = New Global.System.Data.DataColumn("FaxMittenteTitolo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteTitolo)
            Me.columnFaxMittenteReparto = New Global.System.Data.DataColumn("FaxMittenteReparto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteReparto)
            Me.columnFaxMittenteUfficio = New Global.System.Data.DataColumn("FaxMittenteUfficio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteUfficio)
            Me.columnFaxMittenteTelefonoAbitazione = New Global.System.Data.DataColumn("FaxMittenteTelefonoAbitazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteTelefonoAbitazione)
            Me.columnFaxMittenteTelefonoUfficio = New Global.System.Data.DataColumn("FaxMittenteTelefonoUfficio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteTelefonoUfficio)
            Me.columnFaxMittenteEMail = New Global.System.Data.DataColumn("FaxMittenteEMail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMittenteEMail)
            Me.columnFaxMessaggioNota = New Global.System.Data.DataColumn("FaxMessaggioNota", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMessaggioNota)
            Me.columnFaxMessaggioOggetto = New Global.System.Data.DataColumn("FaxMessaggioOggetto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxMessaggioOggetto)
            Me.columnFaxInvioEsito = New Global.System.Data.DataColumn("FaxInvioEsito", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxInvioEsito)
            Me.columnRispostaAmbiente = New Global.System.Data.DataColumn("RispostaAmbiente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaAmbiente)
            Me.columnRispostaUtilizzo = New Global.System.Data.DataColumn("RispostaUtilizzo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaUtilizzo)
            Me.columnRispostaNomeTabella = New Global.System.Data.DataColumn("RispostaNomeTabella", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeTabella)
            Me.columnRispostaNomeCampoChiave1 = New Global.System.Data.DataColumn("RispostaNomeCampoChiave1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoChiave1)
            Me.columnRispostaNomeCampoChiave2 = New Global.System.Data.DataColumn("RispostaNomeCampoChiave2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoChiave2)
            Me.columnRispostaNomeCampoChiave3 = New Global.System.Data.DataColumn("RispostaNomeCampoChiave3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoChiave3)
            Me.columnRispostaNomeCampoChiave4 = New Global.System.Data.DataColumn("RispostaNomeCampoChiave4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoChiave4)
            Me.columnRispostaNomeCampoChiave5 = New Global.System.Data.DataColumn("RispostaNomeCampoChiave5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoChiave5)
            Me.columnRispostaNomeCampoChiave6 = New Global.System.Data.DataColumn("RispostaNomeCampoChiave6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoChiave6)
            Me.columnRispostaNomeCampoChiave7 = New Global.System.Data.DataColumn("RispostaNomeCampoChiave7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoChiave7)
            Me.columnRispostaNomeCampoChiave8 = New Global.System.Data.DataColumn("RispostaNomeCampoChiave8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoChiave8)
            Me.columnRispostaValoreCampoChiave1 = New Global.System.Data.DataColumn("RispostaValoreCampoChiave1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoChiave1)
            Me.columnRispostaValoreCampoChiave2 = New Global.System.Data.DataColumn("RispostaValoreCampoChiave2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoChiave2)
            Me.columnRispostaValoreCampoChiave3 = New Global.System.Data.DataColumn("RispostaValoreCampoChiave3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoChiave3)
            Me.columnRispostaValoreCampoChiave4 = New Global.System.Data.DataColumn("RispostaValoreCampoChiave4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoChiave4)
            Me.columnRispostaValoreCampoChiave5 = New Global.System.Data.DataColumn("RispostaValoreCampoChiave5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoChiave5)
            Me.columnRispostaValoreCampoChiave6 = New Global.System.Data.DataColumn("RispostaValoreCampoChiave6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoChiave6)
            Me.columnRispostaValoreCampoChiave7 = New Global.System.Data.DataColumn("RispostaValoreCampoChiave7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoChiave7)
            Me.columnRispostaValoreCampoChiave8 = New Global.System.Data.DataColumn("RispostaValoreCampoChiave8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoChiave8)
            Me.columnRispostaNomeCampoStringa = New Global.System.Data.DataColumn("RispostaNomeCampoStringa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoStringa)
            Me.columnRispostaNomeCampoDecimale = New Global.System.Data.DataColumn("RispostaNomeCampoDecimale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoDecimale)
            Me.columnRispostaNomeCampoIntero = New Global.System.Data.DataColumn("RispostaNomeCampoIntero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoIntero)
            Me.columnRispostaNomeCampoData = New Global.System.Data.DataColumn("RispostaNomeCampoData", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoData)
            Me.columnRispostaNomeCampoBooleano = New Global.System.Data.DataColumn("RispostaNomeCampoBooleano", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoBooleano)
            Me.columnRispostaNomeCampoNote = New Global.System.Data.DataColumn("RispostaNomeCampoNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoNote)
            Me.columnRispostaValoreCampoStringa = New Global.System.Data.DataColumn("RispostaValoreCampoStringa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoStringa)
            Me.columnRispostaValoreCampoDecimale = New Global.System.Data.DataColumn("RispostaValoreCampoDecimale", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoDecimale)
            Me.columnRispostaValoreCampoIntero = New Global.System.Data.DataColumn("RispostaValoreCampoIntero", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoIntero)
            Me.columnRispostaValoreCampoData = New Global.System.Data.DataColumn("RispostaValoreCampoData", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoData)
            Me.columnRispostaValoreCampoBooleano = New Global.System.Data.DataColumn("RispostaValoreCampoBooleano", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoBooleano)
            Me.columnRispostaValoreCampoNote = New Global.System.Data.DataColumn("RispostaValoreCampoNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaValoreCampoNote)
            Me.columnRispostaNomeCampoRispostaAvvenutaDataOra = New Global.System.Data.DataColumn("RispostaNomeCampoRispostaAvvenutaDataOra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoRispostaAvvenutaDataOra)
            Me.columnRispostaNomeCampoRispostaElaborataDataOra = New Global.System.Data.DataColumn("RispostaNomeCampoRispostaElaborataDataOra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoRispostaElaborataDataOra)
            Me.columnRispostaNomeCampoRispostaUtente = New Global.System.Data.DataColumn("RispostaNomeCampoRispostaUtente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoRispostaUtente)
            Me.columnRispostaNomeCampoAvvenutaDataOra = New Global.System.Data.DataColumn("RispostaNomeCampoAvvenutaDataOra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoAvvenutaDataOra)
            Me.columnRispostaNomeCampoElaborataDataOra = New Global.System.Data.DataColumn("RispostaNomeCampoElaborataDataOra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaNomeCampoElaborataDataOra)
            Me.columnRispostaAvvenutaDataOra = New Global.System.Data.DataColumn("RispostaAvvenutaDataOra", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaAvvenutaDataOra)
            Me.columnRispostaElaborataDataOra = New Global.System.Data.DataColumn("RispostaElaborataDataOra", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaElaborataDataOra)
            Me.columnRispostaAggiornamentoEsito = New Global.System.Data.DataColumn("RispostaAggiornamentoEsito", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRispostaAggiornamentoEsito)
            Me.columnUtenteCreazione = New Global.System.Data.DataColumn("UtenteCreazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtenteCreazione)
            Me.columnDataCreazione = New Global.System.Data.DataColumn("DataCreazione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCreazione)
            Me.columnUtenteModifica = New Global.System.Data.DataColumn("UtenteModifica", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtenteModifica)
            Me.columnDataModifica = New Global.System.Data.DataColumn("DataModifica", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataModifica)
            Me.column__AutoNodo = New Global.System.Data.DataColumn("__AutoNodo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column__AutoNodo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnServerSpool.AllowDBNull = false
            Me.columnServerSpool.MaxLength = 60
            Me.columnUtente.MaxLength = 60
            Me.columnPopupColore.MaxLength = 30
            Me.columnPopupTitolo.MaxLength = 100
            Me.columnPopupOggetto.MaxLength = 200
            Me.columnPopupTesto.MaxLength = 600
            Me.columnFaxServerNome.MaxLength = 30
            Me.columnFaxCopertina.MaxLength = 300
            Me.columnFaxNomeDocumento.MaxLength = 200
            Me.columnFaxDestinatarioNome.MaxLength = 200
            Me.columnFaxDestinatarioNumeroFax.MaxLength = 30
            Me.columnFaxMittenteNome.MaxLength = 60
            Me.columnFaxMittenteNumeroFax.MaxLength = 30
            Me.columnFaxMittenteSocieta.MaxLength = 60
            Me.columnFaxMittenteIndirizzo.MaxLength = 200
            Me.columnFaxMittenteTitolo.MaxLength = 60
            Me.columnFaxMittenteReparto.MaxLength = 60
            Me.columnFaxMittenteUfficio.MaxLength = 60
            Me.columnFaxMittenteTelefonoAbitazione.MaxLength = 30
            Me.columnFaxMittenteTelefonoUfficio.MaxLength = 30
            Me.columnFaxMittenteEMail.MaxLength = 200
            Me.columnFaxMessaggioNota.MaxLength = 4000
            Me.columnFaxMessaggioOggetto.MaxLength = 200
            Me.columnFaxInvioEsito.MaxLength = 600
            Me.columnRispostaAmbiente.MaxLength = 30
            Me.columnRispostaUtilizzo.MaxLength = 30
            Me.columnRispostaNomeTabella.MaxLength = 200
            Me.columnRispostaNomeCampoChiave1.MaxLength = 200
            Me.columnRispostaNomeCampoChiave2.MaxLength = 200
            Me.columnRispostaNomeCampoChiave3.MaxLength = 200
            Me.columnRispostaNomeCampoChiave4.MaxLength = 200
            Me.columnRispostaNomeCampoChiave5.MaxLength = 200
            Me.columnRispostaNomeCampoChiave6.MaxLength = 200
            Me.columnRispostaNomeCampoChiave7.MaxLength = 200
            Me.columnRispostaNomeCampoChiave8.MaxLength = 200
            Me.columnRispostaValoreCampoChiave1.MaxLength = 200
            Me.columnRispostaValoreCampoChiave2.MaxLength = 200
            Me.columnRispostaValoreCampoChiave3.MaxLength = 200
            Me.columnRispostaValoreCampoChiave4.MaxLength = 200
            Me.columnRispostaValoreCampoChiave5.MaxLength = 200
            Me.columnRispostaValoreCampoChiave6.MaxLength = 200
            Me.columnRispostaValoreCampoChiave7.MaxLength = 200
            Me.columnRispostaValoreCampoChiave8.MaxLength = 200
            Me.columnRispostaNomeCampoStringa.MaxLength = 200
            Me.columnRispostaNomeCampoDecimale.MaxLength = 200
            Me.columnRispostaNomeCampoIntero.MaxLength = 200
            Me.columnRispostaNomeCampoData.MaxLength = 200
            Me.columnRispostaNomeCampoBooleano.MaxLength = 200
            Me.columnRispostaNomeCampoNote.MaxLength = 200
            Me.columnRispostaValoreCampoStringa.MaxLength = 600
            Me.columnRispostaValoreCampoNote.MaxLength = 600
            Me.columnRispostaNomeCampoRispostaAvvenutaDataOra.MaxLength = 200
            Me.columnRispostaNomeCampoRispostaElaborataDataOra.MaxLength = 200
            Me.columnRispostaNomeCampoRispostaUtente.MaxLength = 200
            Me.columnRispostaNomeCampoAvvenutaDataOra.MaxLength = 200
            Me.columnRispostaNomeCampoElaborataDataOra.MaxLength = 200
            Me.columnRispostaAggiornamentoEsito.MaxLength = 8000
            Me.columnUtenteCreazione.MaxLength = 30
            Me.columnUtenteModifica.MaxLength = 30
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSpoolFaxRow() As SpoolFaxRow
            Return CType(Me.NewRow,SpoolFaxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SpoolFaxRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SpoolFaxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SpoolFaxRowChangedEvent) Is Nothing) Then
                RaiseEvent SpoolFaxRowChanged(Me, New SpoolFaxRowChangeEvent(CType(e.Row,SpoolFaxRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SpoolFaxRowChangingEvent) Is Nothing) Then
                RaiseEvent SpoolFaxRowChanging(Me, New SpoolFaxRowChangeEvent(CType(e.Row,SpoolFaxRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SpoolFaxRowDeletedEvent) Is Nothing) Then
                RaiseEvent SpoolFaxRowDeleted(Me, New SpoolFaxRowChangeEvent(CType(e.Row,SpoolFaxRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SpoolFaxRowDeletingEvent) Is Nothing) Then
                RaiseEvent SpoolFaxRowDeleting(Me, New SpoolFaxRowChangeEvent(CType(e.Row,SpoolFaxRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveSpoolFaxRow(ByVal row As SpoolFaxRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As FdDataset = New FdDataset()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "SpoolFaxDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SpoolFaxDettaglioDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnrowguid As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnProgressivo As Global.System.Data.DataColumn
        
        Private columnCopertina As Global.System.Data.DataColumn
        
        Private columnPathENomeOriginale As Global.System.Data.DataColumn
        
        Private columnDati As Global.System.Data.DataColumn
        
        Private columnUtenteCreazione As Global.System.Data.DataColumn
        
        Private columnDataCreazione As Global.System.Data.DataColumn
        
        Private columnUtenteModifica As Global.System.Data.DataColumn
        
        Private columnDataModifica As Global.System.Data.DataColumn
        
        Private column__AutoNodo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SpoolFaxDettaglio"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolFaxDettaglioRowChanging As SpoolFaxDettaglioRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolFaxDettaglioRowChanged As SpoolFaxDettaglioRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolFaxDettaglioRowDeleting As SpoolFaxDettaglioRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event SpoolFaxDettaglioRowDeleted As SpoolFaxDettaglioRowChangeEventHandler
        
    End Class
    
End Class
