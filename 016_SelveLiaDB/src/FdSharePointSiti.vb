''' <summary>
''' Gives typed access to the SharePointSiti DataTable over the shared FdTable base, which stores
''' the table and optional database passed to the constructors. Typed Table and Row properties cast
''' what the base holds. The column accessors and string get/set pairs resolve columns through that
''' Table on each call. The key is the pair Sito and AmbienteDiEsecuzione, in that order, and each
''' key method passes a two-slot array to the base Exists, Read, Find, Fill or Load and returns its
''' result.
''' </summary>
Public Class FdSharePointSiti
  Inherits Vellelio.Data.FdTable
  Public Sub New()
    MyBase.New()
  End Sub
  Public Sub New(ByVal Table As SelveLia.DB.FdDataset.SharePointSitiDataTable)
    MyBase.New(Table)
  End Sub
  ''' <summary>
  ''' The database and table go to the base unchanged, which makes the base the one place that holds
  ''' them.
  ''' </summary>
  Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As SelveLia.DB.FdDataset.SharePointSitiDataTable)
    MyBase.New(dataBase, Table)
  End Sub
  ''' <summary>
  ''' DirectCast throws InvalidCastException if the base table is another type, and Nothing passes
  ''' through. Shadows means an FdTable reference still sees the base property.
  ''' </summary>
  Public Overridable Shadows Property Table() As SelveLia.DB.FdDataset.SharePointSitiDataTable
    Get
      Return DirectCast(MyBase.Table, SelveLia.DB.FdDataset.SharePointSitiDataTable)
    End Get
    Set(ByVal Value As SelveLia.DB.FdDataset.SharePointSitiDataTable)
      MyBase.Table = Value
    End Set
  End Property
  ''' <summary>
  ''' Each accessor re-reads Me.Table, so a replaced table is picked up at once and a missing one
  ''' raises NullReferenceException.
  ''' </summary>
  Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
    Get
      Return Me.Table.rowguidColumn
    End Get
  End Property
  Public ReadOnly Property SitoColumn() As System.Data.DataColumn
    Get
      Return Me.Table.SitoColumn
    End Get
  End Property
  Public ReadOnly Property AmbienteDiEsecuzioneColumn() As System.Data.DataColumn
    Get
      Return Me.Table.AmbienteDiEsecuzioneColumn
    End Get
  End Property
  ''' <summary>
  ''' Sequenza and Descrizione are ordinary columns with string pairs. Neither is part of the
  ''' two-value key.
  ''' </summary>
  Public ReadOnly Property SequenzaColumn() As System.Data.DataColumn
    Get
      Return Me.Table.SequenzaColumn
    End Get
  End Property
  Public ReadOnly Property DescrizioneColumn() As System.Data.DataColumn
    Get
      Return Me.Table.DescrizioneColumn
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
  ''' The cast returns Nothing for a missing row and throws InvalidCastException for a row of
  ''' another typed table.
  ''' </summary>
  Public Shadows ReadOnly Property Row() As SelveLia.DB.FdDataset.SharePointSitiRow
    Get
      Return DirectCast(MyBase.Row, SelveLia.DB.FdDataset.SharePointSitiRow)
    End Get
  End Property
  ''' <summary>
  ''' Each string pair picks its column and leaves the conversion between text and the column's type
  ''' to the base SetByString and GetInString.
  ''' </summary>
  Public Sub SetrowguidByString(ByVal strValue As String)
    SetByString(Me.Table.rowguidColumn, strValue)
  End Sub
  Public Function GetrowguidInString() As String
    Return Me.GetInString(Me.Table.rowguidColumn)
  End Function
  Public Sub SetSitoByString(ByVal strValue As String)
    SetByString(Me.Table.SitoColumn, strValue)
  End Sub
  Public Function GetSitoInString() As String
    Return Me.GetInString(Me.Table.SitoColumn)
  End Function
  Public Sub SetAmbienteDiEsecuzioneByString(ByVal strValue As String)
    SetByString(Me.Table.AmbienteDiEsecuzioneColumn, strValue)
  End Sub
  Public Function GetAmbienteDiEsecuzioneInString() As String
    Return Me.GetInString(Me.Table.AmbienteDiEsecuzioneColumn)
  End Function
  Public Sub SetSequenzaByString(ByVal strValue As String)
    SetByString(Me.Table.SequenzaColumn, strValue)
  End Sub
  Public Function GetSequenzaInString() As String
    Return Me.GetInString(Me.Table.SequenzaColumn)
  End Function
  Public Sub SetDescrizioneByString(ByVal strValue As String)
    SetByString(Me.Table.DescrizioneColumn, strValue)
  End Sub
  Public Function GetDescrizioneInString() As String
    Return Me.GetInString(Me.Table.DescrizioneColumn)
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
  ''' The default arguments ask the base for an unfilled row limited to NOT NULL columns, which is
  ''' then cast to SharePointSitiRow.
  ''' </summary>
  Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As SelveLia.DB.FdDataset.SharePointSitiRow
    Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), SelveLia.DB.FdDataset.SharePointSitiRow)
  End Function
  Public Function Exists(ByVal Sito As String, ByVal AmbienteDiEsecuzione As String) As Boolean
    ' Keys(1) has an upper bound of 1, so the array has two slots. Exists("s", "e") builds {"s",
    ' "e"}, and swapping the arguments looks up a different key.
    Dim Keys(1) As Object
    Keys(0) = Sito
    Keys(1) = AmbienteDiEsecuzione
    Return MyBase.Exists(Keys)
  End Function
  ''' <summary>
  ''' The Object overload takes DBNull.Value or values that are not strings. Two String arguments
  ''' bind to the String overload instead.
  ''' </summary>
  Public Function Exists(ByVal Sito As Object, ByVal AmbienteDiEsecuzione As Object) As Boolean
    Dim Keys(1) As Object
    Keys(0) = Sito
    Keys(1) = AmbienteDiEsecuzione
    Return MyBase.Exists(Keys)
  End Function
  ''' <summary>
  ''' Read and Find take only strings and build the same array as Exists.
  ''' </summary>
  Public Function Read(ByVal Sito As String, ByVal AmbienteDiEsecuzione As String) As Boolean
    Dim Keys(1) As Object
    Keys(0) = Sito
    Keys(1) = AmbienteDiEsecuzione
    Return MyBase.Read(Keys)
  End Function
  Public Function Find(ByVal Sito As String, ByVal AmbienteDiEsecuzione As String) As Boolean
    Dim Keys(1) As Object
    Keys(0) = Sito
    Keys(1) = AmbienteDiEsecuzione
    Return MyBase.Find(Keys)
  End Function
  ''' <summary>
  ''' FillByPrimaryKeys and LoadByPrimaryKeys use Object parameters, keep the
  ''' Sito-then-AmbienteDiEsecuzione order and return the base Integer result unchanged.
  ''' </summary>
  Public Function FillByPrimaryKeys(ByVal Sito As Object, ByVal AmbienteDiEsecuzione As Object) As Integer
    Dim Keys(1) As Object
    Keys(0) = Sito
    Keys(1) = AmbienteDiEsecuzione
    Return MyBase.Fill(Keys)
  End Function
  Public Function LoadByPrimaryKeys(ByVal Sito As Object, ByVal AmbienteDiEsecuzione As Object) As Integer
    Dim Keys(1) As Object
    Keys(0) = Sito
    Keys(1) = AmbienteDiEsecuzione
    Return MyBase.Load(Keys)
  End Function
End Class
