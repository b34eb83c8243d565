''' <summary>
''' Gives typed access to the MenuUIClassi table of FdDataset through the generic
''' Vellelio.Data.FdTable, and a companion class of literal table and column names. Column
''' properties and the string Set/Get helpers all go through the shadowing Table property, which
''' casts the base table on every call, so they depend on a MenuUIClassiDataTable being set there.
''' The single key Classe is boxed into a one-element object array for every existence check, read,
''' find, fill or load, and the base class does the actual work.
''' </summary>
Public Class FdMenuUIClassi
    Inherits Vellelio.Data.FdTable

    Public Sub New()
        ' Sets no table itself; if the base leaves none, every member below that dereferences
        ' Table throws NullReferenceException until one is assigned.
        MyBase.New()
    End Sub
    Public Sub New(Table As FdDataset.MenuUIClassiDataTable)
        MyBase.New(Table)
    End Sub
    Public Sub New(dataBase As Vellelio.Data.FdDatabase, Table As FdDataset.MenuUIClassiDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' DirectCast throws InvalidCastException if the base holds a table of another type and
    ''' yields Nothing if it holds none; callers typed as Vellelio.Data.FdTable bypass this
    ''' shadowing property.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.MenuUIClassiDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.MenuUIClassiDataTable)
        End Get
        Set
            MyBase.Table = Value
        End Set
    End Property

    ''' <summary>
    ''' No column reference is cached: each property re-reads Table, which repeats the DirectCast,
    ''' so a wrong table type surfaces here as InvalidCastException.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property ClasseColumn() As DataColumn
        Get
            Return Table.ClasseColumn
        End Get
    End Property

    Public ReadOnly Property TipoBaseColumn() As DataColumn
        Get
            Return Table.TipoBaseColumn
        End Get
    End Property

    Public ReadOnly Property ProprietaColumn() As DataColumn
        Get
            Return Table.ProprietaColumn
        End Get
    End Property

    Public ReadOnly Property ImmagineToolBoxColumn() As DataColumn
        Get
            Return Table.ImmagineToolBoxColumn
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

    Public ReadOnly Property __AutoNodoColumn() As DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property

    ''' <summary>
    ''' The shadowing cast returns Nothing for no current row and throws InvalidCastException for a
    ''' row from a different table type.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.MenuUIClassiRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.MenuUIClassiRow)
        End Get
    End Property

    ''' <summary>
    ''' Each helper pairs a typed column with the base SetByString or GetInString; conversion
    ''' between text and the column's type is left entirely to the base.
    ''' </summary>
    Public Sub SetrowguidByString(strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return GetInString(Table.rowguidColumn)
    End Function
    Public Sub SetClasseByString(strValue As String)
        SetByString(Table.ClasseColumn, strValue)
    End Sub
    Public Function GetClasseInString() As String
        Return GetInString(Table.ClasseColumn)
    End Function
    Public Sub SetTipoBaseByString(strValue As String)
        SetByString(Table.TipoBaseColumn, strValue)
    End Sub
    Public Function GetTipoBaseInString() As String
        Return GetInString(Table.TipoBaseColumn)
    End Function
    Public Sub SetProprietaByString(strValue As String)
        SetByString(Table.ProprietaColumn, strValue)
    End Sub
    Public Function GetProprietaInString() As String
        Return GetInString(Table.ProprietaColumn)
    End Function
    Public Sub SetImmagineToolBoxByString(strValue As String)
        SetByString(Table.ImmagineToolBoxColumn, strValue)
    End Sub
    Public Function GetImmagineToolBoxInString() As String
        Return GetInString(Table.ImmagineToolBoxColumn)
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
    ''' Only the return type changes: both flags reach the base as given, defaulting to fillData
    ''' False and onlyNOTNULLColumns True, and the row is cast to MenuUIClassiRow.
    ''' </summary>
    Public Overloads Function [NewRow](Optional fillData As Boolean = False, Optional onlyNOTNULLColumns As Boolean = True) As FdDataset.MenuUIClassiRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.MenuUIClassiRow)
    End Function

    ''' <summary>
    ''' Classe is the only key, so the array has one element; a String argument or the Nothing
    ''' literal selects this overload over the Object one.
    ''' </summary>
    Public Overloads Function Exists(Classe As String) As Boolean
        Return Exists(New Object() {Classe})
    End Function

    ''' <summary>
    ''' Same one-element array, for keys already held as Object, for example a DataRow item.
    ''' </summary>
    Public Overloads Function Exists(Classe As Object) As Boolean
        Return Exists(New Object() {Classe})
    End Function
    ''' <summary>
    ''' No Object overload of Read or Find is declared here, so callers pass the key as a String.
    ''' </summary>
    Public Overloads Function Read(Classe As String) As Boolean
        Return [Read](New Object() {Classe})
    End Function

    Public Overloads Function Find(Classe As String) As Boolean
        Return Find(New Object() {Classe})
    End Function

    ''' <summary>
    ''' Returns the base Fill count unchanged; LoadByPrimaryKeys below is identical except that it
    ''' calls the base Load.
    ''' </summary>
    Public Function FillByPrimaryKeys(Classe As Object) As Integer
        Return Fill(New Object() {Classe})
    End Function

    Public Function LoadByPrimaryKeys(Classe As Object) As Integer
        Return Load(New Object() {Classe})
    End Function
End Class
''' <summary>
''' Literal names, callable without an instance; nothing ties them to the FdDataset columns the
''' wrapper reads, so a renamed dataset column leaves these strings as they are.
''' </summary>
Public Class FdMenuUIClassiSchema
    Public Shared Function GetTableName() As String
        Return "MenuUIClassi"

    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"

    End Function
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
    ''' <summary>
    ''' TipoBase and ImmagineToolBox appear only in this schema; the UtenteCreazione to DataModifica
    ''' names and __AutoNodo match those of the other three schema classes.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"

    End Function
End Class
