' Shows the price lists that apply to one producer and article, with each list's description and
' complementary list. On load it reads the vwListini view and adds one search criterion per list
' to the stored-procedure searcher. It then binds the searcher's output table to the cntListini
' grid and restores the saved grid layout. When a search begins, each result row is filled in from
' vwListini. On close the layout is saved and the dataset and searcher are released.
Imports Vellelio.Commerce.Sistema

Partial Public Class ListiniForm

#Region " Declarations "
	Private _produttore As String
	Private _articolo As String
	''' <summary>
	''' Key under which the grid layout is both read on load and written on close, so the two must
	''' match.
	''' </summary>
	Private _context As String = "SearchProduttoreArticolo"
	Private _listinoSearcher As StoredProcedures.Listino

	Private _dataset As VellelioCommerce.DB.FdDataset
	Private _tableSource As DataTable

	Private Const DescrizioneColumnName As String = "DescrizioneListino"
	Private Const ListinoComplementareColumnName As String = "ListinoComplementare"

#End Region

#Region " Public routines "
	Public Sub New()
		MyBase.New()

		InitializeComponent()
	End Sub

#End Region

#Region " Public Properties "
	''' <summary>
	''' Must be set before the form loads, because Load copies it into every search criterion.
	''' </summary>
	Public Property AdProduttore() As String
		Get
			Return _produttore
		End Get
		Set(ByVal Value As String)
			_produttore = Value
		End Set
	End Property

	Public Property AdArticolo() As String
		Get
			Return _articolo
		End Get
		Set(ByVal Value As String)
			_articolo = Value
		End Set
	End Property
#End Region

#Region " Form's Event handlers "
	Private Sub ListiniForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		_listinoSearcher = New StoredProcedures.Listino(Globals.ApplicationDatabase, StoredProcedures.Listino.ExecutionType.Normal)

		_dataset = New VellelioCommerce.DB.FdDataset
		Globals.ApplicationDatabase.Load(_dataset.vwListini)

		Dim listino As Integer
		' Both list bounds are the same number, so each criterion covers exactly one list, at the
		' configured work date.
		For listino = 0 To _dataset.vwListini.Count - 1
			_listinoSearcher.AddSearchCriteria(_dataset.vwListini(listino).Listino, _dataset.vwListini(listino).Listino, _
			_produttore, _
			_articolo, _
			0, 0, 0, 0, Vellelio.Configuration.Env.Workdate)
		Next

		' Columns added to this table show in the grid, which is bound to the same dataset and
		' table name.
		_tableSource = _listinoSearcher.GetListOutPut.DataSet.Tables(_listinoSearcher.GetListOutPut.TableName)

		_tableSource.Columns.Add(DescrizioneColumnName)
		_tableSource.Columns.Add(ListinoComplementareColumnName)

		cntListini.FdDatabase = Nothing
		cntListini.FdDataset = _listinoSearcher.GetListOutPut.DataSet
		cntListini.FdTableName = _listinoSearcher.GetListOutPut.TableName

		cntListini.FdConfiguration = Vellelio.UI.Common.Base.ReadFromDocumentsAndSettings(cntListini.FdTableName, _
		  _context, "", Vellelio.UI.Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)

		cntListini.Visible = True
		_listinoSearcher.Execute()
		cntListini.FdPerformSearch(False, False)
	End Sub

	Private Sub ListiniForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

		' Flushes the grid's current layout before writing it, so the next opening restores it.
		cntListini.FdUpdateConfiguration()
		Vellelio.UI.Common.Base.WriteToDocumentsAndSettings(cntListini, cntListini.FdTableName, _
			_context, "", False, False)

		_dataset.Dispose()
		_dataset = Nothing
		_listinoSearcher.Dispose()
		_listinoSearcher = Nothing
	End Sub

	Private Sub cntListini_FdCancelRequested(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntListini.FdCancelRequested
		Me.Close()
	End Sub

	Private Sub cntListini_FdSearchBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntListini.FdSearchBegin
		Dim r As DataRow
		For Each r In _tableSource.Rows
			Dim row As VellelioCommerce.DB.FdDataset.vwListiniRow = Nothing
			' For example, ListinoStandard 3 builds the filter "Listino = 3". Without a match, or
			' where a field is null, the added columns stay empty.
			If _dataset.vwListini.Select("Listino = " & r("ListinoStandard").ToString).Length > 0 Then
				row = CType(_dataset.vwListini.Select("Listino = " & r("ListinoStandard").ToString)(0), VellelioCommerce.DB.FdDataset.vwListiniRow)

				If Not (row.IsDescrizioneNull) Then
					r(ListiniForm.DescrizioneColumnName) = row.Descrizione
				End If
				If (Not row.IsListinoComplementareNull) Then
					r(ListiniForm.ListinoComplementareColumnName) = row.ListinoComplementare
				End If
			End If
		Next

	End Sub
#End Region

End Class
