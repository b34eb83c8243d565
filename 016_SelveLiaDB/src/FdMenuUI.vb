''' <summary>
''' Gives typed access to the MenuUI table of FdDataset on top of the generic Vellelio.Data.FdTable,
''' plus a companion class of literal table and column names. Each column property and each string
''' getter or setter reads the typed Table property afresh, so a table must be in place before any
''' of them is used. Key-based calls wrap the single key Pannello in a one-element object array and
''' leave the lookup, fill or load to the base class. The schema class shares no state with the
''' wrapper.
''' </summary>
Public Class FdMenuUI
    Inherits Vellelio.Data.FdTable

    Public Sub New()
        ' If the base sets no table here, Table returns Nothing and every column member below
        ' throws NullReferenceException until a table is assigned.
        MyBase.New()
    End Sub
    Public Sub New(Table As FdDataset.MenuUIDataTable)
        MyBase.New(Table)
    End Sub
    Public Sub New(dataBase As Vellelio.Data.FdDatabase, Table As FdDataset.MenuUIDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Shadows hides the base Table only from callers that see this type; code holding the
    ''' object as Vellelio.Data.FdTable still gets the untyped base property. The getter's
    ''' DirectCast throws InvalidCastException if the base holds another table type, and returns
    ''' Nothing if it holds none.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.MenuUIDataTable
        Get
            Return DirectCast(MyBase.Table, FdDataset.MenuUIDataTable)
        End Get
        Set
            MyBase.Table = Value
        End Set
    End Property

    ''' <summary>
    ''' Looked up on the typed table at each call and never cached, so after Table is reassigned
    ''' these properties return the new table's columns.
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

    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get
            Return Table.DescrizioneColumn
        End Get
    End Property

    Public ReadOnly Property ProprietaColumn() As DataColumn
        Get
            Return Table.ProprietaColumn
        End Get
    End Property

    Public ReadOnly Property InModificaColumn() As DataColumn
        Get
            Return Table.InModificaColumn
        End Get
    End Property

    Public ReadOnly Property StartupColumn() As DataColumn
        Get
            Return Table.StartupColumn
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
    ''' Nothing when the base holds no current row; InvalidCastException if it holds a row of
    ''' another table type.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.MenuUIRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.MenuUIRow)
        End Get
    End Property

    ''' <summary>
    ''' Each Set/Get pair only picks the typed column and hands it to the base SetByString or
    ''' GetInString, so any text parsing or formatting happens there.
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
    Public Sub SetDescrizioneByString(strValue As String)
        SetByString(Table.DescrizioneColumn, strValue)
    End Sub
    Public Function GetDescrizioneInString() As String
        Return GetInString(Table.DescrizioneColumn)
    End Function
    Public Sub SetProprietaByString(strValue As String)
        SetByString(Table.ProprietaColumn, strValue)
    End Sub
    Public Function GetProprietaInString() As String
        Return GetInString(Table.ProprietaColumn)
    End Function
    Public Sub SetInModificaByString(strValue As String)
        SetByString(Table.InModificaColumn, strValue)
    End Sub
    Public Function GetInModificaInString() As String
        Return GetInString(Table.InModificaColumn)
    End Function
    Public Sub SetStartupByString(strValue As String)
        SetByString(Table.StartupColumn, strValue)
    End Sub
    Public Function GetStartupInString() As String
        Return GetInString(Table.StartupColumn)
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
    ''' Overloads leaves the base NewRow reachable; this one forwards both flags unchanged and
    ''' narrows the result, so called with no arguments it asks the base for fillData False and
    ''' onlyNOTNULLColumns True.
    ''' </summary>
    Public Overloads Function [NewRow](Optional fillData As Boolean = False, Optional onlyNOTNULLColumns As Boolean = True) As FdDataset.MenuUIRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.MenuUIRow)
    End Function

    ''' <summary>
    ''' A call with a String or the Nothing literal binds here rather than to the Object overload,
    ''' since String is the more specific type; both build the same one-element array.
    ''' </summary>
    Public Overloads Function Exists(Pannello As String) As Boolean
        Return Exists(New Object() {Pannello})
    End Function

    ''' <summary>
    ''' Accepts a key typed Object, such as a value read from a DataRow item, without the caller
    ''' converting it first.
    ''' </summary>
    Public Overloads Function Exists(Pannello As Object) As Boolean
        Return Exists(New Object() {Pannello})
    End Function
    ''' <summary>
    ''' Read and Find have only String forms, so an Object key must be converted by the caller; each
    ''' returns what the base call returns.
    ''' </summary>
    Public Overloads Function Read(Pannello As String) As Boolean
        Return [Read](New Object() {Pannello})
    End Function

    Public Overloads Function Find(Pannello As String) As Boolean
        Return Find(New Object() {Pannello})
    End Function

    ''' <summary>
    ''' A distinct name, so no Overloads is needed; the Integer comes straight from the base Fill,
    ''' and LoadByPrimaryKeys below differs only by calling Load.
    ''' </summary>
    Public Function FillByPrimaryKeys(Pannello As Object) As Integer
        Return Fill(New Object() {Pannello})
    End Function

    Public Function LoadByPrimaryKeys(Pannello As Object) As Integer
        Return Load(New Object() {Pannello})
    End Function
End Class
''' <summary>
''' Plain literals usable without a table instance; editing one renames nothing in FdDataset,
''' because the wrapper's column properties take their columns from the typed table, not from these
''' strings.
''' </summary>
Public Class FdMenuUISchema
    Public Shared Function GetTableName() As String
        Return "MenuUI"

    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"

    End Function
    Public Shared Function GetPannelloColumnName() As String
        Return "Pannello"

    End Function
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
    ''' <summary>
    ''' rowguid, the UtenteCreazione to DataModifica names and __AutoNodo are spelled the same in
    ''' all four schema classes; the table name and key columns are what set each apart.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"

    End Function
End Class
