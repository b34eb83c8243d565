''' <summary>
''' Exposes an FdDataset.vwMenuUIDataTable through FdView with typed Table, Row and column
''' accessors, plus a schema class that returns its view and column names as literals. Constructors
''' store the typed table in the base as a plain DataTable. The shadowing properties cast it back on
''' every read, so the base is the only place the table and row are kept. Column properties and
''' string getters all dereference Me.Table and therefore need a table of the typed class set first.
''' </summary>
Public Class FdvwMenuUI
    Inherits Vellelio.Data.FdView

    ''' <summary>
    ''' No table is passed to the base here; it must come from the base or a later Table assignment
    ''' before columns are read.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The upcast only chooses the DataTable overload of the base constructor; the object is
    ''' unchanged.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.vwMenuUIDataTable)
        MyBase.New(CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Also forwards dataBase to the base alongside the table.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.vwMenuUIDataTable)
        MyBase.New(dataBase, CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Shadows rather than overrides, so code typed as FdView reads the untyped base Table.
    ''' Subclasses can override this typed version.
    ''' </summary>
    Public Overridable Shadows Property Table As FdDataset.vwMenuUIDataTable
        Get
            ' Returns Nothing when the base has no table and throws InvalidCastException when it
            ' holds a different DataTable class.
            Return CType(MyBase.Table, FdDataset.vwMenuUIDataTable)
        End Get
        Set(ByVal Value As FdDataset.vwMenuUIDataTable)
            ' Assigning through the base keeps one shared table for both the base and this class.
            MyBase.Table = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads Me.Table on each call; with no table set this throws NullReferenceException.
    ''' </summary>
    Public ReadOnly Property PannelloColumn As System.Data.DataColumn
        Get
            Return Me.Table.PannelloColumn
        End Get
    End Property
    Public ReadOnly Property DescrizioneColumn As System.Data.DataColumn
        Get
            Return Me.Table.DescrizioneColumn
        End Get
    End Property
    Public ReadOnly Property ProprietaColumn As System.Data.DataColumn
        Get
            Return Me.Table.ProprietaColumn
        End Get
    End Property
    Public ReadOnly Property InModificaColumn As System.Data.DataColumn
        Get
            Return Me.Table.InModificaColumn
        End Get
    End Property
    Public ReadOnly Property StartupColumn As System.Data.DataColumn
        Get
            Return Me.Table.StartupColumn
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
    ''' Same cast pattern as Table, applied to the base's current row.
    ''' </summary>
    Public Shadows ReadOnly Property Row As FdDataset.vwMenuUIRow
        Get
            Return CType(MyBase.Row, FdDataset.vwMenuUIRow)
        End Get
    End Property
    ''' <summary>
    ''' Each getter forwards one typed column to the inherited GetInString; for example,
    ''' GetStartupInString() equals GetInString(StartupColumn).
    ''' </summary>
    Public Overloads Function GetPannelloInString() As String
        Return Me.GetInString(Me.Table.PannelloColumn)
    End Function
    Public Overloads Function GetDescrizioneInString() As String
        Return Me.GetInString(Me.Table.DescrizioneColumn)
    End Function
    Public Overloads Function GetProprietaInString() As String
        Return Me.GetInString(Me.Table.ProprietaColumn)
    End Function
    ''' <summary>
    ''' InModifica goes through the same base conversion as every other column here.
    ''' </summary>
    Public Overloads Function GetInModificaInString() As String
        Return Me.GetInString(Me.Table.InModificaColumn)
    End Function
    Public Overloads Function GetStartupInString() As String
        Return Me.GetInString(Me.Table.StartupColumn)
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
''' These strings are fixed literals, so renaming a column in FdDataset means editing the matching
''' function here as well.
''' </summary>
Public Class FdvwMenuUISchema
    Public Shared Function GetTableName() As String
        Return "vwMenuUI"
    End Function
    ''' <summary>
    ''' "Pannello" and "Proprieta" also appear in the vwMenuUIDettaglio schema, and "Proprieta" also
    ''' appears in the vwMenuUIClassi schema.
    ''' </summary>
    Public Shared Function GetPannelloColumnName() As String
        Return "Pannello"
    End Function
    ''' <summary>
    ''' Each function returns the property name without Column; for example, DescrizioneColumn
    ''' corresponds to "Descrizione".
    ''' </summary>
    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
    End Function
    Public Shared Function GetProprietaColumnName() As String
        Return "Proprieta"
    End Function
    Public Shared Function GetInModificaColumnName() As String
        Return "InModifica"
    End Function
    Public Shared Function GetStartupColumnName() As String
        Return "Startup"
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
