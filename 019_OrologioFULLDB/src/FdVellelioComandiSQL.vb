' Exposes the VellelioComandiSQL table of the generated FdDataset through FdTable, narrowing
' Table, Row and NewRow to the typed table and row classes. Column properties and the By-String
' accessors all read their column objects off the current Table, so assigning a new Table
' redirects every one of them at once. The key lookups put Categoria, Nome, Deposito and
' Postazione into one Object array, in that order, and hand it to the matching FdTable member, so
' callers never build the array themselves. The class declares no fields, and every member
' forwards to the base.
Imports Vellelio
Imports Vellelio.DB
Imports Vellelio.Data
Imports OrologioFULL.DB.FdDataset

''' <summary>
''' Typed wrapper for the VellelioComandiSQL table. Its primary key has four parts: Categoria,
''' Nome, Deposito and Postazione.
''' </summary>
Public Class FdVellelioComandiSQL
    Inherits FdTable


    '''<exclude/>
    Public Sub New()
        ' Passes no table to the base, so Table has to be assigned before any column property,
        ' accessor or lookup here is used, since each one dereferences it.
        MyBase.New()
    End Sub

    '''<exclude/>
    Public Sub New(ByVal Table As FdDataset.VellelioComandiSQLDataTable)
        ' Gives the base the typed table and no FdDatabase.
        MyBase.New(Table)
    End Sub

    '''<exclude/>
    Public Sub New(ByVal dataBase As Data.FdDatabase, ByVal Table As FdDataset.VellelioComandiSQLDataTable)
        ' Hands both the FdDatabase and the typed table to the base in one step.
        MyBase.New(dataBase, Table)
    End Sub


    ''' <summary>
    ''' Shadows the base Table by name, so code holding an FdTable reference still sees the untyped
    ''' property, and Overridable lets a subclass replace this typed one. The getter converts the
    ''' base value implicitly, so if the base holds a table of another type, reading it throws
    ''' InvalidCastException at run time.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioComandiSQLDataTable
        Get
            Return MyBase.Table
        End Get
        Set(ByVal value As FdDataset.VellelioComandiSQLDataTable)
            ' Writes through the same base property the getter reads, so the typed and untyped
            ' views share one table.
            MyBase.Table = value
        End Set
    End Property


    ''' <summary>
    ''' Each column property reads Table again on every call. It throws NullReferenceException while
    ''' Table is Nothing, and it follows any later reassignment.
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


    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get
            Return Table.DescrizioneColumn
        End Get
    End Property


    Public ReadOnly Property ComandoColumn() As DataColumn
        Get
            Return Table.ComandoColumn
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
    ''' Shadows the base Row with the typed VellelioComandiSQLRow using an implicit conversion: a
    ''' current row of another type fails the conversion, while Nothing passes through as Nothing.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.VellelioComandiSQLRow
        Get
            Return MyBase.Row
        End Get
    End Property


    ''' <summary>
    ''' Accessors pass the column object of the current table, so the literal names in
    ''' FdVellelioComandiSQLSchema are not involved.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function


    Public Sub SetCategoriaByString(ByVal strValue As String)
        Me.SetByString(Table.CategoriaColumn, strValue)
    End Sub

    Public Function GetCategoriaInString() As String
        Return Me.GetInString(Table.CategoriaColumn)
    End Function


    Public Sub SetNomeByString(ByVal strValue As String)
        Me.SetByString(Table.NomeColumn, strValue)
    End Sub

    Public Function GetNomeInString() As String
        Return Me.GetInString(Table.NomeColumn)
    End Function


    Public Sub SetDepositoByString(ByVal strValue As String)
        ' SetByString receives the raw text, while the key lookups below take Deposito already
        ' typed as Integer.
        Me.SetByString(Table.DepositoColumn, strValue)
    End Sub

    Public Function GetDepositoInString() As String
        Return Me.GetInString(Table.DepositoColumn)
    End Function


    Public Sub SetPostazioneByString(ByVal strValue As String)
        Me.SetByString(Table.PostazioneColumn, strValue)
    End Sub

    Public Function GetPostazioneInString() As String
        Return Me.GetInString(Table.PostazioneColumn)
    End Function


    Public Sub SetDescrizioneByString(ByVal strValue As String)
        Me.SetByString(Table.DescrizioneColumn, strValue)
    End Sub

    Public Function GetDescrizioneInString() As String
        Return Me.GetInString(Table.DescrizioneColumn)
    End Function


    Public Sub SetComandoByString(ByVal strValue As String)
        Me.SetByString(Table.ComandoColumn, strValue)
    End Sub

    Public Function GetComandoInString() As String
        Return Me.GetInString(Table.ComandoColumn)
    End Function


    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub

    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Table.UtenteCreazioneColumn)
    End Function


    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.DataCreazioneColumn, strValue)
    End Sub

    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Table.DataCreazioneColumn)
    End Function


    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteModificaColumn, strValue)
    End Sub

    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Table.UtenteModificaColumn)
    End Function


    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Table.DataModificaColumn, strValue)
    End Sub

    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Table.DataModificaColumn)
    End Function


    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Table.__AutoNodoColumn, strValue)
    End Sub

    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Table.__AutoNodoColumn)
    End Function


    ''' <summary>
    ''' Both flags reach the base unchanged, and the base result is converted implicitly to
    ''' VellelioComandiSQLRow.
    ''' </summary>
    Public Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioComandiSQLRow
        Return MyBase.NewRow(fillData, onlyNOTNULLColumns)
    End Function


    '''<include file='FdDatasetDoc.xml' path='doc/funcExists_4/*'/>
    Public Overloads Function Exists(ByVal Categoria As String, ByVal Nome As String, ByVal Deposito As Integer, ByVal Postazione As String) As Boolean
        ' Puts the four values into an Object array in key order; for example, Exists("A", "B", 3,
        ' "P1") passes {"A", "B", 3, "P1"} to the base, with 3 boxed as an Integer.
        Return MyBase.Exists(New Object() {Categoria, Nome, Deposito, Postazione})
    End Function

    '''<include file='FdDatasetDoc.xml' path='doc/funcExists_4/*'/>
    Public Overloads Function Exists(ByVal Categoria As Object, ByVal Nome As Object, ByVal Deposito As Object, ByVal Postazione As Object) As Boolean
        ' This overload accepts untyped values, such as DBNull.Value, that the String and Integer
        ' overload cannot take, and passes them on without any check.
        Return MyBase.Exists(New Object() {Categoria, Nome, Deposito, Postazione})
    End Function


    '''<include file='FdDatasetDoc.xml' path='doc/funcRead_4/*'/>
    Public Overloads Function Read(ByVal Categoria As String, ByVal Nome As String, ByVal Deposito As Integer, ByVal Postazione As String) As Boolean
        ' Read and Find have only the typed overload, so callers holding Object keys must convert
        ' them first.
        Return MyBase.Read(New Object() {Categoria, Nome, Deposito, Postazione})
    End Function

    '''<include file='FdDatasetDoc.xml' path='doc/funcFind_4/*'/>
    Public Shadows Function Find(ByVal Categoria As String, ByVal Nome As String, ByVal Deposito As Integer, ByVal Postazione As String) As Boolean
        ' Declared Shadows rather than Overloads, so every base Find is hidden by name on this
        ' type, and only this four-part form is reachable without a cast to FdTable.
        Return MyBase.Find(New Object() {Categoria, Nome, Deposito, Postazione})
    End Function


    '''<include file='FdDatasetDoc.xml' path='doc/funcFillByPrimaryKeys/*'/>
    Public Overloads Function FillByPrimaryKeys(ByVal Categoria As Object, ByVal Nome As Object, ByVal Deposito As Object, ByVal Postazione As Object) As Integer
        ' Returns the Integer from the base Fill unchanged. The name differs from the base member,
        ' so the base Fill stays reachable too.
        Return MyBase.Fill(New Object() {Categoria, Nome, Deposito, Postazione})
    End Function

    '''<include file='FdDatasetDoc.xml' path='doc/funcLoadByPrimaryKeys/*'/>
    Public Overloads Function LoadByPrimaryKeys(ByVal Categoria As Object, ByVal Nome As Object, ByVal Deposito As Object, ByVal Postazione As Object) As Integer
        ' Mirrors FillByPrimaryKeys, but the same key array goes to the base Load.
        Return MyBase.Load(New Object() {Categoria, Nome, Deposito, Postazione})
    End Function


End Class
