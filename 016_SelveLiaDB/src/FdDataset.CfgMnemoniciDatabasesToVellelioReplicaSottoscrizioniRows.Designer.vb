Option Strict Off
Option Explicit On

Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CfgMnemoniciDatabasesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipoConnessioneNull() As Boolean
            Return Me.IsNull(Me.tableCfgMnemoniciDatabases.TipoConnessioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipoConnessioneNull()
            Me(Me.tableCfgMnemoniciDatabases.TipoConnessioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStringaDiConnessioneNull() As Boolean
            Return Me.IsNull(Me.tableCfgMnemoniciDatabases.StringaDiConnessioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStringaDiConnessioneNull()
            Me(Me.tableCfgMnemoniciDatabases.StringaDiConnessioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtilizzoDatabaseNull() As Boolean
            Return Me.IsNull(Me.tableCfgMnemoniciDatabases.UtilizzoDatabaseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtilizzoDatabaseNull()
            Me(Me.tableCfgMnemoniciDatabases.UtilizzoDatabaseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAttivoNull() As Boolean
            Return Me.IsNull(Me.tableCfgMnemoniciDatabases.AttivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAttivoNull()
            Me(Me.tableCfgMnemoniciDatabases.AttivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAggiornabileNull() As Boolean
            Return Me.IsNull(Me.tableCfgMnemoniciDatabases.AggiornabileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAggiornabileNull()
            Me(Me.tableCfgMnemoniciDatabases.AggiornabileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOwnerNull() As Boolean
            Return Me.IsNull(Me.tableCfgMnemoniciDatabases.OwnerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOwnerNull()
            Me(Me.tableCfgMnemoniciDatabases.OwnerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFormatoDataNull() As Boolean
            Return Me.IsNull(Me.tableCfgMnemoniciDatabases.FormatoDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFormatoDataNull()
            Me(Me.tableCfgMnemoniciDatabases.FormatoDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableCfgMnemoniciDatabases.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tableCfgMnemoniciDatabases.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableCfgMnemoniciDatabases.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableCfgMnemoniciDatabases.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableCfgMnemoniciDatabases.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableCfgMnemoniciDatabases.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableCfgMnemoniciDatabases.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableCfgMnemoniciDatabases.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableCfgMnemoniciDatabases.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            Me(Me.tableCfgMnemoniciDatabases.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CfgNomiUtenti_AmbientiDiEsecuzioneRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCfgNomiUtenti_AmbientiDiEsecuzione = CType(Me.Table,CfgNomiUtenti_AmbientiDiEsecuzioneDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'CfgNomiUtenti_AmbientiDiEsecuzio"& _ 
                            "ne' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.rowguidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NomeUtente() As String
            Get
                Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.NomeUtenteColumn),String)
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.NomeUtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmbienteDiEsecuzione() As String
            Get
                Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.AmbienteDiEsecuzioneColumn),String)
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.AmbienteDiEsecuzioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmbienteDiEsecuzioneInUso() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.AmbienteDiEsecuzioneInUsoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AmbienteDiEsecuzioneInUso' nella tabella 'CfgNomiUtenti_"& _ 
                            "AmbientiDiEsecuzione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.AmbienteDiEsecuzioneInUsoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Attivo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.AttivoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Attivo' nella tabella 'CfgNomiUtenti_AmbientiDiEsecuzion"& _ 
                            "e' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.AttivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SelezioneSoloDaMenu() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.SelezioneSoloDaMenuColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SelezioneSoloDaMenu' nella tabella 'CfgNomiUtenti_Ambien"& _ 
                            "tiDiEsecuzione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.SelezioneSoloDaMenuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LoginAliasAmmesso() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.LoginAliasAmmessoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'LoginAliasAmmesso' nella tabella 'CfgNomiUtenti_Ambienti"& _ 
                            "DiEsecuzione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.LoginAliasAmmessoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CambioDiIdentitaAmmesso() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.CambioDiIdentitaAmmessoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CambioDiIdentitaAmmesso' nella tabella 'CfgNomiUtenti_Am"& _ 
                            "bientiDiEsecuzione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.CambioDiIdentitaAmmessoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DeployMnemonicoDatabase() As String
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.DeployMnemonicoDatabaseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DeployMnemonicoDatabase' nella tabella 'CfgNomiUtenti_Am"& _ 
                            "bientiDiEsecuzione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.DeployMnemonicoDatabaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NomeUtenteInUso() As String
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.NomeUtenteInUsoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NomeUtenteInUso' nella tabella 'CfgNomiUtenti_AmbientiDi"& _ 
                            "Esecuzione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.NomeUtenteInUsoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NomeMenu() As String
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.NomeMenuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NomeMenu' nella tabella 'CfgNomiUtenti_AmbientiDiEsecuzi"& _ 
                            "one' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.NomeMenuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WorkDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.WorkDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'WorkDate' nella tabella 'CfgNomiUtenti_AmbientiDiEsecuzi"& _ 
                            "one' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.WorkDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WorkDateManual() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.WorkDateManualColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'WorkDateManual' nella tabella 'CfgNomiUtenti_AmbientiDiE"& _ 
                            "secuzione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.WorkDateManualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Lingua() As String
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.LinguaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lingua' nella tabella 'CfgNomiUtenti_AmbientiDiEsecuzion"& _ 
                            "e' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.LinguaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAmbienteDiEsecuzioneInUsoNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.AmbienteDiEsecuzioneInUsoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAmbienteDiEsecuzioneInUsoNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.AmbienteDiEsecuzioneInUsoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAttivoNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.AttivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAttivoNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.AttivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSelezioneSoloDaMenuNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.SelezioneSoloDaMenuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSelezioneSoloDaMenuNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.SelezioneSoloDaMenuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLoginAliasAmmessoNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.LoginAliasAmmessoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLoginAliasAmmessoNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.LoginAliasAmmessoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCambioDiIdentitaAmmessoNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.CambioDiIdentitaAmmessoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCambioDiIdentitaAmmessoNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.CambioDiIdentitaAmmessoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsWorkDateNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.WorkDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetWorkDateNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.WorkDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsWorkDateManualNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.WorkDateManualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetWorkDateManualNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.WorkDateManualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLinguaNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.LinguaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLinguaNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.LinguaColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CfgUtilizziDatabasesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableCfgUtilizziDatabases.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'CfgUtilizziDatabases' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgUtilizziDatabases.UtenteModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCfgUtilizziDatabases.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'CfgUtilizziDatabases' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgUtilizziDatabases.DataModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCfgUtilizziDatabases.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'CfgUtilizziDatabases' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgUtilizziDatabases.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableCfgUtilizziDatabases.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            Me(Me.tableCfgUtilizziDatabases.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableCfgUtilizziDatabases.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableCfgUtilizziDatabases.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableCfgUtilizziDatabases.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tableCfgUtilizziDatabases.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableCfgUtilizziDatabases.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableCfgUtilizziDatabases.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableCfgUtilizziDatabases.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableCfgUtilizziDatabases.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableCfgUtilizziDatabases.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableCfgUtilizziDatabases.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableCfgUtilizziDatabases.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            Me(Me.tableCfgUtilizziDatabases.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class VellelioComandiSQLRow
        Inherits Global.System.Data.DataRow
        
        Private tableVellelioComandiSQL As VellelioComandiSQLDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVellelioComandiSQL = CType(Me.Table,VellelioComandiSQLDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableVellelioComandiSQL.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'VellelioComandiSQL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioComandiSQL.rowguidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Categoria() As String
            Get
                Return CType(Me(Me.tableVellelioComandiSQL.CategoriaColumn),String)
            End Get
            Set
                Me(Me.tableVellelioComandiSQL.CategoriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nome() As String
            Get
                Return CType(Me(Me.tableVellelioComandiSQL.NomeColumn),String)
            End Get
            Set
                Me(Me.tableVellelioComandiSQL.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Deposito() As Integer
            Get
                Return CType(Me(Me.tableVellelioComandiSQL.DepositoColumn),Integer)
            End Get
            Set
                Me(Me.tableVellelioComandiSQL.DepositoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Postazione() As String
            Get
                Return CType(Me(Me.tableVellelioComandiSQL.PostazioneColumn),String)
            End Get
            Set
                Me(Me.tableVellelioComandiSQL.PostazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioComandiSQL.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'VellelioComandiSQL' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioComandiSQL.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Comando() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioComandiSQL.ComandoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Comando' nella tabella 'VellelioComandiSQL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioComandiSQL.ComandoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioComandiSQL.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'VellelioComandiSQL' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioComandiSQL.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioComandiSQL.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'VellelioComandiSQL' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioComandiSQL.DataCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioComandiSQL.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'VellelioComandiSQL' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioComandiSQL.UtenteModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioComandiSQL.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'VellelioComandiSQL' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioComandiSQL.DataModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVellelioComandiSQL.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'VellelioComandiSQL' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioComandiSQL.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableVellelioComandiSQL.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            Me(Me.tableVellelioComandiSQL.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioComandiSQL.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableVellelioComandiSQL.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComandoNull() As Boolean
            Return Me.IsNull(Me.tableVellelioComandiSQL.ComandoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComandoNull()
            Me(Me.tableVellelioComandiSQL.ComandoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioComandiSQL.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tableVellelioComandiSQL.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioComandiSQL.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableVellelioComandiSQL.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioComandiSQL.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableVellelioComandiSQL.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioComandiSQL.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableVellelioComandiSQL.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableVellelioComandiSQL.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            Me(Me.tableVellelioComandiSQL.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VellelioDatasetRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVellelioDataset = CType(Me.Table,VellelioDatasetDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableVellelioDataset.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'VellelioDataset' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioDataset.rowguidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataSet() As String
            Get
                Return CType(Me(Me.tableVellelioDataset.DataSetColumn),String)
            End Get
            Set
                Me(Me.tableVellelioDataset.DataSetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProgettoNome() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioDataset.ProgettoNomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ProgettoNome' nella tabella 'VellelioDataset' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioDataset.ProgettoNomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProgettoPath() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioDataset.ProgettoPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ProgettoPath' nella tabella 'VellelioDataset' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioDataset.ProgettoPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioDataset.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'VellelioDataset' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioDataset.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioDataset.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'VellelioDataset' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioDataset.DataCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioDataset.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'VellelioDataset' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioDataset.UtenteModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioDataset.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'VellelioDataset' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioDataset.DataModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVellelioDataset.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'VellelioDataset' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioDataset.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableVellelioDataset.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            Me(Me.tableVellelioDataset.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsProgettoNomeNull() As Boolean
            Return Me.IsNull(Me.tableVellelioDataset.ProgettoNomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetProgettoNomeNull()
            Me(Me.tableVellelioDataset.ProgettoNomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsProgettoPathNull() As Boolean
            Return Me.IsNull(Me.tableVellelioDataset.ProgettoPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetProgettoPathNull()
            Me(Me.tableVellelioDataset.ProgettoPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioDataset.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tableVellelioDataset.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioDataset.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableVellelioDataset.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioDataset.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableVellelioDataset.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioDataset.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableVellelioDataset.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VellelioReplicaDettaglioRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaDettaglio.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tableVellelioReplicaDettaglio.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaDettaglio.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableVellelioReplicaDettaglio.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaDettaglio.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableVellelioReplicaDettaglio.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaDettaglio.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableVellelioReplicaDettaglio.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaDettaglio.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            Me(Me.tableVellelioReplicaDettaglio.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class VellelioReplicaSottoscrizioniRow
        Inherits Global.System.Data.DataRow
        
        Private tableVellelioReplicaSottoscrizioni As VellelioReplicaSottoscrizioniDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVellelioReplicaSottoscrizioni = CType(Me.Table,VellelioReplicaSottoscrizioniDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaSottoscrizioni.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'VellelioReplicaSottoscrizioni' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaSottoscrizioni.rowguidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nodo() As Integer
            Get
                Return CType(Me(Me.tableVellelioReplicaSottoscrizioni.NodoColumn),Integer)
            End Get
            Set
                Me(Me.tableVellelioReplicaSottoscrizioni.NodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pubblicazione() As String
            Get
                Return CType(Me(Me.tableVellelioReplicaSottoscrizioni.PubblicazioneColumn),String)
            End Get
            Set
                Me(Me.tableVellelioReplicaSottoscrizioni.PubblicazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IstanzaDiSottoscrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaSottoscrizioni.IstanzaDiSottoscrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IstanzaDiSottoscrizione' nella tabella 'VellelioReplicaS"& _ 
                            "ottoscrizioni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaSottoscrizioni.IstanzaDiSottoscrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DatabaseSottoscrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaSottoscrizioni.DatabaseSottoscrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DatabaseSottoscrizione' nella tabella 'VellelioReplicaSo"& _ 
                            "ttoscrizioni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaSottoscrizioni.DatabaseSottoscrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteNome() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaSottoscrizioni.UtenteNomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteNome' nella tabella 'VellelioReplicaSottoscrizioni"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaSottoscrizioni.UtenteNomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtentePassword() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaSottoscrizioni.UtentePasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtentePassword' nella tabella 'VellelioReplicaSottoscriz"& _ 
                            "ioni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaSottoscrizioni.UtentePasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Autenticazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaSottoscrizioni.AutenticazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Autenticazione' nella tabella 'VellelioReplicaSottoscriz"& _ 
                            "ioni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaSottoscrizioni.AutenticazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaSottoscrizioni.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'VellelioReplicaSottoscri"& _ 
                            "zioni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaSottoscrizioni.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaSottoscrizioni.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'VellelioReplicaSottoscrizi"& _ 
                            "oni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaSottoscrizioni.DataCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaSottoscrizioni.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'VellelioReplicaSottoscriz"& _ 
                            "ioni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaSottoscrizioni.UtenteModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaSottoscrizioni.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'VellelioReplicaSottoscrizio"& _ 
                            "ni' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaSottoscrizioni.DataModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaSottoscrizioni.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'VellelioReplicaSottoscrizioni"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaSottoscrizioni.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaSottoscrizioni.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            Me(Me.tableVellelioReplicaSottoscrizioni.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIstanzaDiSottoscrizioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaSottoscrizioni.IstanzaDiSottoscrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIstanzaDiSottoscrizioneNull()
            Me(Me.tableVellelioReplicaSottoscrizioni.IstanzaDiSottoscrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDatabaseSottoscrizioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaSottoscrizioni.DatabaseSottoscrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDatabaseSottoscrizioneNull()
            Me(Me.tableVellelioReplicaSottoscrizioni.DatabaseSottoscrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteNomeNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaSottoscrizioni.UtenteNomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteNomeNull()
            Me(Me.tableVellelioReplicaSottoscrizioni.UtenteNomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtentePasswordNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaSottoscrizioni.UtentePasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtentePasswordNull()
            Me(Me.tableVellelioReplicaSottoscrizioni.UtentePasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAutenticazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaSottoscrizioni.AutenticazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAutenticazioneNull()
            Me(Me.tableVellelioReplicaSottoscrizioni.AutenticazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaSottoscrizioni.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tableVellelioReplicaSottoscrizioni.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaSottoscrizioni.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableVellelioReplicaSottoscrizioni.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaSottoscrizioni.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableVellelioReplicaSottoscrizioni.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaSottoscrizioni.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableVellelioReplicaSottoscrizioni.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaSottoscrizioni.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            Me(Me.tableVellelioReplicaSottoscrizioni.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VellelioTabelleRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVellelioTabelle = CType(Me.Table,VellelioTabelleDataTable)
        End Sub
        
    End Class
    
End Class
