''' <summary>
''' Wraps an FdDataset.vwUtentiDettaglioDataTable in an FdView so its eleven columns, its table and
''' its current row can be reached with their typed forms. A schema class returns the same view and
''' column names as literal strings. The typed table is upcast for the base constructors, and the
''' shadowing Table and Row properties downcast the base's values on each read. All column
''' properties and Get...InString methods read through Me.Table, so a table of the typed class must
''' be assigned before any of them runs.
''' </summary>
Public Class FdvwUtentiDettaglio
    Inherits Vellelio.Data.FdView

    ''' <summary>
    ''' Passes no table to the base; until one is available, every column member here fails.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The CType only picks the DataTable overload of the base constructor; the caller's typed
    ''' table is what the base keeps.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.vwUtentiDettaglioDataTable)
        MyBase.New(CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Also forwards dataBase to the base constructor.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.vwUtentiDettaglioDataTable)
        MyBase.New(dataBase, CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Shadows the base Table, so a reference typed as FdView reads the base property. Overridable
    ''' lets a subclass supply its own typed Table.
    ''' </summary>
    Public Overridable Shadows Property Table As FdDataset.vwUtentiDettaglioDataTable
        Get
            ' A null base table gives Nothing; a DataTable of any other class makes CType throw
            ' InvalidCastException.
            Return CType(MyBase.Table, FdDataset.vwUtentiDettaglioDataTable)
        End Get
        Set(ByVal Value As FdDataset.vwUtentiDettaglioDataTable)
            ' Stores through the base so that the base and this class share one table.
            MyBase.Table = Value
        End Set
    End Property
    ''' <summary>
    ''' Each column property is evaluated against the current Me.Table, so it follows reassignment
    ''' and throws NullReferenceException when Table is Nothing.
    ''' </summary>
    Public ReadOnly Property UtenteColumn As System.Data.DataColumn
        Get
            Return Me.Table.UtenteColumn
        End Get
    End Property
    Public ReadOnly Property ProgressivoColumn As System.Data.DataColumn
        Get
            Return Me.Table.ProgressivoColumn
        End Get
    End Property
    Public ReadOnly Property SequenzaColumn As System.Data.DataColumn
        Get
            Return Me.Table.SequenzaColumn
        End Get
    End Property
    ''' <summary>
    ''' DettaglioTipoRecord and Status share their names with the keys of the
    ''' vwUtentiDettaglioTipoRecord and vwUtentiDettaglioStatus views.
    ''' </summary>
    Public ReadOnly Property DettaglioTipoRecordColumn As System.Data.DataColumn
        Get
            Return Me.Table.DettaglioTipoRecordColumn
        End Get
    End Property
    Public ReadOnly Property DatoColumn As System.Data.DataColumn
        Get
            Return Me.Table.DatoColumn
        End Get
    End Property
    Public ReadOnly Property NoteColumn As System.Data.DataColumn
        Get
            Return Me.Table.NoteColumn
        End Get
    End Property
    Public ReadOnly Property StatusColumn As System.Data.DataColumn
        Get
            Return Me.Table.StatusColumn
        End Get
    End Property
    Public ReadOnly Property UtenteCreazioneColumn As System.Data.DataColumn
        Get
            Return Me.Table.UtenteCreazioneColumn
        End Get
    End Property
    Public ReadOnly Property DataCreazioneColumn As System.Data.DataColumn
        Get
            Return Me.Table.DataCreazioneColumn
        End Get
    End Property
    Public ReadOnly Property UtenteModificaColumn As System.Data.DataColumn
        Get
            Return Me.Table.UtenteModificaColumn
        End Get
    End Property
    Public ReadOnly Property DataModificaColumn As System.Data.DataColumn
        Get
            Return Me.Table.DataModificaColumn
        End Get
    End Property
    ''' <summary>
    ''' Casts the base's current row with the same null and mismatch rules as Table.
    ''' </summary>
    Public Shadows ReadOnly Property Row As FdDataset.vwUtentiDettaglioRow
        Get
            Return CType(MyBase.Row, FdDataset.vwUtentiDettaglioRow)
        End Get
    End Property
    ''' <summary>
    ''' Every getter passes one typed column to the inherited GetInString, so the text for null or
    ''' non-string values is whatever the base returns; for example, GetDatoInString() equals
    ''' GetInString(DatoColumn).
    ''' </summary>
    Public Overloads Function GetUtenteInString() As String
        Return Me.GetInString(Me.Table.UtenteColumn)
    End Function
    Public Overloads Function GetProgressivoInString() As String
        Return Me.GetInString(Me.Table.ProgressivoColumn)
    End Function
    Public Overloads Function GetSequenzaInString() As String
        Return Me.GetInString(Me.Table.SequenzaColumn)
    End Function
    Public Overloads Function GetDettaglioTipoRecordInString() As String
        Return Me.GetInString(Me.Table.DettaglioTipoRecordColumn)
    End Function
    Public Overloads Function GetDatoInString() As String
        Return Me.GetInString(Me.Table.DatoColumn)
    End Function
    Public Overloads Function GetNoteInString() As String
        Return Me.GetInString(Me.Table.NoteColumn)
    End Function
    Public Overloads Function GetStatusInString() As String
        Return Me.GetInString(Me.Table.StatusColumn)
    End Function
    Public Overloads Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
    End Function
    Public Overloads Function GetDataCreazioneInString() As String
        Return Me.GetInString(Me.Table.DataCreazioneColumn)
    End Function
    Public Overloads Function GetUtenteModificaInString() As String
        Return Me.GetInString(Me.Table.UtenteModificaColumn)
    End Function
    Public Overloads Function GetDataModificaInString() As String
        Return Me.GetInString(Me.Table.DataModificaColumn)
    End Function
End Class
''' <summary>
''' Fixed literals not derived from the typed table; they stay valid only while FdDataset keeps the
''' same names.
''' </summary>
Public Class FdvwUtentiDettaglioSchema
    Public Shared Function GetTableName() As String
        Return "vwUtentiDettaglio"
    End Function
    ''' <summary>
    ''' Each function returns the property name without Column; for example, SequenzaColumn
    ''' corresponds to "Sequenza".
    ''' </summary>
    Public Shared Function GetUtenteColumnName() As String
        Return "Utente"
    End Function
    Public Shared Function GetProgressivoColumnName() As String
        Return "Progressivo"
    End Function
    Public Shared Function GetSequenzaColumnName() As String
        Return "Sequenza"
    End Function
    Public Shared Function GetDettaglioTipoRecordColumnName() As String
        Return "DettaglioTipoRecord"
    End Function
    Public Shared Function GetDatoColumnName() As String
        Return "Dato"
    End Function
    Public Shared Function GetNoteColumnName() As String
        Return "Note"
    End Function
    Public Shared Function GetStatusColumnName() As String
        Return "Status"
    End Function
    Public Shared Function GetUtenteCreazioneColumnName() As String
        Return "UtenteCreazione"
    End Function
    Public Shared Function GetDataCreazioneColumnName() As String
        Return "DataCreazione"
    End Function
    Public Shared Function GetUtenteModificaColumnName() As String
        Return "UtenteModifica"
    End Function
    Public Shared Function GetDataModificaColumnName() As String
        Return "DataModifica"
    End Function
End Class
