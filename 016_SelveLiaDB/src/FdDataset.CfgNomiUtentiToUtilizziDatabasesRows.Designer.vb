Option Strict Off
Option Explicit On

Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CfgNomiUtenti_AmbientiDiEsecuzioneRow
        Inherits Global.System.Data.DataRow
        
        Private tableCfgNomiUtenti_AmbientiDiEsecuzione As CfgNomiUtenti_AmbientiDiEsecuzioneDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Personalita() As String
            Get
                Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.PersonalitaColumn),String)
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.PersonalitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FormatoData() As String
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.FormatoDataColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FormatoData' nella tabella 'CfgNomiUtenti_AmbientiDiEsecu"& _ 
                            "zione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.FormatoDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'CfgNomiUtenti_Ambienti"& _ 
                            "DiEsecuzione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'CfgNomiUtenti_AmbientiDiE"& _ 
                            "secuzione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.DataCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'CfgNomiUtenti_Ambienti"& _ 
                            "DiEsecuzione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.UtenteModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'CfgNomiUtenti_AmbientiDiE"& _ 
                            "secuzione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.DataModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'CfgNomiUtenti_AmbientiDiEse"& _ 
                            "cuzione' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDeployMnemonicoDatabaseNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.DeployMnemonicoDatabaseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDeployMnemonicoDatabaseNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.DeployMnemonicoDatabaseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNomeUtenteInUsoNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.NomeUtenteInUsoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNomeUtenteInUsoNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.NomeUtenteInUsoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNomeMenuNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.NomeMenuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNomeMenuNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.NomeMenuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFormatoDataNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.FormatoDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFormatoDataNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.FormatoDataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            Me(Me.tableCfgNomiUtenti_AmbientiDiEsecuzione.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class CfgOwnerRow
        Inherits Global.System.Data.DataRow
        
        Private tableCfgOwner As CfgOwnerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCfgOwner = CType(Me.Table,CfgOwnerDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableCfgOwner.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'CfgOwner' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgOwner.rowguidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Owner() As String
            Get
                Return CType(Me(Me.tableCfgOwner.OwnerColumn),String)
            End Get
            Set
                Me(Me.tableCfgOwner.OwnerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione() As String
            Get
                Return CType(Me(Me.tableCfgOwner.DescrizioneColumn),String)
            End Get
            Set
                Me(Me.tableCfgOwner.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ServerUnit() As String
            Get
                Return CType(Me(Me.tableCfgOwner.ServerUnitColumn),String)
            End Get
            Set
                Me(Me.tableCfgOwner.ServerUnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableCfgOwner.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'CfgOwner' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgOwner.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCfgOwner.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'CfgOwner' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgOwner.DataCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableCfgOwner.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'CfgOwner' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgOwner.UtenteModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCfgOwner.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'CfgOwner' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgOwner.DataModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCfgOwner.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'CfgOwner' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgOwner.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableCfgOwner.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            Me(Me.tableCfgOwner.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableCfgOwner.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tableCfgOwner.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableCfgOwner.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableCfgOwner.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableCfgOwner.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableCfgOwner.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableCfgOwner.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableCfgOwner.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableCfgOwner.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            Me(Me.tableCfgOwner.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CfgUtilizziDatabasesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCfgUtilizziDatabases As CfgUtilizziDatabasesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCfgUtilizziDatabases = CType(Me.Table,CfgUtilizziDatabasesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableCfgUtilizziDatabases.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'CfgUtilizziDatabases' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgUtilizziDatabases.rowguidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtilizzoDatabase() As String
            Get
                Return CType(Me(Me.tableCfgUtilizziDatabases.UtilizzoDatabaseColumn),String)
            End Get
            Set
                Me(Me.tableCfgUtilizziDatabases.UtilizzoDatabaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableCfgUtilizziDatabases.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'CfgUtilizziDatabases' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgUtilizziDatabases.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Path() As String
            Get
                Return CType(Me(Me.tableCfgUtilizziDatabases.PathColumn),String)
            End Get
            Set
                Me(Me.tableCfgUtilizziDatabases.PathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableCfgUtilizziDatabases.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'CfgUtilizziDatabases' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgUtilizziDatabases.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCfgUtilizziDatabases.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'CfgUtilizziDatabases' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCfgUtilizziDatabases.DataCreazioneColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
