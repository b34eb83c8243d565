' Strongly typed row wrappers for the Utenti, UtentiDettaglio and UtentiDettaglioStatus tables,
' nested in the FdDataset DataSet. Each row class keeps a reference to its typed owning table and
' reads and writes fields through that table's column objects using the base DataRow indexer,
' converting the stored Object to Guid, String, Integer or Date. Getters of columns that may hold
' DBNull wrap the cast and turn an InvalidCastException into a StrongTypingException that names
' the column and the table, so callers should test the matching Is...Null function before reading.
' The Set...Null methods store DBNull.Value, which the value-typed property setters cannot accept.
Option Strict Off
Option Explicit On

Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UtentiRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed owning table whose column objects every accessor below uses as indexer keys. It
        ''' must refer to the UtentiDataTable that holds this row before any property or null helper
        ''' is called, otherwise each member fails with a null reference.
        ''' </summary>
        Private tableUtenti As UtentiDataTable
        
        ''' <summary>
        ''' The DebuggerNonUserCode attribute on this member and every member below makes the
        ''' debugger step over the accessor, so a failing cast surfaces at the caller's line.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As System.Guid
            Get
                ' The Try is needed because a DBNull cell cannot be cast to Guid. Without the
                ' Catch, the caller would get a bare InvalidCastException and no hint about which
                ' column was empty.
                Try 
                    ' Reads by DataColumn object rather than by name, so the lookup does not
                    ' depend on the column's string name. It returns the current version of the
                    ' value.
                    Return CType(Me(Me.tableUtenti.rowguidColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    ' The original cast failure is kept as the inner exception. For example, a
                    ' freshly added row whose rowguid was never set and has no default throws
                    ' here, and IsrowguidNull would have returned True.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'Utenti' è DBNull.", e)
                End Try
            End Get
            Set
                ' Assignment goes through the DataRow indexer, so the column's type check and the
                ' table's change tracking and events apply. A Guid can never be DBNull, so
                ' clearing the column needs SetrowguidNull.
                Me(Me.tableUtenti.rowguidColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' There is no Try and no Is/Set null pair for this column. A DBNull here would surface as
        ''' the raw cast failure from CType rather than as a StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Utente() As String
            Get
                ' Under Option Strict Off, CType on an Object uses the runtime conversion, so the
                ' stored value is returned as a String only when it converts.
                Return CType(Me(Me.tableUtenti.UtenteColumn),String)
            End Get
            Set
                ' The setter performs no length or emptiness check; any limits come from the
                ' DataColumn definition in the owning table.
                Me(Me.tableUtenti.UtenteColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Utente, Status has no null helpers and no Try, so reading it assumes the column
        ''' always holds a value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status() As String
            Get
                Return CType(Me(Me.tableUtenti.StatusColumn),String)
            End Get
            Set
                Me(Me.tableUtenti.StatusColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Audit field for the creating user. It is nullable, so read it only after
        ''' IsUtenteCreazioneNull returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                ' A String cast of DBNull ends up in the Catch below. That is what lets
                ' IsUtenteCreazioneNull and this getter agree on what counts as empty.
                Try 
                    Return CType(Me(Me.tableUtenti.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'Utenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtenti.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Creation timestamp. The Date type cannot represent DBNull, so an empty cell is reported
        ''' by the exception path and by IsDataCreazioneNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    ' When the cell holds a Date the cast unboxes it directly. DBNull raises
                    ' InvalidCastException, which is rewrapped below.
                    Return CType(Me(Me.tableUtenti.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'Utenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtenti.DataCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Audit field for the last modifying user, read and cleared the same way as
        ''' UtenteCreazione.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtenti.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'Utenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtenti.UtenteModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last modification timestamp. Writing it does not update UtenteModifica; the two fields
        ''' are independent cells.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUtenti.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'Utenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtenti.DataModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer column with nullable storage. A caller that needs a default for an empty cell
        ''' must test Is__AutoNodoNull first, since the getter never returns 0 for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUtenti.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'Utenti' è DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning an Integer always stores a non-null value; to return the cell to
                ' empty, call Set__AutoNodoNull.
                Me(Me.tableUtenti.__AutoNodoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Null test for rowguid. It uses DataRow.IsNull with the column object and avoids the
        ''' exception thrown by the getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            ' Returns True both for a never-assigned cell without a default and after
            ' SetrowguidNull.
            Return Me.IsNull(Me.tableUtenti.rowguidColumn)
        End Function
        
        ''' <summary>
        ''' Clears rowguid. The value-typed property cannot express this, so the null helpers are
        ''' the pair to use for empty values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            ' Stores DBNull.Value through the indexer. If the column disallows nulls, the
            ' DataColumn rejects the assignment instead of storing it.
            Me(Me.tableUtenti.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Pairs with the UtenteCreazione getter: for a row where this returns True, reading the
        ''' property throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableUtenti.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            ' After this call IsUtenteCreazioneNull returns True and the getter throws until a new
            ' String is assigned.
            Me(Me.tableUtenti.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Check before reading DataCreazione to avoid the exception path when a row has no
        ''' creation date yet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableUtenti.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            ' Sets the creation date back to DBNull so that the next read of DataCreazione goes
            ' through the Catch.
            Me(Me.tableUtenti.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the modifying user; it is independent of IsDataModificaNull because each
        ''' checks its own cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableUtenti.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            ' Clears only the modifying user; DataModifica keeps whatever it holds.
            Me(Me.tableUtenti.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            ' Returns whether the modification timestamp cell holds DBNull.
            Return Me.IsNull(Me.tableUtenti.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            ' Stores DBNull in DataModifica, which makes IsDataModificaNull return True.
            Me(Me.tableUtenti.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            ' Lets callers distinguish an empty __AutoNodo from a stored value of zero, which the
            ' Integer property alone cannot do.
            Return Me.IsNull(Me.tableUtenti.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            ' Resets __AutoNodo to DBNull; a later assignment through the property replaces it
            ' with an Integer again.
            Me(Me.tableUtenti.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class UtentiDettaglioRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed owning table that the constructor assigns once; every accessor in this class reads
        ''' its column objects.
        ''' </summary>
        Private tableUtentiDettaglio As UtentiDettaglioDataTable
        
        ''' <summary>
        ''' Friend constructor: rows reach callers through the owning table's row creation, which
        ''' supplies the DataRowBuilder, not through outside instantiation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor must run first, because it attaches the row to its table and
            ' makes Me.Table available to the next step.
            MyBase.New(rb)
            ' Caches the owning table in its typed form. If the row belongs to a table of another
            ' type, this cast fails and no row is created.
            Me.tableUtentiDettaglio = CType(Me.Table,UtentiDettaglioDataTable)
        End Sub
        
        ''' <summary>
        ''' Same DBNull handling as the Utenti rowguid, but the error message names UtentiDettaglio.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableUtentiDettaglio.rowguidColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'UtentiDettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtentiDettaglio.rowguidColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Utente in Utenti, this has no null helpers, so the column is read as if it always
        ''' holds a value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Utente() As String
            Get
                Return CType(Me(Me.tableUtentiDettaglio.UtenteColumn),String)
            End Get
            Set
                Me(Me.tableUtentiDettaglio.UtenteColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Progressivo has no Try: a DBNull here fails with the raw cast error. The class offers no
        ''' IsProgressivoNull to test first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Progressivo() As Integer
            Get
                ' An Integer cast of the stored value; under Option Strict Off a convertible value
                ' such as a numeric String would also be converted at run time.
                Return CType(Me(Me.tableUtentiDettaglio.ProgressivoColumn),Integer)
            End Get
            Set
                Me(Me.tableUtentiDettaglio.ProgressivoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable Integer column. Read it only when IsSequenzaNull is False, because an empty
        ''' cell throws rather than returning 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sequenza() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUtentiDettaglio.SequenzaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sequenza' nella tabella 'UtentiDettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtentiDettaglio.SequenzaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Record type discriminator with no null helpers; a DBNull surfaces as the plain cast
        ''' failure.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DettaglioTipoRecord() As String
            Get
                Return CType(Me(Me.tableUtentiDettaglio.DettaglioTipoRecordColumn),String)
            End Get
            Set
                Me(Me.tableUtentiDettaglio.DettaglioTipoRecordColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Payload value of the detail row. It may be empty, so test IsDatoNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dato() As String
            Get
                Try 
                    ' A successful String cast returns the stored text unchanged; DBNull lands in
                    ' the Catch.
                    Return CType(Me(Me.tableUtentiDettaglio.DatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Dato' nella tabella 'UtentiDettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtentiDettaglio.DatoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free-text notes. An empty cell is DBNull, not an empty String, and reading it throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtentiDettaglio.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'UtentiDettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtentiDettaglio.NoteColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Status has no Try and no null pair here either, so reading it assumes a value is
        ''' present.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status() As String
            Get
                Return CType(Me(Me.tableUtentiDettaglio.StatusColumn),String)
            End Get
            Set
                Me(Me.tableUtentiDettaglio.StatusColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Detail-row audit field, following the same null contract as the matching Utenti
        ''' property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtentiDettaglio.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'UtentiDettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtentiDettaglio.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Creation timestamp of the detail row. Its DBNull state is reported only by
        ''' IsDataCreazioneNull or by the exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUtentiDettaglio.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'UtentiDettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtentiDettaglio.DataCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Modifying user of the detail row; clearing it uses SetUtenteModificaNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtentiDettaglio.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'UtentiDettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtentiDettaglio.UtenteModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Modification timestamp of the detail row; assigning a Date overwrites any DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUtentiDettaglio.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'UtentiDettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtentiDettaglio.DataModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same contract as __AutoNodo on Utenti: the Integer getter throws for DBNull rather than
        ''' returning a default.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUtentiDettaglio.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'UtentiDettaglio' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtentiDettaglio.__AutoNodoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tests the detail row's rowguid cell and avoids the StrongTypingException raised by the
        ''' getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            Return Me.IsNull(Me.tableUtentiDettaglio.rowguidColumn)
        End Function
        
        ''' <summary>
        ''' Clears the detail row's rowguid cell to DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            Me(Me.tableUtentiDettaglio.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' For example, a row with Sequenza empty returns True here; the Sequenza getter on the
        ''' same row throws StrongTypingException with the cast failure as its inner exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSequenzaNull() As Boolean
            Return Me.IsNull(Me.tableUtentiDettaglio.SequenzaColumn)
        End Function
        
        ''' <summary>
        ''' Resets Sequenza to DBNull; an Integer cannot be used for this through the property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSequenzaNull()
            Me(Me.tableUtentiDettaglio.SequenzaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests whether Dato holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDatoNull() As Boolean
            Return Me.IsNull(Me.tableUtentiDettaglio.DatoColumn)
        End Function
        
        ''' <summary>
        ''' Clears Dato, so that IsDatoNull returns True afterwards.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDatoNull()
            Me(Me.tableUtentiDettaglio.DatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests whether Note holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tableUtentiDettaglio.NoteColumn)
        End Function
        
        ''' <summary>
        ''' Clears Note; assigning an empty String through the property would instead store a
        ''' non-null value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNoteNull()
            Me(Me.tableUtentiDettaglio.NoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the creating user on a detail row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableUtentiDettaglio.UtenteCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tableUtentiDettaglio.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the creation timestamp on a detail row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableUtentiDettaglio.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableUtentiDettaglio.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the modifying user on a detail row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableUtentiDettaglio.UtenteModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableUtentiDettaglio.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for the modification timestamp on a detail row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableUtentiDettaglio.DataModificaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableUtentiDettaglio.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for __AutoNodo on a detail row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableUtentiDettaglio.__AutoNodoColumn)
        End Function
        
        ''' <summary>
        ''' Clears __AutoNodo on a detail row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            Me(Me.tableUtentiDettaglio.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class UtentiDettaglioStatusRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Created only through the owning table's row creation path, like the other row classes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Stores the typed table for the accessors below. This cast must succeed, otherwise
            ' the row cannot be built.
            Me.tableUtentiDettaglioStatus = CType(Me.Table,UtentiDettaglioStatusDataTable)
        End Sub
        
        ''' <summary>
        ''' Guid key read with the same DBNull-to-StrongTypingException conversion as the other
        ''' tables.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableUtentiDettaglioStatus.rowguidColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'UtentiDettaglioStatus' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtentiDettaglioStatus.rowguidColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' No null handling: this column is read as always present.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status() As String
            Get
                Return CType(Me(Me.tableUtentiDettaglioStatus.StatusColumn),String)
            End Get
            Set
                Me(Me.tableUtentiDettaglioStatus.StatusColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable Integer; the catch below rewrites a DBNull cast failure.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sequenza() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUtentiDettaglioStatus.SequenzaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The message literal is split with the concatenation operator, but it is
                    ' joined into one String, so the text matches the pattern used by the other
                    ' getters.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sequenza' nella tabella 'UtentiDettaglioStatus' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableUtentiDettaglioStatus.SequenzaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Description text. It may be DBNull, and in that case reading throws
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtentiDettaglioStatus.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' Same split-literal pattern: the two parts join into one message naming the
                    ' column and the table.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'UtentiDettaglioStatus' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUtentiDettaglioStatus.DescrizioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Creating user for a status row. Its getter follows the same Try/Catch contract.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableUtentiDettaglioStatus.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The inner exception keeps the cast failure for diagnosis, while the outer
                    ' message names the UtentiDettaglioStatus table.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'UtentiDettaglioStatus' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                ' Writes through the indexer, so the column's constraints and change notifications
                ' apply as with the other setters.
                Me(Me.tableUtentiDettaglioStatus.UtenteCreazioneColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
