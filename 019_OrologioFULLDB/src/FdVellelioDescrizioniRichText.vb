' Gives FdTable a typed face for a VellelioDescrizioniRichTextDataTable, with the same column set
' and the same four-part key as the plain descriptions view. Every column property and every
' string accessor resolves the column through Table at call time, so a table swapped in later is
' seen at once. Row and NewRow cast the base results to VellelioDescrizioniRichTextRow. Exists,
' Read, Find, FillByPrimaryKeys and LoadByPrimaryKeys add no logic of their own: they hand
' Categoria, Nome, Deposito and Postazione to the matching base method and return its answer.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Vellelio.Data

''' <summary>
''' Typed view over FdTable for the VellelioDescrizioniRichText table. Every member below reads through Table,
''' so the wrapped table must be a FdDataset.VellelioDescrizioniRichTextDataTable.
''' </summary>
Public Class FdVellelioDescrizioniRichText
    Inherits FdTable

#Region "Oggetti Annidati"

#End Region


#Region "Eventi"


    ''' <summary>
    ''' Passes no table to the base. Each column, Row and string accessor goes through Table, so
    ''' Table has to hold a VellelioDescrizioniRichTextDataTable before any of them is used.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Gives the base a table of the right type, so the typed getter can cast it at once; no
    ''' FdDatabase is involved in this overload.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.VellelioDescrizioniRichTextDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' The Table parameter hides the property of the same name in this body, so the argument, not
    ''' the property, is passed to the base along with the database.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.VellelioDescrizioniRichTextDataTable)
        MyBase.New(dataBase, Table)
    End Sub

#End Region


#Region "Proprietà"

    ''' <summary>
    ''' Because this is Shadows, a caller typed as FdTable sees the untyped base property; only a
    ''' reference of this class type gets the cast. Overridable leaves room for a subclass to
    ''' override this typed view.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioDescrizioniRichTextDataTable
        Get
            ' DirectCast converts nothing: a base table of a different type raises
            ' InvalidCastException, and an unset one returns Nothing, after which each column and
            ' string accessor throws NullReferenceException.
            Return DirectCast(MyBase.Table, FdDataset.VellelioDescrizioniRichTextDataTable)
        End Get
        Set(ByVal value As FdDataset.VellelioDescrizioniRichTextDataTable)
            ' Writes through to the base, so both views of the object hold one and the same table;
            ' the typed parameter blocks a table of another type on this path.
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Column properties keep no copy of their column: each call reads Table again, so the result
    ''' follows the table assigned at that moment.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property
    Public ReadOnly Property CategoriaColumn() As DataColumn
        Get
            Return Table.CategoriaColumn
        End Get
    End Property
    Public ReadOnly Property NomeColumn() As DataColumn
        Get
            Return Table.NomeColumn
        End Get
    End Property
    Public ReadOnly Property DepositoColumn() As DataColumn
        Get
            Return Table.DepositoColumn
        End Get
    End Property
    Public ReadOnly Property PostazioneColumn() As DataColumn
        Get
            Return Table.PostazioneColumn
        End Get
    End Property
    Public ReadOnly Property SequenzaColumn() As DataColumn
        Get
            Return Table.SequenzaColumn
        End Get
    End Property
    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get
            Return Table.DescrizioneColumn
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
    ''' Hides the base Row by name and casts what it returns; Nothing passes through as Nothing,
    ''' while a row of another type raises InvalidCastException.
    ''' </summary>
    Public Overloads ReadOnly Property Row() As FdDataset.VellelioDescrizioniRichTextRow
        Get
            Return DirectCast(MyBase.Row, FdDataset.VellelioDescrizioniRichTextRow)
        End Get
    End Property


#End Region

#Region "Metodi"



    ''' <summary>
    ''' Every Set...ByString/Get...InString pair just picks a column from the current Table and
    ''' gives it, with the text, to the base SetByString or GetInString; no parsing or checking
    ''' happens in this class.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return GetInString(Table.rowguidColumn)
    End Function

    Public Sub SetCategoriaByString(ByVal strValue As String)
        SetByString(Table.CategoriaColumn, strValue)
    End Sub

    Public Function GetCategoriaInString() As String
        Return GetInString(Table.CategoriaColumn)
    End Function

    Public Sub SetNomeByString(ByVal strValue As String)
        SetByString(Table.NomeColumn, strValue)
    End Sub

    Public Function GetNomeInString() As String
        Return GetInString(Table.NomeColumn)
    End Function

    Public Sub SetDepositoByString(ByVal strValue As String)
        SetByString(Table.DepositoColumn, strValue)
    End Sub

    Public Function GetDepositoInString() As String
        Return GetInString(Table.DepositoColumn)
    End Function

    Public Sub SetPostazioneByString(ByVal strValue As String)
        SetByString(Table.PostazioneColumn, strValue)
    End Sub

    Public Function GetPostazioneInString() As String
        Return GetInString(Table.PostazioneColumn)
    End Function

    Public Sub SetSequenzaByString(ByVal strValue As String)
        SetByString(Table.SequenzaColumn, strValue)
    End Sub

    Public Function GetSequenzaInString() As String
        Return GetInString(Table.SequenzaColumn)
    End Function

    Public Sub SetDescrizioneByString(ByVal strValue As String)
        SetByString(Table.DescrizioneColumn, strValue)
    End Sub

    Public Function GetDescrizioneInString() As String
        Return GetInString(Table.DescrizioneColumn)
    End Function

    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub

    Public Function GetUtenteCreazioneInString() As String
        Return GetInString(Table.UtenteCreazioneColumn)
    End Function

    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        SetByString(Table.DataCreazioneColumn, strValue)
    End Sub

    Public Function GetDataCreazioneInString() As String
        Return GetInString(Table.DataCreazioneColumn)
    End Function

    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        SetByString(Table.UtenteModificaColumn, strValue)
    End Sub

    Public Function GetUtenteModificaInString() As String
        Return GetInString(Table.UtenteModificaColumn)
    End Function

    Public Sub SetDataModificaByString(ByVal strValue As String)
        SetByString(Table.DataModificaColumn, strValue)
    End Sub

    Public Function GetDataModificaInString() As String
        Return GetInString(Table.DataModificaColumn)
    End Function

    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        SetByString(Table.__AutoNodoColumn, strValue)
    End Sub

    Public Function Get__AutoNodoInString() As String
        Return GetInString(Table.__AutoNodoColumn)
    End Function

#End Region

#Region "Funzioni"

    ''' <summary>
    ''' With no arguments the base is asked for a row with fillData False and onlyNOTNULLColumns
    ''' True, and the result is cast to the typed row. Called through an FdTable reference, the base
    ''' NewRow runs and returns an untyped row.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioDescrizioniRichTextRow
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.VellelioDescrizioniRichTextRow)
    End Function

    ''' <summary>
    ''' Each key method passes Categoria, Nome, Deposito, Postazione in this same order, so a change
    ''' to one must be made in all. Arguments of types String, String, Integer, String resolve to
    ''' this typed overload.
    ''' </summary>
    Public Overloads Function Exists(ByVal Categoria As String, ByVal Nome As String, ByVal Deposito As Integer, ByVal Postazione As String) As Boolean
        Return MyBase.Exists(Categoria, Nome, Deposito, Postazione)
    End Function
    ''' <summary>
    ''' Object parameters admit values whose type is known only at run time, such as DBNull.Value,
    ''' and they go to the same base Exists unchanged.
    ''' </summary>
    Public Overloads Function Exists(ByVal Categoria As Object, ByVal Nome As Object, ByVal Deposito As Object, ByVal Postazione As Object) As Boolean
        Return MyBase.Exists(Categoria, Nome, Deposito, Postazione)
    End Function
    ''' <summary>
    ''' Read and Find share the typed key signature and return the base result untouched; only the
    ''' base method called differs.
    ''' </summary>
    Public Overloads Function Read(ByVal Categoria As String, ByVal Nome As String, ByVal Deposito As Integer, ByVal Postazione As String) As Boolean
        Return MyBase.Read(Categoria, Nome, Deposito, Postazione)
    End Function
    Public Overloads Function Find(ByVal Categoria As String, ByVal Nome As String, ByVal Deposito As Integer, ByVal Postazione As String) As Boolean
        Return MyBase.Find(Categoria, Nome, Deposito, Postazione)
    End Function
    ''' <summary>
    ''' Forwards to the base Fill under a key-specific name and returns its Integer as is.
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal Categoria As Object, ByVal Nome As Object, ByVal Deposito As Object, ByVal Postazione As Object) As Integer
        Return MyBase.Fill(Categoria, Nome, Deposito, Postazione)
    End Function
    ''' <summary>
    ''' Same forwarding as FillByPrimaryKeys, but to the base Load.
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal Categoria As Object, ByVal Nome As Object, ByVal Deposito As Object, ByVal Postazione As Object) As Integer
        Return MyBase.Load(Categoria, Nome, Deposito, Postazione)
    End Function
#End Region

End Class
