' Wraps a vwCalendarioDataTable in the FdView base so that callers get the table, its row and its
' columns as their typed vwCalendario types instead of the base types. The constructors pass the
' table, and optionally an FdDataBase, straight to the base. The typed Table property has no
' storage of its own: it reads and writes MyBase.Table, so the base class and this class share one
' table. The column properties and the GetXInString helpers all read through Table, so they need a
' table to be set, and the helpers leave formatting to the inherited GetInString.
Imports Vellelio.Data

Public Class FdvwCalendario
    Inherits FdView

#Region "Costruttori"

    ''' <summary>
    ''' Calls only the base parameterless constructor; this class adds no state of its own.
    ''' </summary>
    Public Sub New()

        MyBase.New()

    End Sub

    ''' <summary>
    ''' Passes the typed table to the base constructor, without a database object.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.vwCalendarioDataTable)

        MyBase.New(Table)

    End Sub

    ''' <summary>
    ''' Does the same as the table-only form but also passes the FdDataBase, with the database first
    ''' and the table second.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDataBase, _
                   ByVal Table As FdDataset.vwCalendarioDataTable)

        MyBase.New(dataBase, Table)

    End Sub

#End Region

#Region "Proprietà ereditate dalla classe base"

    ''' <summary>
    ''' Typed front for the base Table, with no field behind it, so a value set here is the one the
    ''' base class sees.
    ''' </summary>
    Public Overridable Overloads Property Table() As FdDataset.vwCalendarioDataTable
        Get

            ' CType throws InvalidCastException if the base holds a table of another type, for
            ' instance one assigned through a base-typed reference; Nothing passes through as
            ' Nothing.
            Return CType(MyBase.Table, FdDataset.vwCalendarioDataTable)

        End Get
        Set(ByVal Value As FdDataset.vwCalendarioDataTable)

            ' Writes directly to the base property, so the next get returns this same table.
            MyBase.Table = Value

        End Set
    End Property

#End Region

#Region "Proprietà specifiche"

    ''' <summary>
    ''' Each column property below dereferences Table, so if no table is held they raise
    ''' NullReferenceException rather than returning Nothing.
    ''' </summary>
    Public ReadOnly Property CalendarioColumn() As DataColumn
        Get

            Return Table.CalendarioColumn

        End Get
    End Property
    Public ReadOnly Property NegozioColumn() As DataColumn
        Get

            Return Table.NegozioColumn

        End Get
    End Property
    ''' <summary>
    ''' Returns the column called Data; like its neighbours, the property's name is the column name
    ''' followed by Column, which here gives it the same name as the DataColumn type it returns.
    ''' </summary>
    Public ReadOnly Property DataColumn() As DataColumn
        Get

            Return Table.DataColumn

        End Get
    End Property
    ''' <summary>
    ''' E1 to E6, and U1 to U6 further down, are two runs of six numbered columns, each exposed the
    ''' same way as the others.
    ''' </summary>
    Public ReadOnly Property E1Column() As DataColumn
        Get

            Return Table.E1Column

        End Get
    End Property
    Public ReadOnly Property E2Column() As DataColumn
        Get

            Return Table.E2Column

        End Get
    End Property
    Public ReadOnly Property E3Column() As DataColumn
        Get

            Return Table.E3Column

        End Get
    End Property
    Public ReadOnly Property E4Column() As DataColumn
        Get

            Return Table.E4Column

        End Get
    End Property
    Public ReadOnly Property E5Column() As DataColumn
        Get

            Return Table.E5Column

        End Get
    End Property
    Public ReadOnly Property E6Column() As DataColumn
        Get

            Return Table.E6Column

        End Get
    End Property
    Public ReadOnly Property U1Column() As DataColumn
        Get

            Return Table.U1Column

        End Get
    End Property
    Public ReadOnly Property U2Column() As DataColumn
        Get

            Return Table.U2Column

        End Get
    End Property
    Public ReadOnly Property U3Column() As DataColumn
        Get

            Return Table.U3Column

        End Get
    End Property
    Public ReadOnly Property U4Column() As DataColumn
        Get

            Return Table.U4Column

        End Get
    End Property
    Public ReadOnly Property U5Column() As DataColumn
        Get

            Return Table.U5Column

        End Get
    End Property
    Public ReadOnly Property U6Column() As DataColumn
        Get

            Return Table.U6Column

        End Get
    End Property
    ''' <summary>
    ''' The creation and modification user and date columns close the list, in the same order as in
    ''' the other views.
    ''' </summary>
    Public ReadOnly Property UtenteCreazioneColumn() As DataColumn
        Get

            Return Table.UtenteCreazioneColumn

        End Get
    End Property
    Public ReadOnly Property DataCreazioneColumn() As DataColumn
        Get

            Return Table.DataCreazioneColumn

        End Get
    End Property
    Public ReadOnly Property UtenteModificaColumn() As DataColumn
        Get

            Return Table.UtenteModificaColumn

        End Get
    End Property
    Public ReadOnly Property DataModificaColumn() As DataColumn
        Get

            Return Table.DataModificaColumn

        End Get
    End Property

#End Region

#Region "Indexer"

    ''' <summary>
    ''' Casts whatever row the base exposes to the typed vwCalendario row; a row of another table
    ''' type raises InvalidCastException, and Nothing stays Nothing.
    ''' </summary>
    Public ReadOnly Property Row() As FdDataset.vwCalendarioRow
        Get

            Return CType(MyBase.Row, FdDataset.vwCalendarioRow)

        End Get
    End Property

#End Region

#Region "Funzioni di utilità"

    ''' <summary>
    ''' Each GetXInString helper reads its column from Table, passes that column to the inherited
    ''' GetInString and returns the result unchanged, so every helper also needs Table to be set.
    ''' </summary>
    Public Function GetCalendarioInString() As String

        Return GetInString(Table.CalendarioColumn)

    End Function
    Public Function GetNegozioInString() As String

        Return GetInString(Table.NegozioColumn)

    End Function
    ''' <summary>
    ''' This covers the Data column; its text is whatever GetInString produces for that column, and
    ''' nothing is formatted here.
    ''' </summary>
    Public Function GetDataInString() As String

        Return GetInString(Table.DataColumn)

    End Function
    Public Function GetE1InString() As String

        Return GetInString(Table.E1Column)

    End Function
    Public Function GetE2InString() As String

        Return GetInString(Table.E2Column)

    End Function
    Public Function GetE3InString() As String

        Return GetInString(Table.E3Column)

    End Function
    Public Function GetE4InString() As String

        Return GetInString(Table.E4Column)

    End Function
    Public Function GetE5InString() As String

        Return GetInString(Table.E5Column)

    End Function
    Public Function GetE6InString() As String

        Return GetInString(Table.E6Column)

    End Function
    Public Function GetU1InString() As String

        Return GetInString(Table.U1Column)

    End Function
    Public Function GetU2InString() As String

        Return GetInString(Table.U2Column)

    End Function
    Public Function GetU3InString() As String

        Return GetInString(Table.U3Column)

    End Function
    Public Function GetU4InString() As String

        Return GetInString(Table.U4Column)

    End Function
    Public Function GetU5InString() As String

        Return GetInString(Table.U5Column)

    End Function
    Public Function GetU6InString() As String

        Return GetInString(Table.U6Column)

    End Function
    Public Function GetUtenteCreazioneInString() As String

        Return GetInString(Table.UtenteCreazioneColumn)

    End Function
    Public Function GetDataCreazioneInString() As String

        Return GetInString(Table.DataCreazioneColumn)

    End Function
    Public Function GetUtenteModificaInString() As String

        Return GetInString(Table.UtenteModificaColumn)

    End Function
    Public Function GetDataModificaInString() As String

        Return GetInString(Table.DataModificaColumn)

    End Function

#End Region

End Class
