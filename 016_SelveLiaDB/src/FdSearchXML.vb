''' <summary>
''' Gives typed access to the SearchXML DataTable on top of the shared FdTable base, which holds the
''' table and the optional database given to the constructors. The typed Table and Row properties
''' cast what the base holds. The column accessors and string get/set pairs resolve columns through
''' that Table on every call. The key is built from four values, Utente, UtilizzoDatabase,
''' NomeTabella and Contesto, in that fixed order, and each key method hands the four-slot array to
''' the base Exists, Read, Find, Fill or Load and returns that method's result.
''' </summary>
Public Class FdSearchXML
  Inherits Vellelio.Data.FdTable
  Public Sub New()
    MyBase.New()
  End Sub
  Public Sub New(ByVal Table As SelveLia.DB.FdDataset.SearchXMLDataTable)
    MyBase.New(Table)
  End Sub
  ''' <summary>
  ''' The database and table go to the base unchanged. This is the only constructor that supplies
  ''' both at once.
  ''' </summary>
  Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As SelveLia.DB.FdDataset.SearchXMLDataTable)
    MyBase.New(dataBase, Table)
  End Sub
  ''' <summary>
  ''' DirectCast throws InvalidCastException if the base table is not a SearchXMLDataTable. Since
  ''' the property is Shadows, a caller holding an FdTable reference reaches the base property and
  ''' gets the untyped table.
  ''' </summary>
  Public Overridable Shadows Property Table() As SelveLia.DB.FdDataset.SearchXMLDataTable
    Get
      Return DirectCast(MyBase.Table, SelveLia.DB.FdDataset.SearchXMLDataTable)
    End Get
    Set(ByVal Value As SelveLia.DB.FdDataset.SearchXMLDataTable)
      MyBase.Table = Value
    End Set
  End Property
  ''' <summary>
  ''' Column accessors go through Me.Table each time, so they follow a replaced table and throw
  ''' NullReferenceException when no table is set.
  ''' </summary>
  Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
    Get
      Return Me.Table.rowguidColumn
    End Get
  End Property
  Public ReadOnly Property UtenteColumn() As System.Data.DataColumn
    Get
      Return Me.Table.UtenteColumn
    End Get
  End Property
  Public ReadOnly Property UtilizzoDatabaseColumn() As System.Data.DataColumn
    Get
      Return Me.Table.UtilizzoDatabaseColumn
    End Get
  End Property
  Public ReadOnly Property NomeTabellaColumn() As System.Data.DataColumn
    Get
      Return Me.Table.NomeTabellaColumn
    End Get
  End Property
  Public ReadOnly Property ContestoColumn() As System.Data.DataColumn
    Get
      Return Me.Table.ContestoColumn
    End Get
  End Property
  ''' <summary>
  ''' Dati is a plain column here: it has a string get/set pair like the others but takes no part in
  ''' the four-value key.
  ''' </summary>
  Public ReadOnly Property DatiColumn() As System.Data.DataColumn
    Get
      Return Me.Table.DatiColumn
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
  ''' Nothing passes through the cast as Nothing. A row from a different typed table throws
  ''' InvalidCastException.
  ''' </summary>
  Public Shadows ReadOnly Property Row() As SelveLia.DB.FdDataset.SearchXMLRow
    Get
      Return DirectCast(MyBase.Row, SelveLia.DB.FdDataset.SearchXMLRow)
    End Get
  End Property
  ''' <summary>
  ''' The string pairs choose the column, and the base SetByString and GetInString decide how text
  ''' maps to the column's type.
  ''' </summary>
  Public Sub SetrowguidByString(ByVal strValue As String)
    SetByString(Me.Table.rowguidColumn, strValue)
  End Sub
  Public Function GetrowguidInString() As String
    Return Me.GetInString(Me.Table.rowguidColumn)
  End Function
  Public Sub SetUtenteByString(ByVal strValue As String)
    SetByString(Me.Table.UtenteColumn, strValue)
  End Sub
  Public Function GetUtenteInString() As String
    Return Me.GetInString(Me.Table.UtenteColumn)
  End Function
  Public Sub SetUtilizzoDatabaseByString(ByVal strValue As String)
    SetByString(Me.Table.UtilizzoDatabaseColumn, strValue)
  End Sub
  Public Function GetUtilizzoDatabaseInString() As String
    Return Me.GetInString(Me.Table.UtilizzoDatabaseColumn)
  End Function
  Public Sub SetNomeTabellaByString(ByVal strValue As String)
    SetByString(Me.Table.NomeTabellaColumn, strValue)
  End Sub
  Public Function GetNomeTabellaInString() As String
    Return Me.GetInString(Me.Table.NomeTabellaColumn)
  End Function
  Public Sub SetContestoByString(ByVal strValue As String)
    SetByString(Me.Table.ContestoColumn, strValue)
  End Sub
  Public Function GetContestoInString() As String
    Return Me.GetInString(Me.Table.ContestoColumn)
  End Function
  Public Sub SetDatiByString(ByVal strValue As String)
    SetByString(Me.Table.DatiColumn, strValue)
  End Sub
  Public Function GetDatiInString() As String
    Return Me.GetInString(Me.Table.DatiColumn)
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
  ''' Without arguments this asks the base for a row with fillData False and onlyNOTNULLColumns
  ''' True, then casts it to SearchXMLRow.
  ''' </summary>
  Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As SelveLia.DB.FdDataset.SearchXMLRow
    Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), SelveLia.DB.FdDataset.SearchXMLRow)
  End Function
  Public Function Exists(ByVal Utente As String, ByVal UtilizzoDatabase As String, ByVal NomeTabella As String, ByVal Contesto As String) As Boolean
    ' Keys(3) has an upper bound of 3, so the array holds four slots. Exists("u", "db", "t", "c")
    ' yields {"u", "db", "t", "c"}, and each argument must be in its own position or a different
    ' key is looked up.
    Dim Keys(3) As Object
    Keys(0) = Utente
    Keys(1) = UtilizzoDatabase
    Keys(2) = NomeTabella
    Keys(3) = Contesto
    Return MyBase.Exists(Keys)
  End Function
  ''' <summary>
  ''' The Object overload accepts DBNull.Value or values that are not strings. Four String arguments
  ''' bind to the String overload instead, and both build the same array.
  ''' </summary>
  Public Function Exists(ByVal Utente As Object, ByVal UtilizzoDatabase As Object, ByVal NomeTabella As Object, ByVal Contesto As Object) As Boolean
    Dim Keys(3) As Object
    Keys(0) = Utente
    Keys(1) = UtilizzoDatabase
    Keys(2) = NomeTabella
    Keys(3) = Contesto
    Return MyBase.Exists(Keys)
  End Function
  ''' <summary>
  ''' Read and Find take only strings and differ from Exists just in the base method they call.
  ''' </summary>
  Public Function Read(ByVal Utente As String, ByVal UtilizzoDatabase As String, ByVal NomeTabella As String, ByVal Contesto As String) As Boolean
    Dim Keys(3) As Object
    Keys(0) = Utente
    Keys(1) = UtilizzoDatabase
    Keys(2) = NomeTabella
    Keys(3) = Contesto
    Return MyBase.Read(Keys)
  End Function
  Public Function Find(ByVal Utente As String, ByVal UtilizzoDatabase As String, ByVal NomeTabella As String, ByVal Contesto As String) As Boolean
    Dim Keys(3) As Object
    Keys(0) = Utente
    Keys(1) = UtilizzoDatabase
    Keys(2) = NomeTabella
    Keys(3) = Contesto
    Return MyBase.Find(Keys)
  End Function
  ''' <summary>
  ''' FillByPrimaryKeys and LoadByPrimaryKeys take Object parameters and return the base Integer
  ''' result unchanged, with the same four-slot order as the other key methods.
  ''' </summary>
  Public Function FillByPrimaryKeys(ByVal Utente As Object, ByVal UtilizzoDatabase As Object, ByVal NomeTabella As Object, ByVal Contesto As Object) As Integer
    Dim Keys(3) As Object
    Keys(0) = Utente
    Keys(1) = UtilizzoDatabase
    Keys(2) = NomeTabella
    Keys(3) = Contesto
    Return MyBase.Fill(Keys)
  End Function
  Public Function LoadByPrimaryKeys(ByVal Utente As Object, ByVal UtilizzoDatabase As Object, ByVal NomeTabella As Object, ByVal Contesto As Object) As Integer
    Dim Keys(3) As Object
    Keys(0) = Utente
    Keys(1) = UtilizzoDatabase
    Keys(2) = NomeTabella
    Keys(3) = Contesto
    Return MyBase.Load(Keys)
  End Function
End Class
