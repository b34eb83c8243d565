''' <summary>
''' Gives typed access, on top of the FdTable base, to a
''' FdDataset.SpoolMailRicevuteGenericheAllegatiDataTable whose key has two parts, ID and
''' Progressivo. The column properties and the string get/set pairs all read through the shadowing
''' Table property, so they work only after a constructor or the setter has supplied a table. Row
''' and NewRow cast the base results to the typed row class. The key methods pack ID and then
''' Progressivo into a two-element object array and pass it to the base Exists, Read, Find, Fill or
''' Load, and all six keep that order.
''' </summary>
<Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
Public Class FdSpoolMailRicevuteGenericheAllegati
Inherits Vellelio.Data.FdTable
#Region "Methods"
   ''' <summary>
   ''' Each constructor only forwards its arguments to the matching FdTable constructor. This one
   ''' passes no table, so a table must come from the base or from the Table setter before column
   ''' members are used.
   ''' </summary>
   Public Sub New()
      MyBase.New()
   End Sub
   Public Sub New(ByVal Table As FdDataset.SpoolMailRicevuteGenericheAllegatiDataTable)
      MyBase.New(Table)
   End Sub
   ''' <summary>
   ''' This is the only constructor that also hands an FdDatabase to the base.
   ''' </summary>
   Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.SpoolMailRicevuteGenericheAllegatiDataTable)
      MyBase.New(dataBase, Table)
   End Sub
#End Region
#Region "Table properties"
   ''' <summary>
   ''' Shadows the base Table with the typed table class. Code holding an FdTable reference still
   ''' reaches the base property, and Overridable lets a subclass replace this typed version.
   ''' </summary>
   Public Overridable Shadows Property Table() As FdDataset.SpoolMailRicevuteGenericheAllegatiDataTable
      Get
         ' DirectCast does no conversion. It throws InvalidCastException if the base holds a table
         ' of another type, and it returns Nothing if the base holds none.
         Return DirectCast(MyBase.Table, FdDataset.SpoolMailRicevuteGenericheAllegatiDataTable)
      End Get
      Set(ByVal Value As FdDataset.SpoolMailRicevuteGenericheAllegatiDataTable)
         ' Stores the typed table in the base, so the base and every typed member here share one
         ' table instance.
         MyBase.Table = Value
      End Set
   End Property
   ''' <summary>
   ''' Each column property dereferences Table, so with no table assigned it throws
   ''' NullReferenceException instead of returning Nothing.
   ''' </summary>
   Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
      Get
         Return Table.rowguidColumn
      End Get
   End Property
   Public ReadOnly Property IDColumn() As System.Data.DataColumn
      Get
         Return Table.IDColumn
      End Get
   End Property
   Public ReadOnly Property ProgressivoColumn() As System.Data.DataColumn
      Get
         Return Table.ProgressivoColumn
      End Get
   End Property
   Public ReadOnly Property NomeOriginaleColumn() As System.Data.DataColumn
      Get
         Return Table.NomeOriginaleColumn
      End Get
   End Property
   Public ReadOnly Property AllegatoInBytesColumn() As System.Data.DataColumn
      Get
         Return Table.AllegatoInBytesColumn
      End Get
   End Property
   Public ReadOnly Property UtenteCreazioneColumn() As System.Data.DataColumn
      Get
         Return Table.UtenteCreazioneColumn
      End Get
   End Property
   Public ReadOnly Property DataCreazioneColumn() As System.Data.DataColumn
      Get
         Return Table.DataCreazioneColumn
      End Get
   End Property
   Public ReadOnly Property UtenteModificaColumn() As System.Data.DataColumn
      Get
         Return Table.UtenteModificaColumn
      End Get
   End Property
   Public ReadOnly Property DataModificaColumn() As System.Data.DataColumn
      Get
         Return Table.DataModificaColumn
      End Get
   End Property
   Public ReadOnly Property __AutoNodoColumn() As System.Data.DataColumn
      Get
         Return Table.__AutoNodoColumn
      End Get
   End Property
   ''' <summary>
   ''' Casts the base's current row to the typed row class; a Nothing row stays Nothing.
   ''' </summary>
   Public ReadOnly Property Row() As FdDataset.SpoolMailRicevuteGenericheAllegatiRow
      Get
         Return DirectCast(MyBase.Row, FdDataset.SpoolMailRicevuteGenericheAllegatiRow)
      End Get
   End Property
   ''' <summary>
   ''' Each string accessor pair passes the column object, not its name, to the base SetByString and
   ''' GetInString, which leaves the conversion to and from text to the base.
   ''' </summary>
   Public Sub SetrowguidByString(ByVal strValue As String)
      SetByString(Table.rowguidColumn, strValue)
   End Sub
   Public Function GetrowguidInString() As String
      Return GetInString(Table.rowguidColumn)
   End Function
   Public Sub SetIDByString(ByVal strValue As String)
      SetByString(Table.IDColumn, strValue)
   End Sub
   Public Function GetIDInString() As String
      Return GetInString(Table.IDColumn)
   End Function
   Public Sub SetProgressivoByString(ByVal strValue As String)
      SetByString(Table.ProgressivoColumn, strValue)
   End Sub
   Public Function GetProgressivoInString() As String
      Return GetInString(Table.ProgressivoColumn)
   End Function
   Public Sub SetNomeOriginaleByString(ByVal strValue As String)
      SetByString(Table.NomeOriginaleColumn, strValue)
   End Sub
   Public Function GetNomeOriginaleInString() As String
      Return GetInString(Table.NomeOriginaleColumn)
   End Function
   Public Sub SetAllegatoInBytesByString(ByVal strValue As String)
      SetByString(Table.AllegatoInBytesColumn, strValue)
   End Sub
   Public Function GetAllegatoInBytesInString() As String
      Return GetInString(Table.AllegatoInBytesColumn)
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
   ''' <summary>
   ''' Defaults fillData to False and onlyNOTNULLColumns to True before forwarding, then casts the
   ''' new base row to the typed row.
   ''' </summary>
   Public Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SpoolMailRicevuteGenericheAllegatiRow
      Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.SpoolMailRicevuteGenericheAllegatiRow)
   End Function
#End Region
#Region "Primary keys"
   ''' <summary>
   ''' Dim PK(1) makes a two-element array, and ID always goes in slot 0. For ID 5 and Progressivo 2
   ''' the base receives {5D, 2}.
   ''' </summary>
   Public Overloads Function Exists(ByVal ID As Decimal, ByVal Progressivo As Integer) As Boolean
      Dim PK(1) As Object
      PK(0) = ID
      PK(1) = Progressivo
      Return MyBase.Exists(PK)
   End Function
   ''' <summary>
   ''' The Object overload lets callers pass DBNull.Value or values not yet converted. When the
   ''' arguments already are Decimal and Integer, the typed overload above is chosen instead,
   ''' because those types are more specific than Object.
   ''' </summary>
   Public Overloads Function Exists(ByVal ID As Object, ByVal Progressivo As Object) As Boolean
      Dim PK(1) As Object
      PK(0) = ID
      PK(1) = Progressivo
      Return MyBase.Exists(PK)
   End Function
   ''' <summary>
   ''' Read and Find have only typed overloads, so Object values must be converted before calling
   ''' them.
   ''' </summary>
   Public Overloads Function Read(ByVal ID As Decimal, ByVal Progressivo As Integer) As Boolean
      Dim PK(1) As Object
      PK(0) = ID
      PK(1) = Progressivo
      Return MyBase.Read(PK)
   End Function
   Public Overloads Function Find(ByVal ID As Decimal, ByVal Progressivo As Integer) As Boolean
      Dim PK(1) As Object
      PK(0) = ID
      PK(1) = Progressivo
      Return MyBase.Find(PK)
   End Function
   ''' <summary>
   ''' Returns the Integer from the base Fill unchanged; the key array is built exactly as in
   ''' Exists.
   ''' </summary>
   Public Function FillByPrimaryKeys(ByVal ID As Object, ByVal Progressivo As Object) As Integer
      Dim PK(1) As Object
      PK(0) = ID
      PK(1) = Progressivo
      Return Fill(PK)
   End Function
   ''' <summary>
   ''' Uses the same key packing as FillByPrimaryKeys but calls the base Load instead of Fill.
   ''' </summary>
   Public Function LoadByPrimaryKeys(ByVal ID As Object, ByVal Progressivo As Object) As Integer
      Dim PK(1) As Object
      PK(0) = ID
      PK(1) = Progressivo
      Return Load(PK)
   End Function
#End Region
End Class
