''' <summary>
''' Exposes an FdDataset.vwUtentiDataTable through FdView with typed Table, Row and column
''' accessors, plus a schema class of literal names. The typed table goes to the base as a DataTable
''' and is cast back whenever Table or Row is read. Every column property and string getter depends
''' on that cast and on a table having been assigned.
''' </summary>
Public Class FdvwUtenti
    Inherits Vellelio.Data.FdView

    ''' <summary>
    ''' Gives the base no table.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The upcast only selects the base overload; no copy is made.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.vwUtentiDataTable)
        MyBase.New(CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Also passes dataBase to the base.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.vwUtentiDataTable)
        MyBase.New(dataBase, CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Shadows the base Table; FdView-typed callers get the base version instead.
    ''' </summary>
    Public Overridable Shadows Property Table As FdDataset.vwUtentiDataTable
        Get
            ' Returns Nothing for no table and throws InvalidCastException for a table of another
            ' class.
            Return CType(MyBase.Table, FdDataset.vwUtentiDataTable)
        End Get
        Set(ByVal Value As FdDataset.vwUtentiDataTable)
            MyBase.Table = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads Me.Table each time, so it throws NullReferenceException while no table is set.
    ''' </summary>
    Public ReadOnly Property UtenteColumn As System.Data.DataColumn
        Get
            Return Me.Table.UtenteColumn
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
    ''' Typed cast of the base's current row, with the same rules as Table.
    ''' </summary>
    Public Shadows ReadOnly Property Row As FdDataset.vwUtentiRow
        Get
            Return CType(MyBase.Row, FdDataset.vwUtentiRow)
        End Get
    End Property
    ''' <summary>
    ''' Each getter forwards its typed column to the inherited GetInString.
    ''' </summary>
    Public Overloads Function GetUtenteInString() As String
        Return Me.GetInString(Me.Table.UtenteColumn)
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
''' Literal names; they must be edited by hand if FdDataset changes.
''' </summary>
Public Class FdvwUtentiSchema
    Public Shared Function GetTableName() As String
        Return "vwUtenti"
    End Function
    ''' <summary>
    ''' "Utente" and "Status" also appear in the vwUtentiDettaglio schema, and "Status" also appears
    ''' in the vwUtentiDettaglioStatus schema.
    ''' </summary>
    Public Shared Function GetUtenteColumnName() As String
        Return "Utente"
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
