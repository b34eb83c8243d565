Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SpoolFaxDettaglioRow
        Inherits Global.System.Data.DataRow
        
        Private tableSpoolFaxDettaglio As SpoolFaxDettaglioDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFaxDettaglio.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'SpoolFaxDettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFaxDettaglio.UtenteModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFaxDettaglio.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'SpoolFaxDettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFaxDettaglio.DataModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSpoolFaxDettaglio.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'SpoolFaxDettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolFaxDettaglio.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableSpoolFaxDettaglio.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            Me(Me.tableSpoolFaxDettaglio.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableSpoolFaxDettaglio.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tableSpoolFaxDettaglio.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableSpoolFaxDettaglio.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableSpoolFaxDettaglio.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableSpoolFaxDettaglio.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableSpoolFaxDettaglio.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableSpoolFaxDettaglio.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableSpoolFaxDettaglio.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableSpoolFaxDettaglio.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            Me(Me.tableSpoolFaxDettaglio.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Public Class SpoolGruppiStampantiRow
        Inherits Global.System.Data.DataRow
        
        Private tableSpoolGruppiStampanti As SpoolGruppiStampantiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSpoolGruppiStampanti = CType(Me.Table,SpoolGruppiStampantiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampanti.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'SpoolGruppiStampanti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampanti.rowguidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gruppo() As String
            Get
                Return CType(Me(Me.tableSpoolGruppiStampanti.GruppoColumn),String)
            End Get
            Set
                Me(Me.tableSpoolGruppiStampanti.GruppoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sequenza() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampanti.SequenzaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sequenza' nella tabella 'SpoolGruppiStampanti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampanti.SequenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampanti.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'SpoolGruppiStampanti' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampanti.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Attivo() As Boolean
            Get
                Return CType(Me(Me.tableSpoolGruppiStampanti.AttivoColumn),Boolean)
            End Get
            Set
                Me(Me.tableSpoolGruppiStampanti.AttivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampanti.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'SpoolGruppiStampanti' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampanti.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampanti.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'SpoolGruppiStampanti' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampanti.DataCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampanti.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'SpoolGruppiStampanti' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampanti.UtenteModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampanti.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'SpoolGruppiStampanti' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampanti.DataModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampanti.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'SpoolGruppiStampanti' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampanti.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableSpoolGruppiStampanti.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            Me(Me.tableSpoolGruppiStampanti.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSequenzaNull() As Boolean
            Return Me.IsNull(Me.tableSpoolGruppiStampanti.SequenzaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSequenzaNull()
            Me(Me.tableSpoolGruppiStampanti.SequenzaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableSpoolGruppiStampanti.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableSpoolGruppiStampanti.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableSpoolGruppiStampanti.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tableSpoolGruppiStampanti.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableSpoolGruppiStampanti.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableSpoolGruppiStampanti.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableSpoolGruppiStampanti.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableSpoolGruppiStampanti.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableSpoolGruppiStampanti.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableSpoolGruppiStampanti.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableSpoolGruppiStampanti.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            Me(Me.tableSpoolGruppiStampanti.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Partial Public Class SpoolGruppiStampantiDettaglioRow
        Inherits Global.System.Data.DataRow
        
        Private tableSpoolGruppiStampantiDettaglio As SpoolGruppiStampantiDettaglioDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSpoolGruppiStampantiDettaglio = CType(Me.Table,SpoolGruppiStampantiDettaglioDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampantiDettaglio.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'SpoolGruppiStampantiDettaglio' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampantiDettaglio.rowguidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gruppo() As String
            Get
                Return CType(Me(Me.tableSpoolGruppiStampantiDettaglio.GruppoColumn),String)
            End Get
            Set
                Me(Me.tableSpoolGruppiStampantiDettaglio.GruppoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Server() As String
            Get
                Return CType(Me(Me.tableSpoolGruppiStampantiDettaglio.ServerColumn),String)
            End Get
            Set
                Me(Me.tableSpoolGruppiStampantiDettaglio.ServerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stampante() As String
            Get
                Return CType(Me(Me.tableSpoolGruppiStampantiDettaglio.StampanteColumn),String)
            End Get
            Set
                Me(Me.tableSpoolGruppiStampantiDettaglio.StampanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sequenza() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampantiDettaglio.SequenzaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sequenza' nella tabella 'SpoolGruppiStampantiDettaglio' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampantiDettaglio.SequenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Attivo() As Boolean
            Get
                Return CType(Me(Me.tableSpoolGruppiStampantiDettaglio.AttivoColumn),Boolean)
            End Get
            Set
                Me(Me.tableSpoolGruppiStampantiDettaglio.AttivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampantiDettaglio.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'SpoolGruppiStampantiDetta"& _ 
                            "glio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampantiDettaglio.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampantiDettaglio.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'SpoolGruppiStampantiDettagl"& _ 
                            "io' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampantiDettaglio.DataCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampantiDettaglio.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'SpoolGruppiStampantiDetta"& _ 
                            "glio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampantiDettaglio.UtenteModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampantiDettaglio.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'SpoolGruppiStampantiDettagl"& _ 
                            "io' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampantiDettaglio.DataModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSpoolGruppiStampantiDettaglio.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'SpoolGruppiStampantiDettaglio"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolGruppiStampantiDettaglio.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableSpoolGruppiStampantiDettaglio.rowguidColumn)
        End Function
        
    End Class
    
End Class
