' Gives typed access to rows of several tables in a DataSet subclass. Each nested row class
' inherits DataRow and reads and writes its cells through the base indexer, using DataColumn
' objects exposed by the typed table the row belongs to. A row's Friend constructor receives a
' DataRowBuilder and stores a reference to its owning table, already cast to that table's typed
' class. Getters cast the stored Object to the column's .NET type, and some of them wrap a failed
' cast in StrongTypingException. Columns that have IsXNull and SetXNull pairs should be tested
' with IsXNull before their property is read, because a DBNull cell makes the getter throw.
Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VellelioFilesBinaryRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Reads the UtenteCreazione cell through the column object on tableVellelioFilesBinary,
        ''' which every accessor of this partial row class uses. The setter goes through the DataRow
        ''' indexer, so each assignment is checked against the column's type and constraints and
        ''' raises the table's column change events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                ' A DBNull cell cannot be converted to String, so the cast throws
                ' InvalidCastException. The Catch turns any such failure into
                ' StrongTypingException and keeps the original exception as InnerException.
                ' Calling IsUtenteCreazioneNull first avoids the exception.
                Try 
                    Return CType(Me(Me.tableVellelioFilesBinary.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The message names both the column and the table, so a caller catching
                    ' StrongTypingException from any accessor can tell which cell was empty.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'VellelioFilesBinary' è DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning here marks an Unchanged row as Modified. This setter only accepts a
                ' String, so putting the cell back to DBNull is done by SetUtenteCreazioneNull.
                Me(Me.tableVellelioFilesBinary.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date is a value type and has no representation for a missing cell, so this getter uses
        ''' the same Try/Catch to turn the failed conversion of DBNull into StrongTypingException.
        ''' The value is returned as stored, and this code applies no time zone or format
        ''' conversion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioFilesBinary.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    ' The message is split into two string literals joined with &. The joined text
                    ' has the same wording as the other messages in this class.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'VellelioFilesBinary' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioFilesBinary.DataCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' No method in this class derives UtenteModifica or DataModifica from the creation
        ''' columns. Each is written only through its own setter or cleared by its SetXNull method.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioFilesBinary.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'VellelioFilesBinary' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioFilesBinary.UtenteModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same pattern as DataCreazione. Reading it while the cell holds DBNull ends
        ''' in StrongTypingException, so IsDataModificaNull is the check to make first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioFilesBinary.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'VellelioFilesBinary' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioFilesBinary.DataModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' __AutoNodo is declared with this same Try/Catch getter and an Is/Set null pair on three
        ''' of the row classes here: this one, VellelioNodiGeograficiRow and
        ''' VellelioPackagesBinaryRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    ' CType to Integer fails on DBNull. For example, after Set__AutoNodoNull this
                    ' line throws, even if the cell held 5 just before.
                    Return CType(Me(Me.tableVellelioFilesBinary.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'VellelioFilesBinary' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioFilesBinary.__AutoNodoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tests the rowguid cell for DBNull through DataRow.IsNull without any cast, so it returns
        ''' a Boolean and does not throw for a null value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableVellelioFilesBinary.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            ' Convert.DBNull is the DBNull.Value singleton. If the column's AllowDBNull is False,
            ' the DataRow indexer rejects the assignment with NoNullAllowedException instead of
            ' storing it.
            Me(Me.tableVellelioFilesBinary.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Each IsXNull and SetXNull pair below follows the same shape. For example, after
        ''' SetUtenteCreazioneNull, IsUtenteCreazioneNull returns True, and the UtenteCreazione
        ''' getter throws StrongTypingException until a String is assigned again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioFilesBinary.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            ' Writing DBNull counts as a normal cell change, so row state and column change events
            ' behave as they do for any other setter.
            Me(Me.tableVellelioFilesBinary.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' A Date property cannot report a missing value, so this check is the typed way to learn
        ''' that DataCreazione has not been set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioFilesBinary.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableVellelioFilesBinary.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Gives the same guard for UtenteModifica as IsUtenteCreazioneNull gives for the creation
        ''' user.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioFilesBinary.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableVellelioFilesBinary.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True while DataModifica holds DBNull, which is exactly the case in which the
        ''' DataModifica getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioFilesBinary.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableVellelioFilesBinary.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Integer cannot hold a missing value, so this check is the only way through the typed
        ''' members to tell an unset __AutoNodo from a stored number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableVellelioFilesBinary.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            ' After this call, Is__AutoNodoNull returns True until the __AutoNodo setter stores an
            ' Integer again.
            Me(Me.tableVellelioFilesBinary.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class VellelioNodiGeograficiRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table is held in its typed form and set once in the constructor, so the
        ''' accessors reach rowguidColumn, DescrizioneColumn and the other column properties without
        ''' casting Me.Table each time.
        ''' </summary>
        Private tableVellelioNodiGeografici As VellelioNodiGeograficiDataTable
        
        ''' <summary>
        ''' DataRowBuilder has no public constructor, so rows of this type are created through the
        ''' table's row creation path and not by callers directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast throws InvalidCastException if the row's table is not a
            ' VellelioNodiGeograficiDataTable, so this row type works only with that table type. It
            ' has to come after MyBase.New, because Me.Table is set by the base constructor.
            Me.tableVellelioNodiGeografici = CType(Me.Table,VellelioNodiGeograficiDataTable)
        End Sub
        
        ''' <summary>
        ''' Unboxing DBNull to System.Guid fails with InvalidCastException, which this getter
        ''' reports as StrongTypingException naming VellelioNodiGeografici. IsrowguidNull is the
        ''' check to make before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableVellelioNodiGeografici.rowguidColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'VellelioNodiGeografici' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioNodiGeografici.rowguidColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike rowguid, this getter has no Try/Catch, so a DBNull cell surfaces as the raw
        ''' InvalidCastException from the Integer conversion. No IsNodoGeograficoCodiceNull method
        ''' is declared in this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NodoGeograficoCodice() As Integer
            Get
                Return CType(Me(Me.tableVellelioNodiGeografici.NodoGeograficoCodiceColumn),Integer)
            End Get
            Set
                Me(Me.tableVellelioNodiGeografici.NodoGeograficoCodiceColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like NodoGeograficoCodice, this getter has no null wrapper. A DBNull Descrizione throws
        ''' InvalidCastException directly, and a caller that must handle it can test Me.IsNull on
        ''' DescrizioneColumn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione() As String
            Get
                Return CType(Me(Me.tableVellelioNodiGeografici.DescrizioneColumn),String)
            End Get
            Set
                Me(Me.tableVellelioNodiGeografici.DescrizioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same contract as __AutoNodo on the other row classes, with the error message naming
        ''' VellelioNodiGeografici.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVellelioNodiGeografici.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'VellelioNodiGeografici' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioNodiGeografici.__AutoNodoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only rowguid and __AutoNodo get null helpers in this class. The two columns read without
        ''' a Try/Catch have none.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableVellelioNodiGeografici.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            ' Clears rowguid to DBNull. From then on the rowguid getter throws
            ' StrongTypingException until a Guid is assigned.
            Me(Me.tableVellelioNodiGeografici.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            ' Returns True when __AutoNodo is DBNull, which lets callers avoid the
            ' StrongTypingException raised by the getter.
            Return Me.IsNull(Me.tableVellelioNodiGeografici.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            ' Stores DBNull through the indexer, so an AllowDBNull of False on this column would
            ' reject the call.
            Me(Me.tableVellelioNodiGeografici.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class VellelioNodoGeograficoLocaleRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed reference to the owning table, set once in the constructor below and read by all
        ''' three accessors.
        ''' </summary>
        Private tableVellelioNodoGeograficoLocale As VellelioNodoGeograficoLocaleDataTable
        
        ''' <summary>
        ''' Same construction path as the other row classes: base setup through the DataRowBuilder
        ''' first, then the cast of Me.Table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast throws InvalidCastException if the row's table is not a
            ' VellelioNodoGeograficoLocaleDataTable.
            Me.tableVellelioNodoGeograficoLocale = CType(Me.Table,VellelioNodoGeograficoLocaleDataTable)
        End Sub
        
        ''' <summary>
        ''' This class declares no IsXNull or SetXNull methods, and none of its getters has a
        ''' Try/Catch. A DBNull cell in any of its three columns fails with the plain
        ''' InvalidCastException from its CType.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Chiave() As Integer
            Get
                Return CType(Me(Me.tableVellelioNodoGeograficoLocale.ChiaveColumn),Integer)
            End Get
            Set
                Me(Me.tableVellelioNodoGeograficoLocale.ChiaveColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read and written as an Integer through NodoLocaleCodiceColumn, with no null handling of
        ''' its own.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NodoLocaleCodice() As Integer
            Get
                Return CType(Me(Me.tableVellelioNodoGeograficoLocale.NodoLocaleCodiceColumn),Integer)
            End Get
            Set
                Me(Me.tableVellelioNodoGeograficoLocale.NodoLocaleCodiceColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Converts the stored cell to Boolean. A DBNull cell fails the conversion with
        ''' InvalidCastException, because no default value is substituted here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Replica() As Boolean
            Get
                Return CType(Me(Me.tableVellelioNodoGeograficoLocale.ReplicaColumn),Boolean)
            End Get
            Set
                Me(Me.tableVellelioNodoGeograficoLocale.ReplicaColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class VellelioPackagesBinaryRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed reference to the owning table, set in the constructor below and used by every
        ''' accessor.
        ''' </summary>
        Private tableVellelioPackagesBinary As VellelioPackagesBinaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast throws InvalidCastException for any table that is not a
            ' VellelioPackagesBinaryDataTable, so this row type works only inside that table.
            Me.tableVellelioPackagesBinary = CType(Me.Table,VellelioPackagesBinaryDataTable)
        End Sub
        
        ''' <summary>
        ''' Guid getter with the same wrapping as in VellelioNodiGeograficiRow, except that the
        ''' message names VellelioPackagesBinary. The guard is IsrowguidNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinary.rowguidColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'VellelioPackagesBinary' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinary.rowguidColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Utilizzo, Package and Versione are read without a Try/Catch and have no null helpers
        ''' here. A DBNull in any of them throws InvalidCastException straight from the cast.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Utilizzo() As String
            Get
                Return CType(Me(Me.tableVellelioPackagesBinary.UtilizzoColumn),String)
            End Get
            Set
                Me(Me.tableVellelioPackagesBinary.UtilizzoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read and written as a String through PackageColumn, with the same unwrapped failure on
        ''' DBNull as Utilizzo.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Package() As String
            Get
                Return CType(Me(Me.tableVellelioPackagesBinary.PackageColumn),String)
            End Get
            Set
                Me(Me.tableVellelioPackagesBinary.PackageColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Versione is kept as a String. This code does no parsing or comparison of it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Versione() As String
            Get
                Return CType(Me(Me.tableVellelioPackagesBinary.VersioneColumn),String)
            End Get
            Set
                Me(Me.tableVellelioPackagesBinary.VersioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The two creation columns and the two modification columns follow the pattern of
        ''' VellelioFilesBinaryRow: a wrapped getter, a plain setter, and an Is/Set null pair
        ''' further down.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinary.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'VellelioPackagesBinary' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinary.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading a DBNull DataCreazione raises StrongTypingException, while IsDataCreazioneNull
        ''' reports the same state without throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinary.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'VellelioPackagesBinary' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinary.DataCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same contract as UtenteCreazione. The value is not filled from any other member of this
        ''' class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinary.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'VellelioPackagesBinary' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinary.UtenteModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Throws StrongTypingException while the cell is DBNull, and IsDataModificaNull is the
        ''' guard.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinary.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'VellelioPackagesBinary' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinary.DataModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer column with the same null contract as __AutoNodo on the other row classes, with
        ''' the message naming VellelioPackagesBinary.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinary.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'VellelioPackagesBinary' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinary.__AutoNodoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Checks rowguid with DataRow.IsNull, which does not throw on DBNull, unlike the rowguid
        ''' getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableVellelioPackagesBinary.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            ' After this call, IsrowguidNull returns True and reading rowguid throws until a Guid
            ' is assigned.
            Me(Me.tableVellelioPackagesBinary.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True exactly when the UtenteCreazione getter would throw for a DBNull cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioPackagesBinary.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            ' Clears the creation user. The setter cannot do this because it only accepts a
            ' String.
            Me(Me.tableVellelioPackagesBinary.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioPackagesBinary.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            ' Clears DataCreazione, which the Date setter cannot express.
            Me(Me.tableVellelioPackagesBinary.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioPackagesBinary.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            ' Clears UtenteModifica through the indexer, with the usual row state change and
            ' column change events.
            Me(Me.tableVellelioPackagesBinary.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            ' Returns True exactly when the DataModifica getter would throw for a DBNull cell.
            Return Me.IsNull(Me.tableVellelioPackagesBinary.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableVellelioPackagesBinary.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            ' Returns True while __AutoNodo is DBNull, the only case in which its getter throws
            ' StrongTypingException.
            Return Me.IsNull(Me.tableVellelioPackagesBinary.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            ' Stores DBNull in __AutoNodo. A column with AllowDBNull set to False rejects this
            ' with NoNullAllowedException.
            Me(Me.tableVellelioPackagesBinary.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VellelioPackagesBinaryDettaglioRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Friend constructor taking a DataRowBuilder, like the other row classes. Its typed table
        ''' field is assigned here after base construction, because Me.Table is only set by
        ''' MyBase.New.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast fails with InvalidCastException unless the row's table is a
            ' VellelioPackagesBinaryDettaglioDataTable.
            Me.tableVellelioPackagesBinaryDettaglio = CType(Me.Table,VellelioPackagesBinaryDettaglioDataTable)
        End Sub
        
        ''' <summary>
        ''' The only wrapped getter in this class: a DBNull rowguid becomes StrongTypingException
        ''' naming VellelioPackagesBinaryDettaglio.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinaryDettaglio.rowguidColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'VellelioPackagesBinaryDettaglio' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinaryDettaglio.rowguidColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' No Try/Catch and no null helper in this class, so a DBNull Utilizzo throws
        ''' InvalidCastException directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Utilizzo() As String
            Get
                Return CType(Me(Me.tableVellelioPackagesBinaryDettaglio.UtilizzoColumn),String)
            End Get
            Set
                Me(Me.tableVellelioPackagesBinaryDettaglio.UtilizzoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same handling as Utilizzo: a DBNull Package throws InvalidCastException directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Package() As String
            Get
                Return CType(Me(Me.tableVellelioPackagesBinaryDettaglio.PackageColumn),String)
            End Get
            Set
                Me(Me.tableVellelioPackagesBinaryDettaglio.PackageColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nome is read as a String with no null wrapper, so DBNull fails at the cast.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nome() As String
            Get
                Return CType(Me(Me.tableVellelioPackagesBinaryDettaglio.NomeColumn),String)
            End Get
            Set
                Me(Me.tableVellelioPackagesBinaryDettaglio.NomeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the cell cast to a Byte array. A DBNull cell fails with InvalidCastException,
        ''' because this property has no Try/Catch and no IsDatiNull helper, so a caller that allows
        ''' empty data can test Me.IsNull on DatiColumn first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dati() As Byte()
            Get
                Return CType(Me(Me.tableVellelioPackagesBinaryDettaglio.DatiColumn),Byte())
            End Get
            Set
                Me(Me.tableVellelioPackagesBinaryDettaglio.DatiColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
