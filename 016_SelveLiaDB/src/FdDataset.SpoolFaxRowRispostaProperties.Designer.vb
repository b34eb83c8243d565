Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SpoolFaxRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave7() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoChiave7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave7' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoChiave7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave8() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoChiave8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave8' nella tabella 'SpoolFax' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoChiave8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoChiave1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave1' nella tabella 'SpoolFax' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoChiave1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoChiave2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave2' nella tabella 'SpoolFax' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoChiave2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoChiave3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave3' nella tabella 'SpoolFax' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoChiave3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoChiave4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave4' nella tabella 'SpoolFax' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoChiave4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoChiave5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave5' nella tabella 'SpoolFax' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoChiave5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave6() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoChiave6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave6' nella tabella 'SpoolFax' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoChiave6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave7() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoChiave7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave7' nella tabella 'SpoolFax' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoChiave7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave8() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoChiave8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave8' nella tabella 'SpoolFax' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoChiave8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoStringa() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoStringaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoStringa' nella tabella 'SpoolFax' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoStringaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoDecimale() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoDecimaleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoDecimale' nella tabella 'SpoolFax' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoDecimaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoIntero() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoInteroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoIntero' nella tabella 'SpoolFax' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoInteroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoData() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoDataColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoData' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoBooleano() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoBooleanoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoBooleano' nella tabella 'SpoolFax' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoBooleanoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoNote() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoNote' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoStringa() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoStringaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoStringa' nella tabella 'SpoolFax' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoStringaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoDecimale() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoDecimaleColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoDecimale' nella tabella 'SpoolFax' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoDecimaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoIntero() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoInteroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoIntero' nella tabella 'SpoolFax' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoInteroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoData() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoDataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoData' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoBooleano() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoBooleanoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoBooleano' nella tabella 'SpoolFax' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoBooleanoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoNote() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaValoreCampoNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoNote' nella tabella 'SpoolFax' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaValoreCampoNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoRispostaAvvenutaDataOra() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoRispostaAvvenutaDataOraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoRispostaAvvenutaDataOra' nella tabella 'Spo"& _ 
                            "olFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoRispostaAvvenutaDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoRispostaElaborataDataOra() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoRispostaElaborataDataOraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoRispostaElaborataDataOra' nella tabella 'Sp"& _ 
                            "oolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoRispostaElaborataDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoRispostaUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoRispostaUtenteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoRispostaUtente' nella tabella 'SpoolFax' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoRispostaUtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoAvvenutaDataOra() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoAvvenutaDataOraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoAvvenutaDataOra' nella tabella 'SpoolFax' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoAvvenutaDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoElaborataDataOra() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaNomeCampoElaborataDataOraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoElaborataDataOra' nella tabella 'SpoolFax' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaNomeCampoElaborataDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaAvvenutaDataOra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaAvvenutaDataOraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaAvvenutaDataOra' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaAvvenutaDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaElaborataDataOra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaElaborataDataOraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaElaborataDataOra' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaElaborataDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaAggiornamentoEsito() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.RispostaAggiornamentoEsitoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaAggiornamentoEsito' nella tabella 'SpoolFax' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.RispostaAggiornamentoEsitoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.DataCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.UtenteModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFax.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'SpoolFax' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFax.DataModificaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
