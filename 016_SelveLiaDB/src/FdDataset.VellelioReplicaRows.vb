Option Strict Off
Option Explicit On

Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VellelioReplicaRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Each property reads and writes one column through the DataRow indexer. It passes the
        ''' DataColumn object held by the table instead of a column name, so no name lookup happens
        ''' per access. IstanzaDiPubblicazione has no Try block, so it fails differently from the
        ''' guarded properties further down.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IstanzaDiPubblicazione() As String
            Get
                ' This read has no DBNull guard. If the column holds DBNull, the cast throws a
                ' bare InvalidCastException instead of a StrongTypingException, so callers must
                ' make sure the column is filled before reading it.
                Return CType(Me(Me.tableVellelioReplica.IstanzaDiPubblicazioneColumn),String)
            End Get
            Set
                ' Writing through the indexer outside BeginEdit applies at once to the current
                ' version and marks an Unchanged row as Modified. If the column has a MaxLength, a
                ' longer string is rejected with ArgumentException.
                Me(Me.tableVellelioReplica.IstanzaDiPubblicazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is the same unguarded shape as IstanzaDiPubblicazione: a String view of the
        ''' IstanzaDiDistribuzione column, and cast failures are not rewrapped.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IstanzaDiDistribuzione() As String
            Get
                ' On DBNull this cast throws a plain InvalidCastException. The inherited IsNull,
                ' given this same column object, lets a caller test the value first.
                Return CType(Me(Me.tableVellelioReplica.IstanzaDiDistribuzioneColumn),String)
            End Get
            Set
                ' Assigning raises the table's ColumnChanging event before the value is stored and
                ' ColumnChanged after it. A handler attached to the table can reject the write by
                ' throwing.
                Me(Me.tableVellelioReplica.IstanzaDiDistribuzioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataBasePubblicazione follows the unguarded pattern: reads pass the stored value
        ''' straight to the String cast.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataBasePubblicazione() As String
            Get
                ' On a row whose RowState is Deleted, the indexer throws
                ' DeletedRowInaccessibleException before this cast runs. The old value can still
                ' be read through the base indexer with DataRowVersion.Original.
                Return CType(Me(Me.tableVellelioReplica.DataBasePubblicazioneColumn),String)
            End Get
            Set
                ' Outside an edit, this write turns an Unchanged row into Modified. RejectChanges
                ' on the row puts the earlier value back, and AcceptChanges makes the new value
                ' the original.
                Me(Me.tableVellelioReplica.DataBasePubblicazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' SnapshotUtenteNome is a plain String accessor with no null guard, like the
        ''' SnapshotUtentePassword property after it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SnapshotUtenteNome() As String
            Get
                ' The value comes back as stored: nothing beyond the String cast is applied.
                Return CType(Me(Me.tableVellelioReplica.SnapshotUtenteNomeColumn),String)
            End Get
            Set
                Me(Me.tableVellelioReplica.SnapshotUtenteNomeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' SnapshotUtentePassword is an ordinary String column of the row, and neither accessor
        ''' transforms the value in either direction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SnapshotUtentePassword() As String
            Get
                ' DBNull gives an unwrapped InvalidCastException here, as with the other unguarded
                ' strings.
                Return CType(Me(Me.tableVellelioReplica.SnapshotUtentePasswordColumn),String)
            End Get
            Set
                Me(Me.tableVellelioReplica.SnapshotUtentePasswordColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' SottoscrittoriGruppoNome is an unguarded String accessor over its column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SottoscrittoriGruppoNome() As String
            Get
                Return CType(Me(Me.tableVellelioReplica.SottoscrittoriGruppoNomeColumn),String)
            End Get
            Set
                Me(Me.tableVellelioReplica.SottoscrittoriGruppoNomeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' In this class, each property that wraps its read in Try/Catch has an IsXNull and
        ''' SetXNull pair further down. FiltroPubblicazione is the first of them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FiltroPubblicazione() As String
            Get
                Try 
                    ' CType from DBNull to String throws InvalidCastException, and the catch below
                    ' turns that into a StrongTypingException naming the column. Call
                    ' IsFiltroPubblicazioneNull first when the value may be absent.
                    Return CType(Me(Me.tableVellelioReplica.FiltroPubblicazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The InvalidCastException is passed on as the inner exception, so the
                    ' underlying cause stays visible to whoever catches this.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FiltroPubblicazione' nella tabella 'VellelioReplica' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                ' To clear the column, SetFiltroPubblicazioneNull stores DBNull explicitly. This
                ' setter stores whatever string it is given.
                Me(Me.tableVellelioReplica.FiltroPubblicazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' FunzioniElenco follows the guarded pattern: an absent value surfaces as
        ''' StrongTypingException, and IsFunzioniElencoNull answers the same question without
        ''' throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FunzioniElenco() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplica.FunzioniElencoColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The message is in Italian. It names the column and the table and states that
                    ' the value is DBNull.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FunzioniElenco' nella tabella 'VellelioReplica' è DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplica.FunzioniElencoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' UtenteNome is guarded. Check IsUtenteNomeNull before reading when the row may lack a
        ''' value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteNome() As String
            Get
                Try 
                    ' Only InvalidCastException is caught. Any other exception from the indexer,
                    ' such as the one for a deleted row, reaches the caller unchanged.
                    Return CType(Me(Me.tableVellelioReplica.UtenteNomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteNome' nella tabella 'VellelioReplica' è DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplica.UtenteNomeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' UtentePassword is a String column like SnapshotUtentePassword, but this one is guarded
        ''' and can be cleared with SetUtentePasswordNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtentePassword() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplica.UtentePasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtentePassword' nella tabella 'VellelioReplica' è DBNull.",  _
                            e)
                End Try
            End Get
            Set
                ' The string is stored as given; the accessors neither encode nor decode it.
                Me(Me.tableVellelioReplica.UtentePasswordColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Autenticazione returns to the unguarded pattern: there is no Try block and no
        ''' translation of DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Autenticazione() As String
            Get
                ' A DBNull here is reported as InvalidCastException, not StrongTypingException, so
                ' a caller that catches only the latter will not see it.
                Return CType(Me(Me.tableVellelioReplica.AutenticazioneColumn),String)
            End Get
            Set
                Me(Me.tableVellelioReplica.AutenticazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' TipoDiPubblicazione is exposed as free text. Nothing here limits which strings are
        ''' accepted beyond what the column itself enforces.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipoDiPubblicazione() As String
            Get
                Return CType(Me(Me.tableVellelioReplica.TipoDiPubblicazioneColumn),String)
            End Get
            Set
                Me(Me.tableVellelioReplica.TipoDiPubblicazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a Boolean view of EseguiSincronizzazionePianificata with no Try block around the
        ''' read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EseguiSincronizzazionePianificata() As Boolean
            Get
                ' A DBNull here makes the Boolean cast throw an unwrapped InvalidCastException; it
                ' never reads as False.
                Return CType(Me(Me.tableVellelioReplica.EseguiSincronizzazionePianificataColumn),Boolean)
            End Get
            Set
                ' The Boolean is boxed into the column, so ColumnChanging handlers receive it as
                ' an Object proposed value.
                Me(Me.tableVellelioReplica.EseguiSincronizzazionePianificataColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' UtenteCreazione and the three properties after it all use the guarded pattern, each with
        ''' its own IsXNull and SetXNull below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplica.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The literal is split with & and a line continuation only to keep lines
                    ' short. The constant parts are joined at compile time into one message.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'VellelioReplica' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplica.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataCreazione is a Date, so a caller never receives Nothing. Absence shows up only as
        ''' the exception from this getter or through IsDataCreazioneNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    ' Date is a value type, so an absent value cannot come back as a default date.
                    ' The cast from DBNull fails and is reported as StrongTypingException below.
                    Return CType(Me(Me.tableVellelioReplica.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'VellelioReplica' è DBNull.",  _
                            e)
                End Try
            End Get
            Set
                ' The Date is stored as given. How the column treats its Kind depends on the
                ' column's DateTimeMode, which is set on the table, not here.
                Me(Me.tableVellelioReplica.DataCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' UtenteModifica mirrors UtenteCreazione: a guarded String with its own clear method.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplica.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'VellelioReplica' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplica.UtenteModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataModifica mirrors DataCreazione, including the exception when the value is absent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplica.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'VellelioReplica' è DBNull.",  _
                            e)
                End Try
            End Get
            Set
                ' Outside an edit, each write to this or any other column fires its own
                ' ColumnChanged event and takes effect immediately.
                Me(Me.tableVellelioReplica.DataModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' __AutoNodo is an Integer column, used by its name as it stands, and the getter throws
        ''' when the value is absent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    ' An absent Integer never reads as 0; it throws instead. Use Is__AutoNodoNull
                    ' to tell absent from zero.
                    Return CType(Me(Me.tableVellelioReplica.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' This literal fits on one line, so there is no & split, but the message
                    ' follows the same Italian template as the others.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'VellelioReplica' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplica.__AutoNodoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsrowguidNull and SetrowguidNull act on the table's rowguid column. Like every IsXNull
        ''' here, it calls the inherited IsNull with the column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            ' DataRow.IsNull checks the default row version, so inside an edit it reports the
            ' proposed value, not the committed one.
            Return Me.IsNull(Me.tableVellelioReplica.rowguidColumn)
        End Function
        
        ''' <summary>
        ''' SetrowguidNull writes DBNull through the indexer, so it fires ColumnChanging and
        ''' ColumnChanged and marks an Unchanged row as Modified, just like a value write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            ' Convert.DBNull is the marker IsrowguidNull tests for. If the column does not allow
            ' nulls, this write is rejected.
            Me(Me.tableVellelioReplica.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' IsDescrizioneNull reports whether Descrizione holds DBNull in the row's default version.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplica.DescrizioneColumn)
        End Function
        
        ''' <summary>
        ''' SetDescrizioneNull is a plain indexer write, so the column's AllowDBNull and ReadOnly
        ''' settings apply to it as to any other write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDescrizioneNull()
            ' Clears the description with the same DBNull marker that IsDescrizioneNull tests.
            Me(Me.tableVellelioReplica.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Call IsFiltroPubblicazioneNull before reading FiltroPubblicazione when the value may be
        ''' absent. After SetFiltroPubblicazioneNull it returns True and the property read throws.
        ''' After an empty string is written it returns False and the read gives the empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFiltroPubblicazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplica.FiltroPubblicazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFiltroPubblicazioneNull()
            ' After this call, reading FiltroPubblicazione throws StrongTypingException until a
            ' string is written again.
            Me(Me.tableVellelioReplica.FiltroPubblicazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' This is the null test for FunzioniElenco: True means the getter would throw
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFunzioniElencoNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplica.FunzioniElencoColumn)
        End Function
        
        ''' <summary>
        ''' SetFunzioniElencoNull clears FunzioniElenco to DBNull. A later write of any string makes
        ''' IsFunzioniElencoNull return False again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFunzioniElencoNull()
            Me(Me.tableVellelioReplica.FunzioniElencoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' IsUtenteNomeNull is the test for UtenteNome. It lets callers branch without triggering
        ''' the getter's StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteNomeNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplica.UtenteNomeColumn)
        End Function
        
        ''' <summary>
        ''' SetUtenteNomeNull stores DBNull in UtenteNome. The row's change state and events follow
        ''' the same rules as any other write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteNomeNull()
            Me(Me.tableVellelioReplica.UtenteNomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' IsUtentePasswordNull tests UtentePassword for DBNull in the default row version.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtentePasswordNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplica.UtentePasswordColumn)
        End Function
        
        ''' <summary>
        ''' SetUtentePasswordNull clears UtentePassword; afterwards its getter throws until a string
        ''' is written again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtentePasswordNull()
            Me(Me.tableVellelioReplica.UtentePasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' IsUtenteCreazioneNull is the test for UtenteCreazione that the guarded getter relies on
        ''' callers to use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplica.UtenteCreazioneColumn)
        End Function
        
        ''' <summary>
        ''' SetUtenteCreazioneNull stores DBNull in UtenteCreazione, which IsUtenteCreazioneNull
        ''' then reports as True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteCreazioneNull()
            Me(Me.tableVellelioReplica.UtenteCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' IsDataCreazioneNull lets callers avoid the exception from DataCreazione. No minimum or
        ''' default Date is ever substituted for DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplica.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataCreazioneNull()
            ' After this call, DataCreazione throws on read instead of returning a default date;
            ' writing a Date restores it.
            Me(Me.tableVellelioReplica.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' IsUtenteModificaNull is the test for UtenteModifica, paired with SetUtenteModificaNull
        ''' below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUtenteModificaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplica.UtenteModificaColumn)
        End Function
        
        ''' <summary>
        ''' SetUtenteModificaNull stores DBNull in UtenteModifica through the indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUtenteModificaNull()
            Me(Me.tableVellelioReplica.UtenteModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Inside an edit, IsDataModificaNull sees the proposed value. For example, with
        ''' DataModifica at DBNull, calling BeginEdit and then setting a date makes it return False
        ''' before EndEdit, and CancelEdit brings back True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDataModificaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplica.DataModificaColumn)
        End Function
        
        ''' <summary>
        ''' SetDataModificaNull clears DataModifica; afterwards the DataModifica getter throws until
        ''' a Date is written.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDataModificaNull()
            Me(Me.tableVellelioReplica.DataModificaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Is__AutoNodoNull tells absent from 0 for __AutoNodo. A row holding 0 gives False here
        ''' and 0 from the property, while a cleared row gives True here and the property throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is__AutoNodoNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplica.__AutoNodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set__AutoNodoNull()
            ' Clearing makes __AutoNodo throw on read, which keeps zero and absent distinct.
            Me(Me.tableVellelioReplica.__AutoNodoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VellelioReplicaDettaglioRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Assigned in the constructor and not reassigned in this class. Every column lookup below
        ''' goes through it.
        ''' </summary>
        Private tableVellelioReplicaDettaglio As VellelioReplicaDettaglioDataTable
        
        ''' <summary>
        ''' Rows come into being only through a DataRowBuilder inside this assembly, hence Friend.
        ''' Callers obtain new rows from the table, as with any DataRow, rather than with New.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor must run first, because Me.Table is only available after the
            ' DataRowBuilder has attached the row to its table.
            MyBase.New(rb)
            ' The cast binds this row to its typed table once, so every accessor below can reach
            ' its column objects directly. It fails with InvalidCastException if the builder
            ' belongs to a table of another type.
            Me.tableVellelioReplicaDettaglio = CType(Me.Table,VellelioReplicaDettaglioDataTable)
        End Sub
        
        ''' <summary>
        ''' rowguid is a Guid column with a guarded getter: an absent value throws
        ''' StrongTypingException, and IsrowguidNull below tests for it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rowguid() As System.Guid
            Get
                Try 
                    ' Guid is a value type, so an absent rowguid cannot come back as Guid.Empty.
                    ' The cast from DBNull throws and is rewrapped below.
                    Return CType(Me(Me.tableVellelioReplicaDettaglio.rowguidColumn),System.Guid)
                Catch e As Global.System.InvalidCastException
                    ' This message names VellelioReplicaDettaglio, which keeps it apart from
                    ' errors on the same-named columns of VellelioReplicaRow.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'rowguid' nella tabella 'VellelioReplicaDettaglio' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                ' The setter does not generate a Guid. For example, writing Guid.Empty stores
                ' Guid.Empty, and IsrowguidNull then returns False.
                Me(Me.tableVellelioReplicaDettaglio.rowguidColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pubblicazione is an unguarded String column of the detail table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pubblicazione() As String
            Get
                ' Unguarded read: a DBNull here surfaces as a bare InvalidCastException, not a
                ' StrongTypingException.
                Return CType(Me(Me.tableVellelioReplicaDettaglio.PubblicazioneColumn),String)
            End Get
            Set
                Me(Me.tableVellelioReplicaDettaglio.PubblicazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' TabellaNome is another unguarded String, and a failed read is a plain
        ''' InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TabellaNome() As String
            Get
                Return CType(Me(Me.tableVellelioReplicaDettaglio.TabellaNomeColumn),String)
            End Get
            Set
                Me(Me.tableVellelioReplicaDettaglio.TabellaNomeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sequenza is the detail's Integer column, guarded and paired with IsSequenzaNull and
        ''' SetSequenzaNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sequenza() As Integer
            Get
                Try 
                    ' A row without Sequenza throws here instead of reading as 0. Code that orders
                    ' details by this value must check IsSequenzaNull first.
                    Return CType(Me(Me.tableVellelioReplicaDettaglio.SequenzaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sequenza' nella tabella 'VellelioReplicaDettaglio' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                ' Writing any Integer, including 0 or a negative number, makes IsSequenzaNull
                ' return False. This setter checks no range.
                Me(Me.tableVellelioReplicaDettaglio.SequenzaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' DirezioneDiSincronizzazione accepts any string here; only the column's own settings
        ''' limit what a write can store.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DirezioneDiSincronizzazione() As String
            Get
                ' Unguarded read like Pubblicazione: DBNull gives a plain InvalidCastException.
                Return CType(Me(Me.tableVellelioReplicaDettaglio.DirezioneDiSincronizzazioneColumn),String)
            End Get
            Set
                Me(Me.tableVellelioReplicaDettaglio.DirezioneDiSincronizzazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' FiltroTabella is guarded, and its absent state is distinct from an empty filter string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FiltroTabella() As String
            Get
                Try 
                    ' A DBNull filter throws StrongTypingException. Test IsFiltroTabellaNull to
                    ' handle an absent filter separately from an empty string.
                    Return CType(Me(Me.tableVellelioReplicaDettaglio.FiltroTabellaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FiltroTabella' nella tabella 'VellelioReplicaDettaglio' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaDettaglio.FiltroTabellaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The four properties from here repeat the guarded pattern of the same-named
        ''' VellelioReplicaRow properties, against this table's columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteCreazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaDettaglio.UtenteCreazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteCreazione' nella tabella 'VellelioReplicaDettaglio'"& _ 
                            " è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaDettaglio.UtenteCreazioneColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' As in VellelioReplicaRow, this Date property has no placeholder value: an absent value
        ''' throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaDettaglio.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'VellelioReplicaDettaglio' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaDettaglio.DataCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UtenteModifica() As String
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaDettaglio.UtenteModificaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteModifica' nella tabella 'VellelioReplicaDettaglio' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaDettaglio.UtenteModificaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DataModifica() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVellelioReplicaDettaglio.DataModificaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataModifica' nella tabella 'VellelioReplicaDettaglio' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaDettaglio.DataModificaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' __AutoNodo here behaves like the same-named property of VellelioReplicaRow but reads
        ''' this table's column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property __AutoNodo() As Integer
            Get
                Try 
                    ' A stored 0 returns 0; DBNull takes the catch path.
                    Return CType(Me(Me.tableVellelioReplicaDettaglio.__AutoNodoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna '__AutoNodo' nella tabella 'VellelioReplicaDettaglio' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableVellelioReplicaDettaglio.__AutoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsrowguidNull() As Boolean
            ' Use this before reading rowguid, whose getter throws on DBNull.
            Return Me.IsNull(Me.tableVellelioReplicaDettaglio.rowguidColumn)
        End Function
        
        ''' <summary>
        ''' SetrowguidNull stores DBNull in rowguid; afterwards the rowguid getter throws until a
        ''' Guid is written.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetrowguidNull()
            Me(Me.tableVellelioReplicaDettaglio.rowguidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSequenzaNull() As Boolean
            ' Tells an absent Sequenza apart from 0, which the Integer getter alone cannot
            ' express.
            Return Me.IsNull(Me.tableVellelioReplicaDettaglio.SequenzaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSequenzaNull()
            ' Clearing Sequenza makes its getter throw until a number is written again.
            Me(Me.tableVellelioReplicaDettaglio.SequenzaColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' IsFiltroTabellaNull returns True for DBNull. An empty string counts as a present value
        ''' and returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFiltroTabellaNull() As Boolean
            Return Me.IsNull(Me.tableVellelioReplicaDettaglio.FiltroTabellaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFiltroTabellaNull()
            ' Stores DBNull, not an empty string. IsFiltroTabellaNull reports True only for this
            ' state.
            Me(Me.tableVellelioReplicaDettaglio.FiltroTabellaColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
