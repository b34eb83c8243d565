''' <summary>
''' Gives typed access to an FdDataset.vwUtentiDettaglioStatusDataTable through FdView, and adds a
''' schema class that returns its names as literals. The typed table is handed to the base as a
''' DataTable and cast back whenever Table or Row is read. Column properties and string getters all
''' read through Me.Table, so they need a table of the typed class assigned first.
''' </summary>
Public Class FdvwUtentiDettaglioStatus
    Inherits Vellelio.Data.FdView

    ''' <summary>
    ''' Passes no table to the base.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The upcast only selects the base overload; the same object is stored.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.vwUtentiDettaglioStatusDataTable)
        MyBase.New(CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Also forwards dataBase to the base.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.vwUtentiDettaglioStatusDataTable)
        MyBase.New(dataBase, CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Shadows the base member; callers holding an FdView reference get the untyped base Table.
    ''' </summary>
    Public Overridable Shadows Property Table As FdDataset.vwUtentiDettaglioStatusDataTable
        Get
            ' Nothing passes through; a table of another class throws InvalidCastException.
            Return CType(MyBase.Table, FdDataset.vwUtentiDettaglioStatusDataTable)
        End Get
        Set(ByVal Value As FdDataset.vwUtentiDettaglioStatusDataTable)
            ' The base is the only holder of the table, so both views of it stay the same object.
            MyBase.Table = Value
        End Set
    End Property
    ''' <summary>
    ''' Re-read from Me.Table on every call; throws NullReferenceException with no table.
    ''' </summary>
    Public ReadOnly Property StatusColumn As System.Data.DataColumn
        Get
            Return Me.Table.StatusColumn
        End Get
    End Property
    Public ReadOnly Property SequenzaColumn As System.Data.DataColumn
        Get
            Return Me.Table.SequenzaColumn
        End Get
    End Property
    Public ReadOnly Property DescrizioneColumn As System.Data.DataColumn
        Get
            Return Me.Table.DescrizioneColumn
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
    ''' Downcasts the base's current row by the same rules as Table.
    ''' </summary>
    Public Shadows ReadOnly Property Row As FdDataset.vwUtentiDettaglioStatusRow
        Get
            Return CType(MyBase.Row, FdDataset.vwUtentiDettaglioStatusRow)
        End Get
    End Property
    ''' <summary>
    ''' Each getter delegates to the inherited GetInString with one typed column; for example,
    ''' GetDescrizioneInString() equals GetInString(DescrizioneColumn).
    ''' </summary>
    Public Overloads Function GetStatusInString() As String
        Return Me.GetInString(Me.Table.StatusColumn)
    End Function
    Public Overloads Function GetSequenzaInString() As String
        Return Me.GetInString(Me.Table.SequenzaColumn)
    End Function
    Public Overloads Function GetDescrizioneInString() As String
        Return Me.GetInString(Me.Table.DescrizioneColumn)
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
''' Plain literals, kept in step with FdDataset by hand.
''' </summary>
Public Class FdvwUtentiDettaglioStatusSchema
    Public Shared Function GetTableName() As String
        Return "vwUtentiDettaglioStatus"
    End Function
    ''' <summary>
    ''' "Status" and "Sequenza" are the same names returned by the vwUtentiDettaglio schema.
    ''' </summary>
    Public Shared Function GetStatusColumnName() As String
        Return "Status"
    End Function
    Public Shared Function GetSequenzaColumnName() As String
        Return "Sequenza"
    End Function
    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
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
