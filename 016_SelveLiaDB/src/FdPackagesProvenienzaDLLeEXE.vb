''' <summary>
''' Wraps one PackagesProvenienzaDLLeEXE DataTable from the typed dataset inside the shared FdTable
''' base, so callers get typed access without casting. The constructors pass the table, and
''' optionally the database, straight to the base, which keeps them. Each later member reads them
''' back through the base Table or Row and casts to the typed form. The column accessors and string
''' get/set pairs all run through Me.Table. The key methods pack Packages and Nome, in that order,
''' into an object array and hand it to the matching base method, whose result they return
''' unchanged.
''' </summary>
Public Class FdPackagesProvenienzaDLLeEXE
  Inherits Vellelio.Data.FdTable
  Public Sub New()
    MyBase.New()
  End Sub
  ''' <summary>
  ''' Taking only the typed DataTable here means the DirectCast in the Table getter cannot fail for
  ''' an object built by this constructor, unless the table is later swapped through the base.
  ''' </summary>
  Public Sub New(ByVal Table As SelveLia.DB.FdDataset.PackagesProvenienzaDLLeEXEDataTable)
    MyBase.New(Table)
  End Sub
  Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As SelveLia.DB.FdDataset.PackagesProvenienzaDLLeEXEDataTable)
    MyBase.New(dataBase, Table)
  End Sub
  ''' <summary>
  ''' DirectCast throws InvalidCastException if the base holds some other DataTable type, and a
  ''' Nothing table comes back as Nothing. Because the property is Shadows, code that holds this
  ''' object as an FdTable reaches the base property, not this one.
  ''' </summary>
  Public Overridable Shadows Property Table() As SelveLia.DB.FdDataset.PackagesProvenienzaDLLeEXEDataTable
    Get
      Return DirectCast(MyBase.Table, SelveLia.DB.FdDataset.PackagesProvenienzaDLLeEXEDataTable)
    End Get
    Set(ByVal Value As SelveLia.DB.FdDataset.PackagesProvenienzaDLLeEXEDataTable)
      MyBase.Table = Value
    End Set
  End Property
  ''' <summary>
  ''' Every column accessor reads Me.Table on each call, so none is cached: after Table is replaced
  ''' they return the new table's columns, and with no table set they throw NullReferenceException.
  ''' </summary>
  Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
    Get
      Return Me.Table.rowguidColumn
    End Get
  End Property
  Public ReadOnly Property PackagesColumn() As System.Data.DataColumn
    Get
      Return Me.Table.PackagesColumn
    End Get
  End Property
  Public ReadOnly Property NomeColumn() As System.Data.DataColumn
    Get
      Return Me.Table.NomeColumn
    End Get
  End Property
  Public ReadOnly Property PathColumn() As System.Data.DataColumn
    Get
      Return Me.Table.PathColumn
    End Get
  End Property
  Public ReadOnly Property ControllareColumn() As System.Data.DataColumn
    Get
      Return Me.Table.ControllareColumn
    End Get
  End Property
  Public ReadOnly Property UtenteCreazioneColumn() As System.Data.DataColumn
    Get
      Return Me.Table.UtenteCreazioneColumn
    End Get
  End Property
  Public ReadOnly Property DataCreazioneColumn() As System.Data.DataColumn
    Get
      Return Me.Table.DataCreazioneColumn
    End Get
  End Property
  Public ReadOnly Property UtenteModificaColumn() As System.Data.DataColumn
    Get
      Return Me.Table.UtenteModificaColumn
    End Get
  End Property
  Public ReadOnly Property DataModificaColumn() As System.Data.DataColumn
    Get
      Return Me.Table.DataModificaColumn
    End Get
  End Property
  Public ReadOnly Property __AutoNodoColumn() As System.Data.DataColumn
    Get
      Return Me.Table.__AutoNodoColumn
    End Get
  End Property
  ''' <summary>
  ''' The cast has the same rules as the Table getter: Nothing passes through, and a row of another
  ''' typed table throws InvalidCastException.
  ''' </summary>
  Public Shadows ReadOnly Property Row() As SelveLia.DB.FdDataset.PackagesProvenienzaDLLeEXERow
    Get
      Return DirectCast(MyBase.Row, SelveLia.DB.FdDataset.PackagesProvenienzaDLLeEXERow)
    End Get
  End Property
  ''' <summary>
  ''' Each Set…ByString/Get…InString pair only picks the column and leaves the string conversion,
  ''' and whatever row it acts on, to the base SetByString and GetInString.
  ''' </summary>
  Public Sub SetrowguidByString(ByVal strValue As String)
    SetByString(Me.Table.rowguidColumn, strValue)
  End Sub
  Public Function GetrowguidInString() As String
    Return Me.GetInString(Me.Table.rowguidColumn)
  End Function
  Public Sub SetPackagesByString(ByVal strValue As String)
    SetByString(Me.Table.PackagesColumn, strValue)
  End Sub
  Public Function GetPackagesInString() As String
    Return Me.GetInString(Me.Table.PackagesColumn)
  End Function
  Public Sub SetNomeByString(ByVal strValue As String)
    SetByString(Me.Table.NomeColumn, strValue)
  End Sub
  Public Function GetNomeInString() As String
    Return Me.GetInString(Me.Table.NomeColumn)
  End Function
  Public Sub SetPathByString(ByVal strValue As String)
    SetByString(Me.Table.PathColumn, strValue)
  End Sub
  Public Function GetPathInString() As String
    Return Me.GetInString(Me.Table.PathColumn)
  End Function
  Public Sub SetControllareByString(ByVal strValue As String)
    SetByString(Me.Table.ControllareColumn, strValue)
  End Sub
  Public Function GetControllareInString() As String
    Return Me.GetInString(Me.Table.ControllareColumn)
  End Function
  Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
    SetByString(Me.Table.UtenteCreazioneColumn, strValue)
  End Sub
  Public Function GetUtenteCreazioneInString() As String
    Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
  End Function
  Public Sub SetDataCreazioneByString(ByVal strValue As String)
    SetByString(Me.Table.DataCreazioneColumn, strValue)
  End Sub
  Public Function GetDataCreazioneInString() As String
    Return Me.GetInString(Me.Table.DataCreazioneColumn)
  End Function
  Public Sub SetUtenteModificaByString(ByVal strValue As String)
    SetByString(Me.Table.UtenteModificaColumn, strValue)
  End Sub
  Public Function GetUtenteModificaInString() As String
    Return Me.GetInString(Me.Table.UtenteModificaColumn)
  End Function
  Public Sub SetDataModificaByString(ByVal strValue As String)
    SetByString(Me.Table.DataModificaColumn, strValue)
  End Sub
  Public Function GetDataModificaInString() As String
    Return Me.GetInString(Me.Table.DataModificaColumn)
  End Function
  Public Sub Set__AutoNodoByString(ByVal strValue As String)
    SetByString(Me.Table.__AutoNodoColumn, strValue)
  End Sub
  Public Function Get__AutoNodoInString() As String
    Return Me.GetInString(Me.Table.__AutoNodoColumn)
  End Function
  ''' <summary>
  ''' The defaults, no fill and only NOT NULL columns, are passed to the base as they are, and the
  ''' new row is cast to the typed row class.
  ''' </summary>
  Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As SelveLia.DB.FdDataset.PackagesProvenienzaDLLeEXERow
    Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), SelveLia.DB.FdDataset.PackagesProvenienzaDLLeEXERow)
  End Function
  Public Function Exists(ByVal Packages As String, ByVal Nome As String) As Boolean
    ' Keys(1) declares an upper bound of 1, so the array has two slots. The key is positional, so
    ' Exists("a", "b") gives {"a", "b"}, and swapping the arguments looks up a different key.
    Dim Keys(1) As Object
    Keys(0) = Packages
    Keys(1) = Nome
    Return MyBase.Exists(Keys)
  End Function
  ''' <summary>
  ''' The Object overload takes values that are not strings, such as DBNull.Value or a value read
  ''' from another row. A call with two String arguments binds to the String overload above instead.
  ''' </summary>
  Public Function Exists(ByVal Packages As Object, ByVal Nome As Object) As Boolean
    Dim Keys(1) As Object
    Keys(0) = Packages
    Keys(1) = Nome
    Return MyBase.Exists(Keys)
  End Function
  ''' <summary>
  ''' Read, Find, Fill and Load build the same two-slot array and differ only in which base method
  ''' gets it.
  ''' </summary>
  Public Function Read(ByVal Packages As String, ByVal Nome As String) As Boolean
    Dim Keys(1) As Object
    Keys(0) = Packages
    Keys(1) = Nome
    Return MyBase.Read(Keys)
  End Function
  Public Function Find(ByVal Packages As String, ByVal Nome As String) As Boolean
    Dim Keys(1) As Object
    Keys(0) = Packages
    Keys(1) = Nome
    Return MyBase.Find(Keys)
  End Function
  ''' <summary>
  ''' The Integer returned by the base Fill is passed through untouched. Only Object parameters are
  ''' offered here, so string keys are boxed as they go in.
  ''' </summary>
  Public Function FillByPrimaryKeys(ByVal Packages As Object, ByVal Nome As Object) As Integer
    Dim Keys(1) As Object
    Keys(0) = Packages
    Keys(1) = Nome
    Return MyBase.Fill(Keys)
  End Function
  ''' <summary>
  ''' LoadByPrimaryKeys mirrors FillByPrimaryKeys with the same key order, but it calls the base
  ''' Load and returns its Integer result unchanged.
  ''' </summary>
  Public Function LoadByPrimaryKeys(ByVal Packages As Object, ByVal Nome As Object) As Integer
    Dim Keys(1) As Object
    Keys(0) = Packages
    Keys(1) = Nome
    Return MyBase.Load(Keys)
  End Function
End Class
