' Typed access to the Individui table over FdTable, where the lookups take the key Individuo as an
' Integer. Each member either casts base results to the Individui dataset types or hands a column,
' a string or a key to the base, so fetching and row state are kept in FdTable. Column and string
' accessors depend on the Table property and so on a table being set first. Lookups box the
' Integer key into a one-element Object array, and the same key name appears as a plain column in
' FdIButton.
Imports Vellelio.Data

Public Class FdIndividui
  Inherits FdTable

  Public Sub New()
    MyBase.New()
  End Sub
  Public Sub New(ByVal Table As FdDataset.IndividuiDataTable)
    MyBase.New(Table)
  End Sub

  Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.IndividuiDataTable)
    MyBase.New(dataBase, Table)
  End Sub

  ''' <summary>
  ''' The typed getter is a CType over the base table: Nothing stays Nothing, and a table of another
  ''' type throws InvalidCastException. Callers holding an FdTable reference bypass this Shadows
  ''' member.
  ''' </summary>
  Public Overridable Shadows Property Table() As FdDataset.IndividuiDataTable
    Get
      Return CType(MyBase.Table, FdDataset.IndividuiDataTable)
    End Get
    Set(ByVal value As FdDataset.IndividuiDataTable)
      MyBase.Table = value
    End Set
  End Property

  ''' <summary>
  ''' With no table set this throws NullReferenceException, here and in every column property below.
  ''' </summary>
  Public ReadOnly Property rowguidColumn() As DataColumn
    Get
      Return Table.rowguidColumn
    End Get
  End Property

  Public ReadOnly Property IndividuoColumn() As DataColumn
    Get
      Return Table.IndividuoColumn
    End Get
  End Property

  Public ReadOnly Property NomeColumn() As DataColumn
    Get
      Return Table.NomeColumn
    End Get
  End Property

  Public ReadOnly Property CognomeColumn() As DataColumn
    Get
      Return Table.CognomeColumn
    End Get
  End Property

  Public ReadOnly Property CartellinoColumn() As DataColumn
    Get
      Return Table.CartellinoColumn
    End Get
  End Property

  Public ReadOnly Property NegozioAbitualeColumn() As DataColumn
    Get
      Return Table.NegozioAbitualeColumn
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
  ''' Cast of the base Row. A row of another type throws InvalidCastException, and Nothing comes
  ''' back as Nothing.
  ''' </summary>
  Public Shadows ReadOnly Property Row() As FdDataset.IndividuiRow
    Get
      Return CType(MyBase.Row, FdDataset.IndividuiRow)
    End Get
  End Property

  Public Sub SetrowguidByString(ByVal strValue As String)
    SetByString(Table.rowguidColumn, strValue)
  End Sub

  Public Function GetrowguidInString() As String
    Return Me.GetInString(Table.rowguidColumn)
  End Function

  ''' <summary>
  ''' The lookups below take Individuo as an Integer, yet here it is set from a string. Turning the
  ''' text into the column's value is done by the base SetByString.
  ''' </summary>
  Public Sub SetIndividuoByString(ByVal strValue As String)
    SetByString(Table.IndividuoColumn, strValue)
  End Sub

  Public Function GetIndividuoInString() As String
    Return Me.GetInString(Table.IndividuoColumn)
  End Function

  Public Sub SetNomeByString(ByVal strValue As String)
    SetByString(Table.NomeColumn, strValue)
  End Sub

  Public Function GetNomeInString() As String
    Return Me.GetInString(Table.NomeColumn)
  End Function

  Public Sub SetCognomeByString(ByVal strValue As String)
    SetByString(Table.CognomeColumn, strValue)
  End Sub

  Public Function GetCognomeInString() As String
    Return Me.GetInString(Table.CognomeColumn)
  End Function

  Public Sub SetCartellinoByString(ByVal strValue As String)
    SetByString(Table.CartellinoColumn, strValue)
  End Sub

  Public Function GetCartellinoInString() As String
    Return Me.GetInString(Table.CartellinoColumn)
  End Function

  Public Sub SetNegozioAbitualeByString(ByVal strValue As String)
    SetByString(Table.NegozioAbitualeColumn, strValue)
  End Sub

  Public Function GetNegozioAbitualeInString() As String
    Return Me.GetInString(Table.NegozioAbitualeColumn)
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
  ''' Forwards both flags, so NewRow() alone means fillData False and onlyNOTNULLColumns True.
  ''' </summary>
  Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.IndividuiRow
    Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.IndividuiRow)
  End Function


#Region " Clausola Where : Individuo "

  ''' <summary>
  ''' Exists(42) boxes 42 into New Object() {42}. An Integer, or anything that widens to Integer,
  ''' binds here. A Long widens only to Object, so it binds to the overload below instead.
  ''' </summary>
  Public Function Exists(ByVal Individuo As Integer) As Boolean
    Return MyBase.Exists(New Object() {Individuo})
  End Function

  Public Function Exists(ByVal Individuo As Object) As Boolean
    Return MyBase.Exists(New Object() {Individuo})
  End Function

  ''' <summary>
  ''' Read and Find take only Integer, so a Long argument needs a narrowing conversion. That is a
  ''' compile error under Option Strict On, and otherwise an OverflowException at run time above
  ''' Integer.MaxValue.
  ''' </summary>
  Public Function Read(ByVal Individuo As Integer) As Boolean
    Return MyBase.Read(New Object() {Individuo})
  End Function

  Public Function Find(ByVal Individuo As Integer) As Boolean
    Return MyBase.Find(New Object() {Individuo})
  End Function

  ''' <summary>
  ''' These take Object, so the key reaches the base with whatever type the caller passes, inside a
  ''' one-element array. The base's Integer result is returned unchanged.
  ''' </summary>
  Public Function FillByPrimaryKeys(ByVal Individuo As Object) As Integer
    Return MyBase.Fill(New Object() {Individuo})
  End Function

  Public Function LoadByPrimaryKeys(ByVal Individuo As Object) As Integer
    Return MyBase.Load(New Object() {Individuo})
  End Function

#End Region

End Class
