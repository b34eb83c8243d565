Option Strict Off
Option Explicit On

Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PackagesProvenienzaDLLeEXERow
        Inherits Global.System.Data.DataRow
        
        Private tablePackagesProvenienzaDLLeEXE As PackagesProvenienzaDLLeEXEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePackagesProvenienzaDLLeEXE = CType(Me.Table,PackagesProvenienzaDLLeEXEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tablePackagesProvenienzaDLLeEXE.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'PackagesProvenienzaDLLeEXE' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackagesProvenienzaDLLeEXE.rowguidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Packages() As String
            Get
                Return CType(Me(Me.tablePackagesProvenienzaDLLeEXE.PackagesColumn),String)
            End Get
            Set
                Me(Me.tablePackagesProvenienzaDLLeEXE.PackagesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nome() As String
            Get
                Return CType(Me(Me.tablePackagesProvenienzaDLLeEXE.NomeColumn),String)
            End Get
            Set
                Me(Me.tablePackagesProvenienzaDLLeEXE.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Path() As String
            Get
                Return CType(Me(Me.tablePackagesProvenienzaDLLeEXE.PathColumn),String)
            End Get
            Set
                Me(Me.tablePackagesProvenienzaDLLeEXE.PathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Controllare() As Boolean
            Get
                Return CType(Me(Me.tablePackagesProvenienzaDLLeEXE.ControllareColumn),Boolean)
            End Get
            Set
                Me(Me.tablePackagesProvenienzaDLLeEXE.ControllareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackagesProvenienzaDLLeEXE.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'PackagesProvenienzaDLLe"& _ 
                            "EXE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackagesProvenienzaDLLeEXE.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePackagesProvenienzaDLLeEXE.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'PackagesProvenienzaDLLeEXE'"& _ 
                            " è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackagesProvenienzaDLLeEXE.DataCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackagesProvenienzaDLLeEXE.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'PackagesProvenienzaDLLeEXE"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackagesProvenienzaDLLeEXE.UtenteModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePackagesProvenienzaDLLeEXE.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'PackagesProvenienzaDLLeEXE' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackagesProvenienzaDLLeEXE.DataModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePackagesProvenienzaDLLeEXE.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'PackagesProvenienzaDLLeEXE' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackagesProvenienzaDLLeEXE.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tablePackagesProvenienzaDLLeEXE.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            Me(Me.tablePackagesProvenienzaDLLeEXE.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tablePackagesProvenienzaDLLeEXE.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tablePackagesProvenienzaDLLeEXE.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tablePackagesProvenienzaDLLeEXE.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tablePackagesProvenienzaDLLeEXE.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tablePackagesProvenienzaDLLeEXE.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tablePackagesProvenienzaDLLeEXE.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tablePackagesProvenienzaDLLeEXE.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tablePackagesProvenienzaDLLeEXE.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tablePackagesProvenienzaDLLeEXE.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            Me(Me.tablePackagesProvenienzaDLLeEXE.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class SearchXMLRow
        Inherits Global.System.Data.DataRow
        
        Private tableSearchXML As SearchXMLDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSearchXML = CType(Me.Table,SearchXMLDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableSearchXML.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'SearchXML' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchXML.rowguidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Utente() As String
            Get
                Return CType(Me(Me.tableSearchXML.UtenteColumn),String)
            End Get
            Set
                Me(Me.tableSearchXML.UtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtilizzoDatabase() As String
            Get
                Return CType(Me(Me.tableSearchXML.UtilizzoDatabaseColumn),String)
            End Get
            Set
                Me(Me.tableSearchXML.UtilizzoDatabaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NomeTabella() As String
            Get
                Return CType(Me(Me.tableSearchXML.NomeTabellaColumn),String)
            End Get
            Set
                Me(Me.tableSearchXML.NomeTabellaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Contesto() As String
            Get
                Return CType(Me(Me.tableSearchXML.ContestoColumn),String)
            End Get
            Set
                Me(Me.tableSearchXML.ContestoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dati() As String
            Get
                Return CType(Me(Me.tableSearchXML.DatiColumn),String)
            End Get
            Set
                Me(Me.tableSearchXML.DatiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchXML.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'SearchXML' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchXML.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSearchXML.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'SearchXML' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchXML.DataCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchXML.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'SearchXML' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchXML.UtenteModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSearchXML.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'SearchXML' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchXML.DataModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSearchXML.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'SearchXML' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchXML.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableSearchXML.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            Me(Me.tableSearchXML.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableSearchXML.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tableSearchXML.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableSearchXML.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableSearchXML.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableSearchXML.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableSearchXML.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableSearchXML.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableSearchXML.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableSearchXML.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            Me(Me.tableSearchXML.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SharePointEtichetteRow
        Inherits Global.System.Data.DataRow
        
        Private tableSharePointEtichette As SharePointEtichetteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSharePointEtichette = CType(Me.Table,SharePointEtichetteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableSharePointEtichette.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'SharePointEtichette' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSharePointEtichette.rowguidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tick() As Decimal
            Get
                Return CType(Me(Me.tableSharePointEtichette.TickColumn),Decimal)
            End Get
            Set
                Me(Me.tableSharePointEtichette.TickColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AmbienteDiEsecuzione() As String
            Get
                Return CType(Me(Me.tableSharePointEtichette.AmbienteDiEsecuzioneColumn),String)
            End Get
            Set
                Me(Me.tableSharePointEtichette.AmbienteDiEsecuzioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tabella() As String
            Get
                Return CType(Me(Me.tableSharePointEtichette.TabellaColumn),String)
            End Get
            Set
                Me(Me.tableSharePointEtichette.TabellaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cartella() As String
            Get
                Return CType(Me(Me.tableSharePointEtichette.CartellaColumn),String)
            End Get
            Set
                Me(Me.tableSharePointEtichette.CartellaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Serie() As String
            Get
                Return CType(Me(Me.tableSharePointEtichette.SerieColumn),String)
            End Get
            Set
                Me(Me.tableSharePointEtichette.SerieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Numero() As String
            Get
                Return CType(Me(Me.tableSharePointEtichette.NumeroColumn),String)
            End Get
            Set
                Me(Me.tableSharePointEtichette.NumeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Parametri() As String
            Get
                Return CType(Me(Me.tableSharePointEtichette.ParametriColumn),String)
            End Get
            Set
                Me(Me.tableSharePointEtichette.ParametriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableSharePointEtichette.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'SharePointEtichette' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSharePointEtichette.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSharePointEtichette.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'SharePointEtichette' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSharePointEtichette.DataCreazioneColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
