Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SpoolServerRow
        Inherits Global.System.Data.DataRow
        
        Private tableSpoolServer As SpoolServerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableSpoolServer.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'SpoolServer' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolServer.rowguidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Server() As String
            Get
                Return CType(Me(Me.tableSpoolServer.ServerColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.ServerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sequenza() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSpoolServer.SequenzaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sequenza' nella tabella 'SpoolServer' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolServer.SequenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperativitaTipo() As String
            Get
                Return CType(Me(Me.tableSpoolServer.OperativitaTipoColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.OperativitaTipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PulsazioniIntervalloMillisecondi() As Integer
            Get
                Return CType(Me(Me.tableSpoolServer.PulsazioniIntervalloMillisecondiColumn),Integer)
            End Get
            Set
                Me(Me.tableSpoolServer.PulsazioniIntervalloMillisecondiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AdobeReaderPath() As String
            Get
                Return CType(Me(Me.tableSpoolServer.AdobeReaderPathColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.AdobeReaderPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PopUpPulsazioni() As Integer
            Get
                Return CType(Me(Me.tableSpoolServer.PopUpPulsazioniColumn),Integer)
            End Get
            Set
                Me(Me.tableSpoolServer.PopUpPulsazioniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PopUpGestoreNome() As String
            Get
                Return CType(Me(Me.tableSpoolServer.PopUpGestoreNomeColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.PopUpGestoreNomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PopUpMovimentoMillisecondi() As Integer
            Get
                Return CType(Me(Me.tableSpoolServer.PopUpMovimentoMillisecondiColumn),Integer)
            End Get
            Set
                Me(Me.tableSpoolServer.PopUpMovimentoMillisecondiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PopUpPausaMillisecondi() As Integer
            Get
                Return CType(Me(Me.tableSpoolServer.PopUpPausaMillisecondiColumn),Integer)
            End Get
            Set
                Me(Me.tableSpoolServer.PopUpPausaMillisecondiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailInvioPulsazioni() As Integer
            Get
                Return CType(Me(Me.tableSpoolServer.MailInvioPulsazioniColumn),Integer)
            End Get
            Set
                Me(Me.tableSpoolServer.MailInvioPulsazioniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailInviatiCheckPulsazioni() As Integer
            Get
                Return CType(Me(Me.tableSpoolServer.MailInviatiCheckPulsazioniColumn),Integer)
            End Get
            Set
                Me(Me.tableSpoolServer.MailInviatiCheckPulsazioniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailRisposteCheckPulsazioni() As Integer
            Get
                Return CType(Me(Me.tableSpoolServer.MailRisposteCheckPulsazioniColumn),Integer)
            End Get
            Set
                Me(Me.tableSpoolServer.MailRisposteCheckPulsazioniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailServerTipo() As String
            Get
                Return CType(Me(Me.tableSpoolServer.MailServerTipoColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.MailServerTipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailServerNomePop3() As String
            Get
                Return CType(Me(Me.tableSpoolServer.MailServerNomePop3Column),String)
            End Get
            Set
                Me(Me.tableSpoolServer.MailServerNomePop3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailServerPortaPop3() As Integer
            Get
                Return CType(Me(Me.tableSpoolServer.MailServerPortaPop3Column),Integer)
            End Get
            Set
                Me(Me.tableSpoolServer.MailServerPortaPop3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailServerNomeSmtp() As String
            Get
                Return CType(Me(Me.tableSpoolServer.MailServerNomeSmtpColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.MailServerNomeSmtpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailServerPortaSmtp() As Integer
            Get
                Return CType(Me(Me.tableSpoolServer.MailServerPortaSmtpColumn),Integer)
            End Get
            Set
                Me(Me.tableSpoolServer.MailServerPortaSmtpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailAutenticazioneTipo() As String
            Get
                Return CType(Me(Me.tableSpoolServer.MailAutenticazioneTipoColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.MailAutenticazioneTipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailServerIndirizzo() As String
            Get
                Return CType(Me(Me.tableSpoolServer.MailServerIndirizzoColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.MailServerIndirizzoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailServerDatabase() As String
            Get
                Return CType(Me(Me.tableSpoolServer.MailServerDatabaseColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.MailServerDatabaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailBox() As String
            Get
                Return CType(Me(Me.tableSpoolServer.MailBoxColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.MailBoxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailUtente() As String
            Get
                Return CType(Me(Me.tableSpoolServer.MailUtenteColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.MailUtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailPassword() As String
            Get
                Return CType(Me(Me.tableSpoolServer.MailPasswordColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.MailPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailMittente() As String
            Get
                Return CType(Me(Me.tableSpoolServer.MailMittenteColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.MailMittenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailOggetto() As String
            Get
                Return CType(Me(Me.tableSpoolServer.MailOggettoColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.MailOggettoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailTesto() As String
            Get
                Return CType(Me(Me.tableSpoolServer.MailTestoColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.MailTestoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailInvioUltimaEsecuzioneDataOra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolServer.MailInvioUltimaEsecuzioneDataOraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MailInvioUltimaEsecuzioneDataOra' nella tabella 'SpoolServer"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolServer.MailInvioUltimaEsecuzioneDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MailRispostaUltimaEsecuzioneDataOra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolServer.MailRispostaUltimaEsecuzioneDataOraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MailRispostaUltimaEsecuzioneDataOra' nella tabella 'SpoolSer"& _ 
                            "ver' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolServer.MailRispostaUltimaEsecuzioneDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxServerTipo() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxServerTipoColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxServerTipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxServerNome() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxServerNomeColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxServerNomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxCopertina() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxCopertinaColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxCopertinaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteNome() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxMittenteNomeColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxMittenteNomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteNumeroFax() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxMittenteNumeroFaxColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxMittenteNumeroFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteSocieta() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxMittenteSocietaColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxMittenteSocietaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteIndirizzo() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxMittenteIndirizzoColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxMittenteIndirizzoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteTitolo() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxMittenteTitoloColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxMittenteTitoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteReparto() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxMittenteRepartoColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxMittenteRepartoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteUfficio() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxMittenteUfficioColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxMittenteUfficioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteTelefonoAbitazione() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxMittenteTelefonoAbitazioneColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxMittenteTelefonoAbitazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteTelefonoUfficio() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxMittenteTelefonoUfficioColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxMittenteTelefonoUfficioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteEMail() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxMittenteEMailColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxMittenteEMailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMessaggioNota() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxMessaggioNotaColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxMessaggioNotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMessaggioOggetto() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxMessaggioOggettoColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxMessaggioOggettoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxInvioPulsazioni() As Integer
            Get
                Return CType(Me(Me.tableSpoolServer.FaxInvioPulsazioniColumn),Integer)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxInvioPulsazioniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxInviatiCheckPulsazioni() As Integer
            Get
                Return CType(Me(Me.tableSpoolServer.FaxInviatiCheckPulsazioniColumn),Integer)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxInviatiCheckPulsazioniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxProcessiDaChiudere() As String
            Get
                Return CType(Me(Me.tableSpoolServer.FaxProcessiDaChiudereColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxProcessiDaChiudereColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxInattivitaProcessKillPulsazioni() As Integer
            Get
                Return CType(Me(Me.tableSpoolServer.FaxInattivitaProcessKillPulsazioniColumn),Integer)
            End Get
            Set
                Me(Me.tableSpoolServer.FaxInattivitaProcessKillPulsazioniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxInvioUltimaEsecuzioneDataOra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolServer.FaxInvioUltimaEsecuzioneDataOraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxInvioUltimaEsecuzioneDataOra' nella tabella 'SpoolServer'"& _ 
                            " è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolServer.FaxInvioUltimaEsecuzioneDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StampaServerTipo() As String
            Get
                Return CType(Me(Me.tableSpoolServer.StampaServerTipoColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.StampaServerTipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StampaServerNome() As String
            Get
                Return CType(Me(Me.tableSpoolServer.StampaServerNomeColumn),String)
            End Get
            Set
                Me(Me.tableSpoolServer.StampaServerNomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StampaInvioPulsazioni() As Integer
            Get
                Return CType(Me(Me.tableSpoolServer.StampaInvioPulsazioniColumn),Integer)
            End Get
            Set
                Me(Me.tableSpoolServer.StampaInvioPulsazioniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StampaInvioUltimaEsecuzioneDataOra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolServer.StampaInvioUltimaEsecuzioneDataOraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'StampaInvioUltimaEsecuzioneDataOra' nella tabella 'SpoolServer"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolServer.StampaInvioUltimaEsecuzioneDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Attivo() As Boolean
            Get
                Return CType(Me(Me.tableSpoolServer.AttivoColumn),Boolean)
            End Get
            Set
                Me(Me.tableSpoolServer.AttivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolServer.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'SpoolServer' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolServer.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolServer.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'SpoolServer' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolServer.DataCreazioneColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
