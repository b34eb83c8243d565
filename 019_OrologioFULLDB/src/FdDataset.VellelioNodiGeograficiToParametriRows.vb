' Defines typed DataRow classes for five tables of the FdDataset DataSet, one of which carries a
' binary Dati column. Each row class holds a reference to its owning typed table and reads or
' writes cells through that table's column objects rather than by column name. Getters cast the
' stored object to the property's type. For columns that may be empty, the cast sits inside
' Try/Catch so a DBNull cell raises StrongTypingException naming the column and table. Paired
' Is...Null and Set...Null methods let callers test a cell for DBNull before reading it, and clear
' it explicitly.
Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VellelioNodiGeograficiRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning typed table of this row. Every accessor below resolves its column through this
        ''' reference, so it must point at the row's VellelioNodiGeograficiDataTable before any
        ''' property or Is/Set...Null method is used.
        ''' </summary>
        Private tableVellelioNodiGeografici As VellelioNodiGeograficiDataTable
        
        ''' <summary>
        ''' Reads the __AutoNodo cell as Integer. A DBNull cell cannot be unboxed to Integer, and
        ''' the resulting InvalidCastException is rethrown as StrongTypingException. The
        ''' DebuggerNonUserCode attribute on this and the other accessors makes the debugger step
        ''' over them under Just My Code, so breakpoints placed inside may not stop.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVellelioNodiGeografici.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The original cast exception is passed as InnerException, so the underlying
                    ' failure stays visible while the message names the column and table that held
                    ' DBNull.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'VellelioNodiGeografici' è DBNull.", e)
                End Try
            End Get
            Set
                ' Writing through the DataRow indexer applies the column's type and constraint
                ' checks and records the change in the row's version tracking. An Integer cannot
                ' carry DBNull, so Set__AutoNodoNull is the way to empty this cell.
                Me(Me.tableVellelioNodiGeografici.__AutoNodoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Checks the rowguid cell for DBNull through DataRow.IsNull, using the cached column
        ''' object so no name lookup happens on each call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableVellelioNodiGeografici.rowguidColumn)
        End Function
        
        ''' <summary>
        ''' Convert.DBNull is the same singleton as DBNull.Value. Whether storing it is accepted
        ''' depends on the rowguid column's AllowDBNull setting in the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            Me(Me.tableVellelioNodiGeografici.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Call this before reading __AutoNodo when the cell may be empty. A True result means the
        ''' getter would throw StrongTypingException instead of returning a number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableVellelioNodiGeografici.__AutoNodoColumn)
        End Function
        
        ''' <summary>
        ''' Clears __AutoNodo by storing DBNull. After this call Is__AutoNodoNull returns True until
        ''' a new Integer is assigned through the property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            Me(Me.tableVellelioNodiGeografici.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class VellelioNodoGeograficoLocaleRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached owning table, assigned once in the constructor. Chiave, NodoLocaleCodice and
        ''' Replica use it to locate their columns.
        ''' </summary>
        Private tableVellelioNodoGeograficoLocale As VellelioNodoGeograficoLocaleDataTable
        
        ''' <summary>
        ''' Friend constructor taking a DataRowBuilder, the object DataTable passes when it builds
        ''' rows. Code outside the assembly therefore cannot create this row directly and obtains
        ''' rows from the typed table, for example through NewRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor must run first, because it attaches the row to its table and
            ' makes Me.Table available for the cast on the next line.
            MyBase.New(rb)
            ' Me.Table is typed as plain DataTable. The CType throws InvalidCastException if the
            ' row belongs to any other table type, so this class works only inside
            ' VellelioNodoGeograficoLocaleDataTable.
            Me.tableVellelioNodoGeograficoLocale = CType(Me.Table,VellelioNodoGeograficoLocaleDataTable)
        End Sub
        
        ''' <summary>
        ''' Chiave is unboxed directly with no Try/Catch and has no Is/Set...Null pair, so the code
        ''' treats the column as never empty. A DBNull cell would surface as a plain
        ''' InvalidCastException rather than StrongTypingException.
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
        ''' Same unguarded Integer pattern as Chiave. The value comes straight from the cell through
        ''' the cached column, and there is no DBNull check.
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
        ''' Boolean flag read with a direct cast and no null guard. As with the other two properties
        ''' of this row, an empty cell fails with InvalidCastException.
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
        ''' Owning typed table, set in the constructor and shared by every property and
        ''' Is/Set...Null method of this row. They use it to reach the header columns.
        ''' </summary>
        Private tableVellelioPackagesBinary As VellelioPackagesBinaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Fails with InvalidCastException unless the row's table is a
            ' VellelioPackagesBinaryDataTable, because every accessor depends on the typed column
            ' properties of that class.
            Me.tableVellelioPackagesBinary = CType(Me.Table,VellelioPackagesBinaryDataTable)
        End Sub
        
        ''' <summary>
        ''' Guid property guarded like the other nullable columns. When the cell holds DBNull, the
        ''' unboxing cast fails and the catch rethrows it as StrongTypingException, so test
        ''' IsrowguidNull first if the value may be absent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinary.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'VellelioPackagesBinary' è DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning a Guid boxes it into the cell. To empty the cell, SetrowguidNull is
                ' needed, because a Guid value can never be DBNull.
                Me(Me.tableVellelioPackagesBinary.rowguidColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Utilizzo, Package and Versione are read with a bare cast and have no Is/Set...Null
        ''' methods, so this row treats them as always filled. An empty cell makes the cast itself
        ''' throw.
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
        ''' Plain string accessor with no DBNull guard, read and written through the cached
        ''' PackageColumn.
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
        ''' Plain string accessor with no DBNull guard, following the same pattern as Package and
        ''' Utilizzo.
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
        ''' UtenteCreazione, DataCreazione, UtenteModifica and DataModifica are each wrapped in
        ''' Try/Catch and each has an Is/Set...Null pair. The code therefore expects these four
        ''' cells to be empty at times.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    ' For a string column, the cast of a DBNull cell is what raises the
                    ' InvalidCastException caught below.
                    Return CType(Me(Me.tableVellelioPackagesBinary.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'VellelioPackagesBinary' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinary.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Example: for a row whose DataCreazione cell holds DBNull, IsDataCreazioneNull returns
        ''' True. Reading DataCreazione then throws StrongTypingException, with the
        ''' InvalidCastException from the Date cast as its InnerException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinary.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'VellelioPackagesBinary' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                ' A Date value cannot represent DBNull, so this setter always stores a real date.
                ' Clearing the cell goes through SetDataCreazioneNull.
                Me(Me.tableVellelioPackagesBinary.DataCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guarded string getter for UtenteModifica. Check IsUtenteModificaNull first when the cell
        ''' may be empty, to avoid the StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinary.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'VellelioPackagesBinary' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinary.UtenteModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guarded Date getter. An empty DataModifica cell throws StrongTypingException instead of
        ''' returning a default date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinary.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'VellelioPackagesBinary' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinary.DataModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer __AutoNodo with the same guard as in the other row classes. A DBNull cell gives
        ''' StrongTypingException, and IsAutoNodo checking is done by Is__AutoNodoNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinary.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'VellelioPackagesBinary' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinary.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            ' Uses DataRow.IsNull with the cached column object. This test is the safe way to
            ' learn whether the rowguid getter would throw.
            Return Me.IsNull(Me.tableVellelioPackagesBinary.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            ' Stores DBNull in rowguid. The column's AllowDBNull setting decides whether the table
            ' accepts it.
            Me(Me.tableVellelioPackagesBinary.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            ' Returns True when UtenteCreazione is empty, which is exactly the case where its
            ' getter throws.
            Return Me.IsNull(Me.tableVellelioPackagesBinary.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            ' Empties UtenteCreazione. Assigning a string through the property would store that
            ' string rather than DBNull.
            Me(Me.tableVellelioPackagesBinary.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            ' Null test for DataCreazione, paired with its guarded getter.
            Return Me.IsNull(Me.tableVellelioPackagesBinary.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            ' Clears DataCreazione, since the Date-typed setter cannot do so.
            Me(Me.tableVellelioPackagesBinary.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            ' Null test for UtenteModifica, to be checked before reading the property.
            Return Me.IsNull(Me.tableVellelioPackagesBinary.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            ' Stores DBNull in UtenteModifica through the indexer, so row change tracking records
            ' it like any other edit.
            Me(Me.tableVellelioPackagesBinary.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            ' Returns True when DataModifica holds DBNull. In that case the property getter
            ' throws.
            Return Me.IsNull(Me.tableVellelioPackagesBinary.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            ' The only way in this class to empty DataModifica, because its setter takes a Date.
            Me(Me.tableVellelioPackagesBinary.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            ' Null test for __AutoNodo. A True result means reading the property throws
            ' StrongTypingException.
            Return Me.IsNull(Me.tableVellelioPackagesBinary.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            ' Empties __AutoNodo. Afterwards Is__AutoNodoNull returns True until an Integer is
            ' assigned.
            Me(Me.tableVellelioPackagesBinary.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class VellelioPackagesBinaryDettaglioRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning detail table, cached by the constructor. Every accessor of the detail row,
        ''' including the binary Dati column, goes through it.
        ''' </summary>
        Private tableVellelioPackagesBinaryDettaglio As VellelioPackagesBinaryDettaglioDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast ties this row to VellelioPackagesBinaryDettaglioDataTable. A row from any
            ' other table type fails here with InvalidCastException.
            Me.tableVellelioPackagesBinaryDettaglio = CType(Me.Table,VellelioPackagesBinaryDettaglioDataTable)
        End Sub
        
        ''' <summary>
        ''' Guarded Guid getter. A DBNull rowguid becomes StrongTypingException, so callers that may
        ''' meet an empty cell test IsrowguidNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinaryDettaglio.rowguidColumn),Global.System.Guid)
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
        ''' Utilizzo, Package and Nome are unguarded strings with no null helpers. The code treats
        ''' them as always present on a detail row.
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
        ''' Same bare-cast pattern as Utilizzo. An empty Package cell throws from the cast itself.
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
        ''' Unguarded string, read and written through the cached NomeColumn.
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
        ''' Dati holds the row's binary content as a Byte array. It is read with a direct cast, no
        ''' null guard and no Is/Set...Null pair, so an empty cell fails with InvalidCastException.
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
        
        ''' <summary>
        ''' Guarded like its counterpart on the header row. An empty UtenteCreazione raises
        ''' StrongTypingException naming the detail table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinaryDettaglio.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'VellelioPackagesBinaryDetta"& _ 
                            "glio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinaryDettaglio.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guarded Date getter. Test IsDataCreazioneNull before reading when the creation date may
        ''' be absent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinaryDettaglio.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'VellelioPackagesBinaryDettagli"& _ 
                            "o' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinaryDettaglio.DataCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guarded string getter. An empty UtenteModifica raises StrongTypingException rather than
        ''' returning Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinaryDettaglio.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'VellelioPackagesBinaryDettagl"& _ 
                            "io' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinaryDettaglio.UtenteModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guarded Date getter. An empty DataModifica raises StrongTypingException rather than a
        ''' default date.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinaryDettaglio.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'VellelioPackagesBinaryDettaglio"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinaryDettaglio.DataModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer __AutoNodo guarded by Try/Catch. Pair it with Is__AutoNodoNull when the value
        ''' may be missing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVellelioPackagesBinaryDettaglio.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'VellelioPackagesBinaryDettaglio' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioPackagesBinaryDettaglio.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            ' Null test for rowguid, using the cached column object.
            Return Me.IsNull(Me.tableVellelioPackagesBinaryDettaglio.rowguidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            ' Stores DBNull in rowguid, subject to the column's AllowDBNull setting.
            Me(Me.tableVellelioPackagesBinaryDettaglio.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            ' Returns True when UtenteCreazione is empty, the case in which its getter throws.
            Return Me.IsNull(Me.tableVellelioPackagesBinaryDettaglio.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            ' Empties UtenteCreazione with DBNull.
            Me(Me.tableVellelioPackagesBinaryDettaglio.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            ' Null test for DataCreazione.
            Return Me.IsNull(Me.tableVellelioPackagesBinaryDettaglio.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            ' Clears DataCreazione, which its Date setter cannot do.
            Me(Me.tableVellelioPackagesBinaryDettaglio.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            ' Null test for UtenteModifica.
            Return Me.IsNull(Me.tableVellelioPackagesBinaryDettaglio.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            ' Stores DBNull in UtenteModifica through the indexer, so the change is tracked like
            ' any edit.
            Me(Me.tableVellelioPackagesBinaryDettaglio.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            ' Null test for DataModifica, to be checked before calling the guarded getter.
            Return Me.IsNull(Me.tableVellelioPackagesBinaryDettaglio.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            ' Clears DataModifica, which its Date setter cannot do.
            Me(Me.tableVellelioPackagesBinaryDettaglio.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            ' Returns True when __AutoNodo is empty, meaning the property getter would throw.
            Return Me.IsNull(Me.tableVellelioPackagesBinaryDettaglio.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            ' Empties __AutoNodo. A later Integer assignment fills it again.
            Me(Me.tableVellelioPackagesBinaryDettaglio.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VellelioParametriRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor must run before the cast below, because it is what makes
            ' Me.Table refer to the owning table.
            MyBase.New(rb)
            ' This caches the typed table so the accessors below can reach its columns directly.
            ' The cast requires the row to belong to an VellelioParametriDataTable.
            Me.tableVellelioParametri = CType(Me.Table,VellelioParametriDataTable)
        End Sub
        
        ''' <summary>
        ''' Guid getter guarded against DBNull. An empty rowguid raises StrongTypingException naming
        ''' the VellelioParametri table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableVellelioParametri.rowguidColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'VellelioParametri' è DBNull.", e)
                End Try
            End Get
            Set
                ' Boxes the Guid into the cell through the cached column, passing through the
                ' DataRow indexer's type checks.
                Me(Me.tableVellelioParametri.rowguidColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Categoria is read with a bare string cast and no null guard, so an empty cell throws
        ''' from the cast. Together with Parametro it carries the row's text values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Categoria() As String
            Get
                Return CType(Me(Me.tableVellelioParametri.CategoriaColumn),String)
            End Get
            Set
                Me(Me.tableVellelioParametri.CategoriaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unguarded string accessor, read and written through the cached ParametroColumn in the
        ''' same way as Categoria.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Parametro() As String
            Get
                Return CType(Me(Me.tableVellelioParametri.ParametroColumn),String)
            End Get
            Set
                Me(Me.tableVellelioParametri.ParametroColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
