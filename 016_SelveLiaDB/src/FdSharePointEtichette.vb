''' <summary>
''' Gives typed access to the SharePointEtichette DataTable through the shared FdTable base, which
''' keeps the table and the optional database. Table and Row cast what the base holds into the typed
''' classes. The column accessors and string pairs work through that Table on each call. Unlike the
''' other wrappers, the key is the single value Tick, typed as Decimal. Every key method wraps it in
''' a one-slot object array and returns the result of the matching base Exists, Read, Find, Fill or
''' Load.
''' </summary>
Public Class FdSharePointEtichette
  Inherits Vellelio.Data.FdTable
  Public Sub New()
    MyBase.New()
  End Sub
  Public Sub New(ByVal Table As SelveLia.DB.FdDataset.SharePointEtichetteDataTable)
    MyBase.New(Table)
  End Sub
  ''' <summary>
  ''' Both arguments go to the base unchanged, and later calls see the table only through the base
  ''' property.
  ''' </summary>
  Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As SelveLia.DB.FdDataset.SharePointEtichetteDataTable)
    MyBase.New(dataBase, Table)
  End Sub
  ''' <summary>
  ''' DirectCast fails with InvalidCastException if the base holds another table type, and returns
  ''' Nothing when no table is set. Shadows hides this typed property from callers that use an
  ''' FdTable reference.
  ''' </summary>
  Public Overridable Shadows Property Table() As SelveLia.DB.FdDataset.SharePointEtichetteDataTable
    Get
      Return DirectCast(MyBase.Table, SelveLia.DB.FdDataset.SharePointEtichetteDataTable)
    End Get
    Set(ByVal Value As SelveLia.DB.FdDataset.SharePointEtichetteDataTable)
      MyBase.Table = Value
    End Set
  End Property
  ''' <summary>
  ''' Column accessors read Me.Table on every call, so with no table they throw
  ''' NullReferenceException and after a swap they return the new table's columns.
  ''' </summary>
  Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
    Get
      Return Me.Table.rowguidColumn
    End Get
  End Property
  ''' <summary>
  ''' Tick is the only column the key methods use. The others, from AmbienteDiEsecuzione to
  ''' Parametri, do not take part in lookups.
  ''' </summary>
  Public ReadOnly Property TickColumn() As System.Data.DataColumn
    Get
      Return Me.Table.TickColumn
    End Get
  End Property
  Public ReadOnly Property AmbienteDiEsecuzioneColumn() As System.Data.DataColumn
    Get
      Return Me.Table.AmbienteDiEsecuzioneColumn
    End Get
  End Property
  Public ReadOnly Property TabellaColumn() As System.Data.DataColumn
    Get
      Return Me.Table.TabellaColumn
    End Get
  End Property
  Public ReadOnly Property CartellaColumn() As System.Data.DataColumn
    Get
      Return Me.Table.CartellaColumn
    End Get
  End Property
  Public ReadOnly Property SerieColumn() As System.Data.DataColumn
    Get
      Return Me.Table.SerieColumn
    End Get
  End Property
  Public ReadOnly Property NumeroColumn() As System.Data.DataColumn
    Get
      Return Me.Table.NumeroColumn
    End Get
  End Property
  Public ReadOnly Property ParametriColumn() As System.Data.DataColumn
    Get
      Return Me.Table.ParametriColumn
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
  ''' The cast passes Nothing through and throws InvalidCastException for a row of a different typed
  ''' table.
  ''' </summary>
  Public Shadows ReadOnly Property Row() As SelveLia.DB.FdDataset.SharePointEtichetteRow
    Get
      Return DirectCast(MyBase.Row, SelveLia.DB.FdDataset.SharePointEtichetteRow)
    End Get
  End Property
  Public Sub SetrowguidByString(ByVal strValue As String)
    SetByString(Me.Table.rowguidColumn, strValue)
  End Sub
  Public Function GetrowguidInString() As String
    Return Me.GetInString(Me.Table.rowguidColumn)
  End Function
  ''' <summary>
  ''' Because Tick is typed as Decimal in the key methods, SetTickByString leaves it to the base
  ''' SetByString to turn the text into the column's value.
  ''' </summary>
  Public Sub SetTickByString(ByVal strValue As String)
    SetByString(Me.Table.TickColumn, strValue)
  End Sub
  Public Function GetTickInString() As String
    Return Me.GetInString(Me.Table.TickColumn)
  End Function
  Public Sub SetAmbienteDiEsecuzioneByString(ByVal strValue As String)
    SetByString(Me.Table.AmbienteDiEsecuzioneColumn, strValue)
  End Sub
  Public Function GetAmbienteDiEsecuzioneInString() As String
    Return Me.GetInString(Me.Table.AmbienteDiEsecuzioneColumn)
  End Function
  Public Sub SetTabellaByString(ByVal strValue As String)
    SetByString(Me.Table.TabellaColumn, strValue)
  End Sub
  Public Function GetTabellaInString() As String
    Return Me.GetInString(Me.Table.TabellaColumn)
  End Function
  Public Sub SetCartellaByString(ByVal strValue As String)
    SetByString(Me.Table.CartellaColumn, strValue)
  End Sub
  Public Function GetCartellaInString() As String
    Return Me.GetInString(Me.Table.CartellaColumn)
  End Function
  Public Sub SetSerieByString(ByVal strValue As String)
    SetByString(Me.Table.SerieColumn, strValue)
  End Sub
  Public Function GetSerieInString() As String
    Return Me.GetInString(Me.Table.SerieColumn)
  End Function
  Public Sub SetNumeroByString(ByVal strValue As String)
    SetByString(Me.Table.NumeroColumn, strValue)
  End Sub
  Public Function GetNumeroInString() As String
    Return Me.GetInString(Me.Table.NumeroColumn)
  End Function
  Public Sub SetParametriByString(ByVal strValue As String)
    SetByString(Me.Table.ParametriColumn, strValue)
  End Sub
  Public Function GetParametriInString() As String
    Return Me.GetInString(Me.Table.ParametriColumn)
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
  ''' With the defaults the base is asked for an unfilled row limited to NOT NULL columns, and the
  ''' result is cast to SharePointEtichetteRow.
  ''' </summary>
  Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As SelveLia.DB.FdDataset.SharePointEtichetteRow
    Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), SelveLia.DB.FdDataset.SharePointEtichetteRow)
  End Function
  Public Function Exists(ByVal Tick As Decimal) As Boolean
    ' Keys(0) declares an upper bound of 0, so the array holds exactly one slot. Exists(42D)
    ' builds {42D}, the Decimal boxed as an Object.
    Dim Keys(0) As Object
    Keys(0) = Tick
    Return MyBase.Exists(Keys)
  End Function
  ''' <summary>
  ''' The Object overload lets a caller pass DBNull.Value or a value taken from another row without
  ''' converting it to Decimal first. A Decimal argument binds to the Decimal overload above.
  ''' </summary>
  Public Function Exists(ByVal Tick As Object) As Boolean
    Dim Keys(0) As Object
    Keys(0) = Tick
    Return MyBase.Exists(Keys)
  End Function
  ''' <summary>
  ''' Read and Find have only the Decimal overload, so an Integer argument such as 7 widens to 7D
  ''' before it is stored in the key.
  ''' </summary>
  Public Function Read(ByVal Tick As Decimal) As Boolean
    Dim Keys(0) As Object
    Keys(0) = Tick
    Return MyBase.Read(Keys)
  End Function
  Public Function Find(ByVal Tick As Decimal) As Boolean
    Dim Keys(0) As Object
    Keys(0) = Tick
    Return MyBase.Find(Keys)
  End Function
  ''' <summary>
  ''' FillByPrimaryKeys and LoadByPrimaryKeys accept Object and return the base Integer result
  ''' unchanged, using the same one-slot key.
  ''' </summary>
  Public Function FillByPrimaryKeys(ByVal Tick As Object) As Integer
    Dim Keys(0) As Object
    Keys(0) = Tick
    Return MyBase.Fill(Keys)
  End Function
  Public Function LoadByPrimaryKeys(ByVal Tick As Object) As Integer
    Dim Keys(0) As Object
    Keys(0) = Tick
    Return MyBase.Load(Keys)
  End Function
End Class
