''' <summary>
''' Gives typed access to the MenuUIDettaglio table of FdDataset through the generic
''' Vellelio.Data.FdTable, and a companion class of literal table and column names. Every column
''' property and string helper goes through the shadowing Table property, so a
''' MenuUIDettaglioDataTable must be set before they are used. Its key has two parts, Pannello then
''' Progressivo, and every key-based call packs them in that order into a two-element object array
''' for the base class to use.
''' </summary>
Public Class FdMenuUIDettaglio
    Inherits Vellelio.Data.FdTable

    Public Sub New()
        ' If the base sets no table, Table returns Nothing and the column members below throw
        ' NullReferenceException.
        MyBase.New()
    End Sub
    Public Sub New(Table As FdDataset.MenuUIDettaglioDataTable)
        MyBase.New(Table)
    End Sub
    Public Sub New(dataBase As Vellelio.Data.FdDatabase, Table As FdDataset.MenuUIDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Shadows, not Overrides: code holding this object as Vellelio.Data.FdTable reads the untyped
    ''' base Table. The getter's DirectCast yields Nothing for no table and throws
    ''' InvalidCastException for a table of another type.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.MenuUIDettaglioDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.MenuUIDettaglioDataTable)
        End Get
        Set
            MyBase.Table = Value
        End Set
    End Property

    ''' <summary>
    ''' Read through Table on every call, so the columns always belong to whatever table is set at
    ''' that moment.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property PannelloColumn() As DataColumn
        Get
            Return Table.PannelloColumn
        End Get
    End Property

    Public ReadOnly Property ProgressivoColumn() As DataColumn
        Get
            Return Table.ProgressivoColumn
        End Get
    End Property

    Public ReadOnly Property ClasseColumn() As DataColumn
        Get
            Return Table.ClasseColumn
        End Get
    End Property

    Public ReadOnly Property ProprietaColumn() As DataColumn
        Get
            Return Table.ProprietaColumn
        End Get
    End Property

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

    ''' <summary>
    ''' __AutoNodo is passed through like any other column; its double-underscore name is repeated
    ''' literally in the schema class below.
    ''' </summary>
    Public ReadOnly Property __AutoNodoColumn() As DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property

    ''' <summary>
    ''' Nothing for no current row; InvalidCastException when the base row belongs to another table
    ''' type.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.MenuUIDettaglioRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.MenuUIDettaglioRow)
        End Get
    End Property

    ''' <summary>
    ''' Text conversion is done by the base SetByString and GetInString; these helpers only choose
    ''' the typed column.
    ''' </summary>
    Public Sub SetrowguidByString(strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return GetInString(Table.rowguidColumn)
    End Function
    Public Sub SetPannelloByString(strValue As String)
        SetByString(Table.PannelloColumn, strValue)
    End Sub
    Public Function GetPannelloInString() As String
        Return GetInString(Table.PannelloColumn)
    End Function
    Public Sub SetProgressivoByString(strValue As String)
        SetByString(Table.ProgressivoColumn, strValue)
    End Sub
    Public Function GetProgressivoInString() As String
        Return GetInString(Table.ProgressivoColumn)
    End Function
    Public Sub SetClasseByString(strValue As String)
        SetByString(Table.ClasseColumn, strValue)
    End Sub
    Public Function GetClasseInString() As String
        Return GetInString(Table.ClasseColumn)
    End Function
    Public Sub SetProprietaByString(strValue As String)
        SetByString(Table.ProprietaColumn, strValue)
    End Sub
    Public Function GetProprietaInString() As String
        Return GetInString(Table.ProprietaColumn)
    End Function
    Public Sub SetUtenteCreazioneByString(strValue As String)
        SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub
    Public Function GetUtenteCreazioneInString() As String
        Return GetInString(Table.UtenteCreazioneColumn)
    End Function
    Public Sub SetDataCreazioneByString(strValue As String)
        SetByString(Table.DataCreazioneColumn, strValue)
    End Sub
    Public Function GetDataCreazioneInString() As String
        Return GetInString(Table.DataCreazioneColumn)
    End Function
    Public Sub SetUtenteModificaByString(strValue As String)
        SetByString(Table.UtenteModificaColumn, strValue)
    End Sub
    Public Function GetUtenteModificaInString() As String
        Return GetInString(Table.UtenteModificaColumn)
    End Function
    Public Sub SetDataModificaByString(strValue As String)
        SetByString(Table.DataModificaColumn, strValue)
    End Sub
    Public Function GetDataModificaInString() As String
        Return GetInString(Table.DataModificaColumn)
    End Function
    Public Sub Set__AutoNodoByString(strValue As String)
        SetByString(Table.__AutoNodoColumn, strValue)
    End Sub
    Public Function Get__AutoNodoInString() As String
        Return GetInString(Table.__AutoNodoColumn)
    End Function
    ''' <summary>
    ''' Flags reach the base unchanged, defaulting to fillData False and onlyNOTNULLColumns True;
    ''' only the returned row is narrowed to MenuUIDettaglioRow.
    ''' </summary>
    Public Overloads Function [NewRow](Optional fillData As Boolean = False, Optional onlyNOTNULLColumns As Boolean = True) As FdDataset.MenuUIDettaglioRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.MenuUIDettaglioRow)
    End Function

    ''' <summary>
    ''' Example: Exists("P1", 3) builds {"P1", 3}, with 3 boxed as Integer, and the base receives
    ''' the parts in that order.
    ''' </summary>
    Public Overloads Function Exists(Pannello As String, Progressivo As Integer) As Boolean
        Return Exists(New Object() {Pannello, Progressivo})
    End Function

    ''' <summary>
    ''' Takes both parts as Object, for values read from a DataRow; nothing here checks their types
    ''' or order, so swapped arguments reach the base swapped.
    ''' </summary>
    Public Overloads Function Exists(Pannello As Object, Progressivo As Object) As Boolean
        Return Exists(New Object() {Pannello, Progressivo})
    End Function
    ''' <summary>
    ''' Read and Find are declared only with String and Integer parameters, unlike Exists.
    ''' </summary>
    Public Overloads Function Read(Pannello As String, Progressivo As Integer) As Boolean
        Return [Read](New Object() {Pannello, Progressivo})
    End Function

    Public Overloads Function Find(Pannello As String, Progressivo As Integer) As Boolean
        Return Find(New Object() {Pannello, Progressivo})
    End Function

    ''' <summary>
    ''' Returns the base Fill count as is; LoadByPrimaryKeys below builds the same two-element array
    ''' and calls Load instead.
    ''' </summary>
    Public Function FillByPrimaryKeys(Pannello As Object, Progressivo As Object) As Integer
        Return Fill(New Object() {Pannello, Progressivo})
    End Function

    Public Function LoadByPrimaryKeys(Pannello As Object, Progressivo As Object) As Integer
        Return Load(New Object() {Pannello, Progressivo})
    End Function
End Class
''' <summary>
''' Literal names usable without an instance; they are not read by FdMenuUIDettaglio, whose column
''' properties come from the typed table.
''' </summary>
Public Class FdMenuUIDettaglioSchema
    Public Shared Function GetTableName() As String
        Return "MenuUIDettaglio"

    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"

    End Function
    Public Shared Function GetPannelloColumnName() As String
        Return "Pannello"

    End Function
    ''' <summary>
    ''' Pannello and Classe carry the same names as in the MenuUI and MenuUIClassi schemas.
    ''' </summary>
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
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"

    End Function
End Class
