' Typed access to the IButton table over FdTable, keyed by the String column CodiceIButton.
' Members either cast base results to the IButton dataset types or pass a column, a string or a
' key down to FdTable, which does the reading, lookup and row work. The column and string
' accessors all go through the Table property, so a table must first be set by a constructor or
' the setter. Rows also carry an Individuo column, the name FdIndividui uses for its Integer key,
' and nothing here checks that a value matches a row there.
Imports Vellelio.Data

Public Class FdIButton
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal Table As FdDataset.IButtonDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.IButtonDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Overridable as well as Shadows: a subclass can override this typed property, while callers
    ''' using an FdTable reference still get the base property. A table of another type in the base
    ''' makes the getter throw InvalidCastException.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.IButtonDataTable
        Get
            Return CType(MyBase.Table, FdDataset.IButtonDataTable)
        End Get
        Set(ByVal value As FdDataset.IButtonDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Reads through Table, so a missing table gives NullReferenceException here and in the other
    ''' column properties.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property CodiceIButtonColumn() As DataColumn
        Get
            Return Table.CodiceIButtonColumn
        End Get
    End Property

    Public ReadOnly Property IndividuoColumn() As DataColumn
        Get
            Return Table.IndividuoColumn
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
    ''' Returns Nothing when the base Row is Nothing. A row that is not an IButtonRow throws
    ''' InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.IButtonRow
        Get
            Return CType(MyBase.Row, FdDataset.IButtonRow)
        End Get
    End Property

    Public Sub SetrowguidByString(ByVal strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function

    ''' <summary>
    ''' The key column can be set from text like any other column. Parsing and formatting stay in
    ''' the base SetByString and GetInString.
    ''' </summary>
    Public Sub SetCodiceIButtonByString(ByVal strValue As String)
        SetByString(Table.CodiceIButtonColumn, strValue)
    End Sub

    Public Function GetCodiceIButtonInString() As String
        Return Me.GetInString(Table.CodiceIButtonColumn)
    End Function

    Public Sub SetIndividuoByString(ByVal strValue As String)
        SetByString(Table.IndividuoColumn, strValue)
    End Sub

    Public Function GetIndividuoInString() As String
        Return Me.GetInString(Table.IndividuoColumn)
    End Function

    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub

    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Table.UtenteCreazioneColumn)
    End Function

    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        SetByString(Table.DataCreazioneColumn, strValue)
    End Sub

    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Table.DataCreazioneColumn)
    End Function

    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        SetByString(Table.UtenteModificaColumn, strValue)
    End Sub

    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Table.UtenteModificaColumn)
    End Function

    Public Sub SetDataModificaByString(ByVal strValue As String)
        SetByString(Table.DataModificaColumn, strValue)
    End Sub

    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Table.DataModificaColumn)
    End Function

    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        SetByString(Table.__AutoNodoColumn, strValue)
    End Sub

    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' NewRow() with no arguments forwards fillData False and onlyNOTNULLColumns True, and the
    ''' result is cast to IButtonRow.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.IButtonRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.IButtonRow)
    End Function


#Region " Clausola Where : CodiceIButton "

    ''' <summary>
    ''' Exists("ABC") reaches the base as New Object() {"ABC"}, a one-element key array. Any
    ''' argument that is not a String falls to the Object overload, which builds the same array.
    ''' </summary>
    Public Function Exists(ByVal CodiceIButton As String) As Boolean
        Return MyBase.Exists(New Object() {CodiceIButton})
    End Function

    Public Function Exists(ByVal CodiceIButton As Object) As Boolean
        Return MyBase.Exists(New Object() {CodiceIButton})
    End Function

    Public Function Read(ByVal CodiceIButton As String) As Boolean
        Return MyBase.Read(New Object() {CodiceIButton})
    End Function

    Public Function Find(ByVal CodiceIButton As String) As Boolean
        Return MyBase.Find(New Object() {CodiceIButton})
    End Function

    ''' <summary>
    ''' Fill and Load both get the key as the only array element, and their Integer result is
    ''' returned as-is.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal CodiceIButton As Object) As Integer
        Return MyBase.Fill(New Object() {CodiceIButton})
    End Function

    Public Function LoadByPrimaryKeys(ByVal CodiceIButton As Object) As Integer
        Return MyBase.Load(New Object() {CodiceIButton})
    End Function

#End Region

End Class
