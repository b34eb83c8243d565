Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SpoolFaxRow
        Inherits Global.System.Data.DataRow
        
        Private tableSpoolFax As SpoolFaxDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataOraInviatoIlAlle() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.DataOraInviatoIlAlleColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataOraInviatoIlAlle' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.DataOraInviatoIlAlleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Popup() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.PopupColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Popup' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.PopupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PopupNotificatoAlle() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.PopupNotificatoAlleColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PopupNotificatoAlle' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.PopupNotificatoAlleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PopupColore() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.PopupColoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PopupColore' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.PopupColoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PopupTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.PopupTitoloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PopupTitolo' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.PopupTitoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PopupOggetto() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.PopupOggettoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PopupOggetto' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.PopupOggettoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PopupTesto() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.PopupTestoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PopupTesto' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.PopupTestoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PopupChiusuraManuale() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.PopupChiusuraManualeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PopupChiusuraManuale' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.PopupChiusuraManualeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxServerNome() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxServerNomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxServerNome' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxServerNomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxCopertina() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxCopertinaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxCopertina' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxCopertinaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxNomeDocumento() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxNomeDocumentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxNomeDocumento' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxNomeDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxDestinatarioNome() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxDestinatarioNomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxDestinatarioNome' nella tabella 'SpoolFax' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxDestinatarioNomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxDestinatarioNumeroFax() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxDestinatarioNumeroFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxDestinatarioNumeroFax' nella tabella 'SpoolFax' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxDestinatarioNumeroFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteNome() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxMittenteNomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxMittenteNome' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxMittenteNomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteNumeroFax() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxMittenteNumeroFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxMittenteNumeroFax' nella tabella 'SpoolFax' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxMittenteNumeroFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteSocieta() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxMittenteSocietaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxMittenteSocieta' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxMittenteSocietaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteIndirizzo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxMittenteIndirizzoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxMittenteIndirizzo' nella tabella 'SpoolFax' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxMittenteIndirizzoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteTitolo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxMittenteTitoloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxMittenteTitolo' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxMittenteTitoloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteReparto() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxMittenteRepartoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxMittenteReparto' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxMittenteRepartoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteUfficio() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxMittenteUfficioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxMittenteUfficio' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxMittenteUfficioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteTelefonoAbitazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxMittenteTelefonoAbitazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxMittenteTelefonoAbitazione' nella tabella 'SpoolFax'"& _ 
                            " è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxMittenteTelefonoAbitazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteTelefonoUfficio() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxMittenteTelefonoUfficioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxMittenteTelefonoUfficio' nella tabella 'SpoolFax' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxMittenteTelefonoUfficioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMittenteEMail() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxMittenteEMailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxMittenteEMail' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxMittenteEMailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMessaggioNota() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxMessaggioNotaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxMessaggioNota' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxMessaggioNotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxMessaggioOggetto() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxMessaggioOggettoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxMessaggioOggetto' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxMessaggioOggettoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FaxInvioEsito() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.FaxInvioEsitoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FaxInvioEsito' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.FaxInvioEsitoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaAmbiente() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaAmbienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaAmbiente' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaAmbienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaUtilizzo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaUtilizzoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaUtilizzo' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaUtilizzoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeTabella() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeTabellaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeTabella' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeTabellaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoChiave1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave1' nella tabella 'SpoolFax' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoChiave1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoChiave2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave2' nella tabella 'SpoolFax' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoChiave2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoChiave3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave3' nella tabella 'SpoolFax' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoChiave3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoChiave4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave4' nella tabella 'SpoolFax' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoChiave4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoChiave5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave5' nella tabella 'SpoolFax' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoChiave5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave6() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoChiave6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave6' nella tabella 'SpoolFax' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoChiave6Column) = value
            End Set
        End Property
        
    End Class
    
End Class
