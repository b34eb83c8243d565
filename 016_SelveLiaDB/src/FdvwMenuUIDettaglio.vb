''' <summary>
''' Provides typed access to an FdDataset.vwMenuUIDettaglioDataTable through FdView, and pairs it
''' with a schema class returning literal view and column names. Constructors give the base the
''' typed table as a DataTable. The shadowing Table and Row properties cast the stored values back
''' on each read. Column properties and string getters all go through Me.Table, so they require a
''' table of the typed class to have been set.
''' </summary>
Public Class FdvwMenuUIDettaglio
    Inherits Vellelio.Data.FdView

    ''' <summary>
    ''' Passes no table to the base.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The upcast only chooses the base overload; the typed instance itself is what the base
    ''' stores.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.vwMenuUIDettaglioDataTable)
        MyBase.New(CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Also forwards dataBase to the base.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.vwMenuUIDettaglioDataTable)
        MyBase.New(dataBase, CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Shadows the base Table, so FdView-typed callers see the untyped base property. Overridable
    ''' allows subclasses to replace this one.
    ''' </summary>
    Public Overridable Shadows Property Table As FdDataset.vwMenuUIDettaglioDataTable
        Get
            ' CType yields Nothing for a missing table and throws InvalidCastException for a table
            ' of another class.
            Return CType(MyBase.Table, FdDataset.vwMenuUIDettaglioDataTable)
        End Get
        Set(ByVal Value As FdDataset.vwMenuUIDettaglioDataTable)
            ' Writes into the base, which remains the single holder of the table.
            MyBase.Table = Value
        End Set
    End Property
    ''' <summary>
    ''' Read from Me.Table on every call; throws NullReferenceException with no table set.
    ''' </summary>
    Public ReadOnly Property PannelloColumn As System.Data.DataColumn
        Get
            Return Me.Table.PannelloColumn
        End Get
    End Property
    Public ReadOnly Property ProgressivoColumn As System.Data.DataColumn
        Get
            Return Me.Table.ProgressivoColumn
        End Get
    End Property
    Public ReadOnly Property ClasseColumn As System.Data.DataColumn
        Get
            Return Me.Table.ClasseColumn
        End Get
    End Property
    Public ReadOnly Property ProprietaColumn As System.Data.DataColumn
        Get
            Return Me.Table.ProprietaColumn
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
    ''' Casts the base's current row to the typed row, with the same null and mismatch behaviour as
    ''' Table.
    ''' </summary>
    Public Shadows ReadOnly Property Row As FdDataset.vwMenuUIDettaglioRow
        Get
            Return CType(MyBase.Row, FdDataset.vwMenuUIDettaglioRow)
        End Get
    End Property
    ''' <summary>
    ''' Each getter delegates to the inherited GetInString with one typed column; for example,
    ''' GetClasseInString() equals GetInString(ClasseColumn).
    ''' </summary>
    Public Overloads Function GetPannelloInString() As String
        Return Me.GetInString(Me.Table.PannelloColumn)
    End Function
    Public Overloads Function GetProgressivoInString() As String
        Return Me.GetInString(Me.Table.ProgressivoColumn)
    End Function
    Public Overloads Function GetClasseInString() As String
        Return Me.GetInString(Me.Table.ClasseColumn)
    End Function
    Public Overloads Function GetProprietaInString() As String
        Return Me.GetInString(Me.Table.ProprietaColumn)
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
''' Plain literals with no run-time link to the typed table.
''' </summary>
Public Class FdvwMenuUIDettaglioSchema
    Public Shared Function GetTableName() As String
        Return "vwMenuUIDettaglio"
    End Function
    ''' <summary>
    ''' Each returns the property name without Column. "Pannello", "Classe" and "Proprieta" also
    ''' appear in the vwMenuUI or vwMenuUIClassi schemas.
    ''' </summary>
    Public Shared Function GetPannelloColumnName() As String
        Return "Pannello"
    End Function
    Public Shared Function GetProgressivoColumnName() As String
        Return "Progressivo"
    End Function
    Public Shared Function GetClasseColumnName() As String
        Return "Classe"
    End Function
    Public Shared Function GetProprietaColumnName() As String
        Return "Proprieta"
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
