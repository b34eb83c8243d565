''' <summary>
''' Wraps an FdDataset.vwMenuUIClassiDataTable in an FdView so its table, current row and columns
''' can be used with their typed forms, and adds a schema class of literal view and column names.
''' The typed table is upcast for the base constructor and downcast again by the shadowing Table and
''' Row properties. Every column property and string getter reads through that property, so a table
''' of the typed class must be assigned before use.
''' </summary>
Public Class FdvwMenuUIClassi
    Inherits Vellelio.Data.FdView

    ''' <summary>
    ''' Supplies no table to the base.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The CType only selects the base overload taking DataTable; the same instance is passed on.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.vwMenuUIClassiDataTable)
        MyBase.New(CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Also passes dataBase to the base constructor.
    ''' </summary>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.vwMenuUIClassiDataTable)
        MyBase.New(dataBase, CType(Table, System.Data.DataTable))
    End Sub
    ''' <summary>
    ''' Shadows the base Table; calls made through an FdView reference get the base version, and
    ''' subclasses may override this one.
    ''' </summary>
    Public Overridable Shadows Property Table As FdDataset.vwMenuUIClassiDataTable
        Get
            ' Nothing passes through the cast unchanged; a table of another class throws
            ' InvalidCastException.
            Return CType(MyBase.Table, FdDataset.vwMenuUIClassiDataTable)
        End Get
        Set(ByVal Value As FdDataset.vwMenuUIClassiDataTable)
            ' Keeps the table only in the base, so there is no second copy to fall out of step.
            MyBase.Table = Value
        End Set
    End Property
    ''' <summary>
    ''' Dereferences Me.Table every time, so it throws NullReferenceException until a table is set.
    ''' </summary>
    Public ReadOnly Property ClasseColumn As System.Data.DataColumn
        Get
            Return Me.Table.ClasseColumn
        End Get
    End Property
    Public ReadOnly Property TipoBaseColumn As System.Data.DataColumn
        Get
            Return Me.Table.TipoBaseColumn
        End Get
    End Property
    Public ReadOnly Property ProprietaColumn As System.Data.DataColumn
        Get
            Return Me.Table.ProprietaColumn
        End Get
    End Property
    Public ReadOnly Property ImmagineToolBoxColumn As System.Data.DataColumn
        Get
            Return Me.Table.ImmagineToolBoxColumn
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
    ''' Downcasts the base's current row with the same rules as Table.
    ''' </summary>
    Public Shadows ReadOnly Property Row As FdDataset.vwMenuUIClassiRow
        Get
            Return CType(MyBase.Row, FdDataset.vwMenuUIClassiRow)
        End Get
    End Property
    ''' <summary>
    ''' Each getter hands its typed column to the inherited GetInString, which alone decides the
    ''' returned text.
    ''' </summary>
    Public Overloads Function GetClasseInString() As String
        Return Me.GetInString(Me.Table.ClasseColumn)
    End Function
    Public Overloads Function GetTipoBaseInString() As String
        Return Me.GetInString(Me.Table.TipoBaseColumn)
    End Function
    Public Overloads Function GetProprietaInString() As String
        Return Me.GetInString(Me.Table.ProprietaColumn)
    End Function
    ''' <summary>
    ''' ImmagineToolBox is read through GetInString like the other columns; nothing here treats it
    ''' differently.
    ''' </summary>
    Public Overloads Function GetImmagineToolBoxInString() As String
        Return Me.GetInString(Me.Table.ImmagineToolBoxColumn)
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
''' Literal names only; they must be kept in step with FdDataset by hand.
''' </summary>
Public Class FdvwMenuUIClassiSchema
    Public Shared Function GetTableName() As String
        Return "vwMenuUIClassi"
    End Function
    ''' <summary>
    ''' Each function drops the Column suffix from its property name; for example, TipoBaseColumn
    ''' corresponds to "TipoBase".
    ''' </summary>
    Public Shared Function GetClasseColumnName() As String
        Return "Classe"
    End Function
    Public Shared Function GetTipoBaseColumnName() As String
        Return "TipoBase"
    End Function
    Public Shared Function GetProprietaColumnName() As String
        Return "Proprieta"
    End Function
    Public Shared Function GetImmagineToolBoxColumnName() As String
        Return "ImmagineToolBox"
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
