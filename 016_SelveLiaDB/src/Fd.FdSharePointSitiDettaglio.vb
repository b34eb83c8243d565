''' <summary>
''' Typed wrapper over Vellelio.Data.FdTable for SharePointSitiDettaglio. Its key has three parts:
''' Sito, AmbienteDiEsecuzione and Tabella. Every key method below fills them in that order.
''' </summary>
Public Class FdSharePointSitiDettaglio
Inherits Vellelio.Data.FdTable


    ''' <summary>
    ''' Gives the base no typed table. The column properties and the string accessors all reach
    ''' their columns through Me.Table, so Table has to hold a SharePointSitiDettaglioDataTable
    ''' before any of them is called.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Hands only the typed table to the base, with no FdDatabase. The next overload passes both.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.SharePointSitiDettaglioDataTable)
        MyBase.new(Table)
    End Sub

    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.SharePointSitiDettaglioDataTable)
        MyBase.new(dataBase, Table)
    End Sub

    ''' <summary>
    ''' This Shadows the base property rather than overriding it. Code that holds this object as
    ''' Vellelio.Data.FdTable reaches the base Table, not this typed one. The setter accepts only a
    ''' SharePointSitiDettaglioDataTable.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.SharePointSitiDettaglioDataTable
        Get
            ' MyBase.Table is converted to the typed table on return. A base table of any other
            ' type makes this getter throw InvalidCastException, while Nothing comes back as
            ' Nothing.
            Return MyBase.Table
        End Get
        Set(ByVal Value As FdDataset.SharePointSitiDettaglioDataTable)
            ' This class declares no field of its own, so the table lives wherever the base
            ' property keeps it and both views change together.
            MyBase.Table = Value
        End Set
    End Property

    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            ' Each column property looks its column up on the current Table at call time. After
            ' Table is replaced, it returns the new table's column, not a cached one.
            Return Me.Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property SitoColumn() As DataColumn
        Get
            Return Me.Table.SitoColumn
        End Get
    End Property

    Public ReadOnly Property AmbienteDiEsecuzioneColumn() As DataColumn
        Get
            Return Me.Table.AmbienteDiEsecuzioneColumn
        End Get
    End Property

    Public ReadOnly Property TabellaColumn() As DataColumn
        Get
            Return Me.Table.TabellaColumn
        End Get
    End Property

    Public ReadOnly Property SequenzaColumn() As DataColumn
        Get
            Return Me.Table.SequenzaColumn
        End Get
    End Property

    Public ReadOnly Property UtenteCreazioneColumn() As DataColumn
        Get
            Return Me.Table.UtenteCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property DataCreazioneColumn() As DataColumn
        Get
            Return Me.Table.DataCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property UtenteModificaColumn() As DataColumn
        Get
            Return Me.Table.UtenteModificaColumn
        End Get
    End Property

    Public ReadOnly Property DataModificaColumn() As DataColumn
        Get
            Return Me.Table.DataModificaColumn
        End Get
    End Property

    Public ReadOnly Property __AutoNodoColumn() As DataColumn
        Get
            Return Me.Table.__AutoNodoColumn
        End Get
    End Property

    Public Overloads ReadOnly Property Row() As FdDataset.SharePointSitiDettaglioRow
        Get
            ' With the same signature, Overloads hides the base Row by name and signature. The
            ' base row is converted to SharePointSitiDettaglioRow, so a row of another type throws
            ' InvalidCastException.
            Return MyBase.Row
        End Get
    End Property

    Public Sub SetrowguidByString(ByVal strValue As String)
        ' Called without MyBase, so an override of SetByString in a derived class is used here.
        ' Turning strValue into the column's value is left wholly to that method.
        SetByString(Me.Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        ' The getters instead call MyBase.GetInString, which binds to the FdTable implementation
        ' even where a subclass of this wrapper overrides GetInString.
        Return MyBase.GetInString(Me.Table.rowguidColumn)
    End Function

    Public Sub SetSitoByString(ByVal strValue As String)
        SetByString(Me.Table.SitoColumn, strValue)
    End Sub

    Public Function GetSitoInString() As String
        Return MyBase.GetInString(Me.Table.SitoColumn)
    End Function

    Public Sub SetAmbienteDiEsecuzioneByString(ByVal strValue As String)
        SetByString(Me.Table.AmbienteDiEsecuzioneColumn, strValue)
    End Sub

    Public Function GetAmbienteDiEsecuzioneInString() As String
        Return MyBase.GetInString(Me.Table.AmbienteDiEsecuzioneColumn)
    End Function

    Public Sub SetTabellaByString(ByVal strValue As String)
        SetByString(Me.Table.TabellaColumn, strValue)
    End Sub

    Public Function GetTabellaInString() As String
        Return MyBase.GetInString(Me.Table.TabellaColumn)
    End Function

    Public Sub SetSequenzaByString(ByVal strValue As String)
        SetByString(Me.Table.SequenzaColumn, strValue)
    End Sub

    Public Function GetSequenzaInString() As String
        Return MyBase.GetInString(Me.Table.SequenzaColumn)
    End Function

    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        SetByString(Me.Table.UtenteCreazioneColumn, strValue)
    End Sub

    Public Function GetUtenteCreazioneInString() As String
        Return MyBase.GetInString(Me.Table.UtenteCreazioneColumn)
    End Function

    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        SetByString(Me.Table.DataCreazioneColumn, strValue)
    End Sub

    Public Function GetDataCreazioneInString() As String
        Return MyBase.GetInString(Me.Table.DataCreazioneColumn)
    End Function

    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        SetByString(Me.Table.UtenteModificaColumn, strValue)
    End Sub

    Public Function GetUtenteModificaInString() As String
        Return MyBase.GetInString(Me.Table.UtenteModificaColumn)
    End Function

    Public Sub SetDataModificaByString(ByVal strValue As String)
        SetByString(Me.Table.DataModificaColumn, strValue)
    End Sub

    Public Function GetDataModificaInString() As String
        Return MyBase.GetInString(Me.Table.DataModificaColumn)
    End Function

    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        SetByString(Me.Table.__AutoNodoColumn, strValue)
    End Sub

    Public Function Get__AutoNodoInString() As String
        Return MyBase.GetInString(Me.Table.__AutoNodoColumn)
    End Function


    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SharePointSitiDettaglioRow
        ' Both flags are forwarded unchanged, defaulting to False and True. The base result is
        ' converted to the typed row, so callers need no cast of their own.
        Return MyBase.NewRow(fillData, onlyNOTNULLColumns)
    End Function


    ''' <summary>
    ''' Dim pk(2) has upper bound 2, so it has three slots, indexes 0 to 2, one per key part.
    ''' Exists("A", "B", "C") hands the base the array {"A", "B", "C"}.
    ''' </summary>
    Public Overloads Function Exists(ByVal Sito As String, ByVal AmbienteDiEsecuzione As String, ByVal Tabella As String) As Boolean
        Dim pk(2) As Object
        pk(0) = Sito
        pk(1) = AmbienteDiEsecuzione
        pk(2) = Tabella
        Return MyBase.Exists(pk)
    End Function

    ''' <summary>
    ''' Chosen when an argument is statically Object, such as a value taken from a row, because
    ''' Object to String is narrowing. The values go into pk unchanged, in their own runtime types.
    ''' Three Strings or Nothing literals bind to the overload above, which builds the same array.
    ''' </summary>
    Public Overloads Function Exists(ByVal Sito As Object, ByVal AmbienteDiEsecuzione As Object, ByVal Tabella As Object) As Boolean
        Dim pk(2) As Object
        pk(0) = Sito
        pk(1) = AmbienteDiEsecuzione
        pk(2) = Tabella
        Return MyBase.Exists(pk)
    End Function


    ''' <summary>
    ''' Read has only this String overload. Its Boolean comes straight from the base Read for the
    ''' three-part key.
    ''' </summary>
    Public Overloads Function Read(ByVal Sito As String, ByVal AmbienteDiEsecuzione As String, ByVal Tabella As String) As Boolean
        Dim pk(2) As Object
        pk(0) = Sito
        pk(1) = AmbienteDiEsecuzione
        pk(2) = Tabella
        Return MyBase.Read(pk)
    End Function


    ''' <summary>
    ''' Builds the same array as Read and Exists. The three differ only in which base method
    ''' receives it.
    ''' </summary>
    Public Overloads Function Find(ByVal Sito As String, ByVal AmbienteDiEsecuzione As String, ByVal Tabella As String) As Boolean
        Dim pk(2) As Object
        pk(0) = Sito
        pk(1) = AmbienteDiEsecuzione
        pk(2) = Tabella
        Return MyBase.Find(pk)
    End Function


    ''' <summary>
    ''' Takes Object parameters only, so each part reaches the base Fill in whatever type the caller
    ''' supplies. The Integer result is returned as is.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal Sito As Object, ByVal AmbienteDiEsecuzione As Object, ByVal Tabella As Object) As Integer
        Dim pk(2) As Object
        pk(0) = Sito
        pk(1) = AmbienteDiEsecuzione
        pk(2) = Tabella
        Return MyBase.Fill(pk)
    End Function


    ''' <summary>
    ''' Same array as FillByPrimaryKeys, handed to the base Load instead of Fill.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal Sito As Object, ByVal AmbienteDiEsecuzione As Object, ByVal Tabella As Object) As Integer
        Dim pk(2) As Object
        pk(0) = Sito
        pk(1) = AmbienteDiEsecuzione
        pk(2) = Tabella
        Return MyBase.Load(pk)
    End Function


End Class
