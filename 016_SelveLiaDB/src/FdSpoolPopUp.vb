''' <summary>
''' Gives typed access, on top of the FdTable base, to a FdDataset.SpoolPopUpDataTable keyed by a
''' single ID value. It follows the same pattern as the two-part-key wrapper above. The column
''' properties and string get/set pairs all read through the shadowing Table property, and Row and
''' NewRow cast base results to the typed row. The key methods wrap the ID in a one-element object
''' array for the base Exists, Read, Find, Fill or Load. A table has to be supplied, through a
''' constructor or the Table setter, before any column member is touched.
''' </summary>
<Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1034:NestedTypesShouldNotBeVisible")> _
Public Class FdSpoolPopUp
Inherits Vellelio.Data.FdTable
#Region "Methods"
   ''' <summary>
   ''' Forwards to the parameterless base constructor. No table is passed, so one has to come from
   ''' the base or from the Table setter before column members are used.
   ''' </summary>
   Public Sub New()
      MyBase.New()
   End Sub
   ''' <summary>
   ''' Hands the typed table to the base without a database object.
   ''' </summary>
   Public Sub New(ByVal Table As FdDataset.SpoolPopUpDataTable)
      MyBase.New(Table)
   End Sub
   ''' <summary>
   ''' This is the only constructor that also supplies an FdDatabase to the base.
   ''' </summary>
   Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.SpoolPopUpDataTable)
      MyBase.New(dataBase, Table)
   End Sub
#End Region
#Region "Table properties"
   ''' <summary>
   ''' Shadows rather than overrides the base Table. A call through an FdTable reference reaches the
   ''' base property and gets the untyped table, while Overridable lets a derived class replace this
   ''' typed one.
   ''' </summary>
   Public Overridable Shadows Property Table() As FdDataset.SpoolPopUpDataTable
      Get
         ' DirectCast throws InvalidCastException if the base holds a table of another type, and
         ' it returns Nothing when no table is set.
         Return DirectCast(MyBase.Table, FdDataset.SpoolPopUpDataTable)
      End Get
      Set(ByVal Value As FdDataset.SpoolPopUpDataTable)
         ' Writes through to the base, so the base and every typed member here work on one shared
         ' table instance.
         MyBase.Table = Value
      End Set
   End Property
   ''' <summary>
   ''' Every column property dereferences Table, so with no table assigned each one throws
   ''' NullReferenceException rather than returning Nothing.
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
   Public ReadOnly Property DestinatarioColumn() As System.Data.DataColumn
      Get
         Return Table.DestinatarioColumn
      End Get
   End Property
   Public ReadOnly Property MittenteColumn() As System.Data.DataColumn
      Get
         Return Table.MittenteColumn
      End Get
   End Property
   Public ReadOnly Property TitoloColumn() As System.Data.DataColumn
      Get
         Return Table.TitoloColumn
      End Get
   End Property
   Public ReadOnly Property OggettoColumn() As System.Data.DataColumn
      Get
         Return Table.OggettoColumn
      End Get
   End Property
   Public ReadOnly Property TestoColumn() As System.Data.DataColumn
      Get
         Return Table.TestoColumn
      End Get
   End Property
   Public ReadOnly Property ColoreColumn() As System.Data.DataColumn
      Get
         Return Table.ColoreColumn
      End Get
   End Property
   Public ReadOnly Property InviatoColumn() As System.Data.DataColumn
      Get
         Return Table.InviatoColumn
      End Get
   End Property
   Public ReadOnly Property RispostaAbilitataColumn() As System.Data.DataColumn
      Get
         Return Table.RispostaAbilitataColumn
      End Get
   End Property
   Public ReadOnly Property ChiusuraManualeColumn() As System.Data.DataColumn
      Get
         Return Table.ChiusuraManualeColumn
      End Get
   End Property
   Public ReadOnly Property ProcessoPrecedenteKillColumn() As System.Data.DataColumn
      Get
         Return Table.ProcessoPrecedenteKillColumn
      End Get
   End Property
   ''' <summary>
   ''' Like the other column properties, these return the DataColumn object itself, not a value; the
   ''' column's data type is defined by the typed table.
   ''' </summary>
   Public ReadOnly Property MovimentoMillisecondiColumn() As System.Data.DataColumn
      Get
         Return Table.MovimentoMillisecondiColumn
      End Get
   End Property
   Public ReadOnly Property PausaMillisecondiColumn() As System.Data.DataColumn
      Get
         Return Table.PausaMillisecondiColumn
      End Get
   End Property
   Public ReadOnly Property RicevutoColumn() As System.Data.DataColumn
      Get
         Return Table.RicevutoColumn
      End Get
   End Property
   Public ReadOnly Property ChiusoManualmenteColumn() As System.Data.DataColumn
      Get
         Return Table.ChiusoManualmenteColumn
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
   ''' Casts the base's current row to the typed row class; if the base has no row, the result is
   ''' Nothing.
   ''' </summary>
   Public ReadOnly Property Row() As FdDataset.SpoolPopUpRow
      Get
         Return DirectCast(MyBase.Row, FdDataset.SpoolPopUpRow)
      End Get
   End Property
   ''' <summary>
   ''' Each Set/Get pair passes the column object to the base SetByString or GetInString, which
   ''' leaves parsing and formatting of the text to the base.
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
   Public Sub SetDestinatarioByString(ByVal strValue As String)
      SetByString(Table.DestinatarioColumn, strValue)
   End Sub
   Public Function GetDestinatarioInString() As String
      Return GetInString(Table.DestinatarioColumn)
   End Function
   Public Sub SetMittenteByString(ByVal strValue As String)
      SetByString(Table.MittenteColumn, strValue)
   End Sub
   Public Function GetMittenteInString() As String
      Return GetInString(Table.MittenteColumn)
   End Function
   Public Sub SetTitoloByString(ByVal strValue As String)
      SetByString(Table.TitoloColumn, strValue)
   End Sub
   Public Function GetTitoloInString() As String
      Return GetInString(Table.TitoloColumn)
   End Function
   Public Sub SetOggettoByString(ByVal strValue As String)
      SetByString(Table.OggettoColumn, strValue)
   End Sub
   Public Function GetOggettoInString() As String
      Return GetInString(Table.OggettoColumn)
   End Function
   Public Sub SetTestoByString(ByVal strValue As String)
      SetByString(Table.TestoColumn, strValue)
   End Sub
   Public Function GetTestoInString() As String
      Return GetInString(Table.TestoColumn)
   End Function
   Public Sub SetColoreByString(ByVal strValue As String)
      SetByString(Table.ColoreColumn, strValue)
   End Sub
   Public Function GetColoreInString() As String
      Return GetInString(Table.ColoreColumn)
   End Function
   Public Sub SetInviatoByString(ByVal strValue As String)
      SetByString(Table.InviatoColumn, strValue)
   End Sub
   Public Function GetInviatoInString() As String
      Return GetInString(Table.InviatoColumn)
   End Function
   Public Sub SetRispostaAbilitataByString(ByVal strValue As String)
      SetByString(Table.RispostaAbilitataColumn, strValue)
   End Sub
   Public Function GetRispostaAbilitataInString() As String
      Return GetInString(Table.RispostaAbilitataColumn)
   End Function
   Public Sub SetChiusuraManualeByString(ByVal strValue As String)
      SetByString(Table.ChiusuraManualeColumn, strValue)
   End Sub
   Public Function GetChiusuraManualeInString() As String
      Return GetInString(Table.ChiusuraManualeColumn)
   End Function
   Public Sub SetProcessoPrecedenteKillByString(ByVal strValue As String)
      SetByString(Table.ProcessoPrecedenteKillColumn, strValue)
   End Sub
   Public Function GetProcessoPrecedenteKillInString() As String
      Return GetInString(Table.ProcessoPrecedenteKillColumn)
   End Function
   ''' <summary>
   ''' The millisecond columns go through the same string path, so a caller passes their numbers as
   ''' text, such as "500", and how that text is read is up to the base.
   ''' </summary>
   Public Sub SetMovimentoMillisecondiByString(ByVal strValue As String)
      SetByString(Table.MovimentoMillisecondiColumn, strValue)
   End Sub
   Public Function GetMovimentoMillisecondiInString() As String
      Return GetInString(Table.MovimentoMillisecondiColumn)
   End Function
   Public Sub SetPausaMillisecondiByString(ByVal strValue As String)
      SetByString(Table.PausaMillisecondiColumn, strValue)
   End Sub
   Public Function GetPausaMillisecondiInString() As String
      Return GetInString(Table.PausaMillisecondiColumn)
   End Function
   Public Sub SetRicevutoByString(ByVal strValue As String)
      SetByString(Table.RicevutoColumn, strValue)
   End Sub
   Public Function GetRicevutoInString() As String
      Return GetInString(Table.RicevutoColumn)
   End Function
   Public Sub SetChiusoManualmenteByString(ByVal strValue As String)
      SetByString(Table.ChiusoManualmenteColumn, strValue)
   End Sub
   Public Function GetChiusoManualmenteInString() As String
      Return GetInString(Table.ChiusoManualmenteColumn)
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
   ''' <summary>
   ''' Each column has a property, a Set/Get pair here and a name function in FdSpoolPopUpSchema; a
   ''' new column should keep that set complete.
   ''' </summary>
   Public Sub Set__AutoNodoByString(ByVal strValue As String)
      SetByString(Table.__AutoNodoColumn, strValue)
   End Sub
   Public Function Get__AutoNodoInString() As String
      Return GetInString(Table.__AutoNodoColumn)
   End Function
   ''' <summary>
   ''' Forwards fillData (default False) and onlyNOTNULLColumns (default True) to the base NewRow
   ''' and casts the result to the typed row.
   ''' </summary>
   Public Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SpoolPopUpRow
      Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.SpoolPopUpRow)
   End Function
#End Region
#Region "Primary keys"
   ''' <summary>
   ''' Dim PK(0) makes a one-element array, since this table's key is ID alone. Exists(7D) sends
   ''' {7D} to the base, while FdSpoolMailRicevuteGenericheAllegati sends two values.
   ''' </summary>
   Public Overloads Function Exists(ByVal ID As Decimal) As Boolean
      Dim PK(0) As Object
      PK(0) = ID
      Return MyBase.Exists(PK)
   End Function
   ''' <summary>
   ''' Takes Object so callers can pass DBNull.Value or an unconverted value; a Decimal argument
   ''' binds to the typed overload above instead.
   ''' </summary>
   Public Overloads Function Exists(ByVal ID As Object) As Boolean
      Dim PK(0) As Object
      PK(0) = ID
      Return MyBase.Exists(PK)
   End Function
   ''' <summary>
   ''' Read and Find exist only for a Decimal ID, so other values must be converted first.
   ''' </summary>
   Public Overloads Function Read(ByVal ID As Decimal) As Boolean
      Dim PK(0) As Object
      PK(0) = ID
      Return MyBase.Read(PK)
   End Function
   Public Overloads Function Find(ByVal ID As Decimal) As Boolean
      Dim PK(0) As Object
      PK(0) = ID
      Return MyBase.Find(PK)
   End Function
   ''' <summary>
   ''' Returns the base Fill result unchanged; only an Object overload exists here.
   ''' </summary>
   Public Function FillByPrimaryKeys(ByVal ID As Object) As Integer
      Dim PK(0) As Object
      PK(0) = ID
      Return Fill(PK)
   End Function
   ''' <summary>
   ''' Builds the same one-element key as FillByPrimaryKeys and passes it to the base Load instead.
   ''' </summary>
   Public Function LoadByPrimaryKeys(ByVal ID As Object) As Integer
      Dim PK(0) As Object
      PK(0) = ID
      Return Load(PK)
   End Function
#End Region
End Class
