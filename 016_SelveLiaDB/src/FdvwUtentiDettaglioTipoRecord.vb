''' <summary>
''' Exposes an FdDataset.vwUtentiDettaglioTipoRecordDataTable through FdView with typed Table, Row
''' and column accessors, and pairs it with a schema class of literal names. Constructors upcast the
''' typed table for the base, and the shadowing properties downcast it on every read. All column
''' members go through Me.Table and need a table of the typed class set before use.
''' </summary>
Public Class FdvwUtentiDettaglioTipoRecord
    Inherits Vellelio.Data.FdView

    ''' <summary>
    ''' Supplies no table to the base.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The CType only picks the base overload; the instance passed is the caller's own.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.vwUtentiDettaglioTipoRecordDataTable)
        MyBase.New(CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Also passes dataBase to the base.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.vwUtentiDettaglioTipoRecordDataTable)
        MyBase.New(dataBase, CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Shadows the base Table; FdView-typed callers reach the base property, and subclasses may
    ''' override this one.
    ''' </summary>
    Public Overridable Shadows Property Table As FdDataset.vwUtentiDettaglioTipoRecordDataTable
        Get
            ' Returns Nothing for no table and throws InvalidCastException for a table of another
            ' class.
            Return CType(MyBase.Table, FdDataset.vwUtentiDettaglioTipoRecordDataTable)
        End Get
        Set(ByVal Value As FdDataset.vwUtentiDettaglioTipoRecordDataTable)
            MyBase.Table = Value
        End Set
    End Property
    ''' <summary>
    ''' Read from Me.Table each call; throws NullReferenceException when Table is Nothing.
    ''' </summary>
    Public ReadOnly Property DettaglioTipoRecordColumn As System.Data.DataColumn
        Get
            Return Me.Table.DettaglioTipoRecordColumn
        End Get
    End Property
    Public ReadOnly Property SequenzaColumn As System.Data.DataColumn
        Get
            Return Me.Table.SequenzaColumn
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
    ''' Typed cast of the base's current row, with the same rules as Table.
    ''' </summary>
    Public Shadows ReadOnly Property Row As FdDataset.vwUtentiDettaglioTipoRecordRow
        Get
            Return CType(MyBase.Row, FdDataset.vwUtentiDettaglioTipoRecordRow)
        End Get
    End Property
    ''' <summary>
    ''' Each getter forwards one typed column to the inherited GetInString.
    ''' </summary>
    Public Overloads Function GetDettaglioTipoRecordInString() As String
        Return Me.GetInString(Me.Table.DettaglioTipoRecordColumn)
    End Function
    Public Overloads Function GetSequenzaInString() As String
        Return Me.GetInString(Me.Table.SequenzaColumn)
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
''' Literal names with no run-time link to the typed table.
''' </summary>
Public Class FdvwUtentiDettaglioTipoRecordSchema
    Public Shared Function GetTableName() As String
        Return "vwUtentiDettaglioTipoRecord"
    End Function
    ''' <summary>
    ''' "DettaglioTipoRecord" and "Sequenza" match the names in the vwUtentiDettaglio schema.
    ''' </summary>
    Public Shared Function GetDettaglioTipoRecordColumnName() As String
        Return "DettaglioTipoRecord"
    End Function
    Public Shared Function GetSequenzaColumnName() As String
        Return "Sequenza"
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
