Option Explicit On
Option Strict On

Imports Vellelio.Data

''' <summary>
''' This is a typed wrapper over FdTable for the SpoolFax table. It exposes the table, its columns
''' and the current row as SpoolFax types, and forwards all reading, writing, row creation and
''' lookup to the base class.
''' </summary>
Public Class FdSpoolFax
	Inherits Vellelio.Data.FdTable


#Region "Costruttori"
    ''' <summary>
    ''' Each constructor only chains to the matching base constructor, and nothing here sets up
    ''' state of its own.
    ''' </summary>
    Public Sub New()
		' VB requires a call to a base constructor as the first statement of a constructor, and
		' this one states what the compiler would insert anyway. Nothing here assigns a table.
		' Unless the base constructor supplies one, code built with this overload must set one
		' through the Table setter before using the column properties or the Set/Get pairs.
		MyBase.New()
	End Sub
	Public Sub New(ByVal Table As FdDataset.SpoolFaxDataTable)
		' The parameter's static type lets the compiler reject any table that is not a
		' SpoolFaxDataTable. That keeps the Table getter's cast from failing for objects built
		' this way. Nothing still compiles and reaches the base as is.
		MyBase.New(Table)
	End Sub
	''' <summary>
	''' Only this overload passes a database along with the table. The other two leave that choice
	''' to the base.
	''' </summary>
	Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.SpoolFaxDataTable)
		' dataBase is passed first, in the base parameter order. Only the table argument is
		' narrowed to a SpoolFax type by this class, and the FdDatabase is handed on as it comes.
		MyBase.New(dataBase, Table)
	End Sub
#End Region

#Region "Tables e Rows"
	''' <summary>
	''' Because this property shadows the base one, code that holds the object as FdTable reaches
	''' MyBase.Table directly and skips this cast and this setter. The getter's CType throws
	''' InvalidCastException if the base holds a table of any other type. The setter accepts only a
	''' SpoolFaxDataTable, so an assignment made through this class cannot cause that. Being
	''' Overridable, a subclass may override this member, though not the base one.
	''' </summary>
	Public Shadows Overridable Property Table() As FdDataset.SpoolFaxDataTable
		Get
			' For reference types, CType to a derived class is a plain reference conversion.
			' Nothing casts to Nothing without error. Any other result is the same object the base
			' holds, so changes made through the returned table are seen by the base.
			Return CType(MyBase.Table, FdDataset.SpoolFaxDataTable)
		End Get
		Set(ByVal value As FdDataset.SpoolFaxDataTable)
			' value can be Nothing, since the parameter is a reference type. After that, the
			' getter returns Nothing and every member that dereferences Me.Table fails until
			' another table is set.
			MyBase.Table = value
		End Set
	End Property
	''' <summary>
	''' Each column property reads Me.Table on every call rather than caching it. So it follows any
	''' later assignment to Table, and it throws NullReferenceException while no table is set.
	''' </summary>
	Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
		Get
			' The result is the DataColumn object itself, not a row value. Use it with a DataRow
			' indexer, or read its ColumnName, DataType or AllowDBNull, which come from the typed
			' table's definition.
			Return Me.Table.rowguidColumn
		End Get
	End Property
	Public ReadOnly Property IDColumn() As System.Data.DataColumn
		Get
			' This column's name matches the ID parameter of Exists, Read, Find, FillByPrimaryKeys
			' and LoadByPrimaryKeys below. Those methods pass the key straight to the base and
			' never refer to this property.
			Return Me.Table.IDColumn
		End Get
	End Property
	Public ReadOnly Property ServerSpoolColumn() As System.Data.DataColumn
		Get
			Return Me.Table.ServerSpoolColumn
		End Get
	End Property
	Public ReadOnly Property UtenteColumn() As System.Data.DataColumn
		Get
			Return Me.Table.UtenteColumn
		End Get
	End Property
	''' <summary>
	''' Like every column property here, this one is read-only and exposes only the column
	''' definition. Values change through the row itself or through the matching Set...ByString
	''' method below.
	''' </summary>
	Public ReadOnly Property DataOraEseguiIlAlleColumn() As System.Data.DataColumn
		Get
			Return Me.Table.DataOraEseguiIlAlleColumn
		End Get
	End Property
	Public ReadOnly Property DataOraAccodatoIlAlleColumn() As System.Data.DataColumn
		Get
			Return Me.Table.DataOraAccodatoIlAlleColumn
		End Get
	End Property
	Public ReadOnly Property DataOraInviatoIlAlleColumn() As System.Data.DataColumn
		Get
			Return Me.Table.DataOraInviatoIlAlleColumn
		End Get
	End Property
	''' <summary>
	''' The Popup properties form one consecutive block, and the Set/Get pairs below keep the same
	''' order. A new column is easiest to check when it sits at the same position in both lists.
	''' </summary>
	Public ReadOnly Property PopupColumn() As System.Data.DataColumn
		Get
			Return Me.Table.PopupColumn
		End Get
	End Property
	Public ReadOnly Property PopupNotificatoAlleColumn() As System.Data.DataColumn
		Get
			Return Me.Table.PopupNotificatoAlleColumn
		End Get
	End Property
	Public ReadOnly Property PopupColoreColumn() As System.Data.DataColumn
		Get
			Return Me.Table.PopupColoreColumn
		End Get
	End Property
	Public ReadOnly Property PopupTitoloColumn() As System.Data.DataColumn
		Get
			Return Me.Table.PopupTitoloColumn
		End Get
	End Property
	Public ReadOnly Property PopupOggettoColumn() As System.Data.DataColumn
		Get
			Return Me.Table.PopupOggettoColumn
		End Get
	End Property
	Public ReadOnly Property PopupTestoColumn() As System.Data.DataColumn
		Get
			Return Me.Table.PopupTestoColumn
		End Get
	End Property
	Public ReadOnly Property PopupChiusuraManualeColumn() As System.Data.DataColumn
		Get
			Return Me.Table.PopupChiusuraManualeColumn
		End Get
	End Property
	''' <summary>
	''' Each of these getters calls the Table property rather than MyBase.Table. Because Table is
	''' Overridable, an override of it in a subclass changes which table every column here comes
	''' from.
	''' </summary>
	Public ReadOnly Property FaxServerNomeColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxServerNomeColumn
		End Get
	End Property
	Public ReadOnly Property FaxCopertinaColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxCopertinaColumn
		End Get
	End Property
	Public ReadOnly Property FaxNomeDocumentoColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxNomeDocumentoColumn
		End Get
	End Property
	Public ReadOnly Property FaxDestinatarioNomeColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxDestinatarioNomeColumn
		End Get
	End Property
	Public ReadOnly Property FaxDestinatarioNumeroFaxColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxDestinatarioNumeroFaxColumn
		End Get
	End Property
	Public ReadOnly Property FaxMittenteNomeColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxMittenteNomeColumn
		End Get
	End Property
	Public ReadOnly Property FaxMittenteNumeroFaxColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxMittenteNumeroFaxColumn
		End Get
	End Property
	Public ReadOnly Property FaxMittenteSocietaColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxMittenteSocietaColumn
		End Get
	End Property
	Public ReadOnly Property FaxMittenteIndirizzoColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxMittenteIndirizzoColumn
		End Get
	End Property
	Public ReadOnly Property FaxMittenteTitoloColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxMittenteTitoloColumn
		End Get
	End Property
	Public ReadOnly Property FaxMittenteRepartoColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxMittenteRepartoColumn
		End Get
	End Property
	Public ReadOnly Property FaxMittenteUfficioColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxMittenteUfficioColumn
		End Get
	End Property
	Public ReadOnly Property FaxMittenteTelefonoAbitazioneColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxMittenteTelefonoAbitazioneColumn
		End Get
	End Property
	Public ReadOnly Property FaxMittenteTelefonoUfficioColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxMittenteTelefonoUfficioColumn
		End Get
	End Property
	Public ReadOnly Property FaxMittenteEMailColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxMittenteEMailColumn
		End Get
	End Property
	Public ReadOnly Property FaxMessaggioNotaColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxMessaggioNotaColumn
		End Get
	End Property
	Public ReadOnly Property FaxMessaggioOggettoColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxMessaggioOggettoColumn
		End Get
	End Property
	Public ReadOnly Property FaxInvioEsitoColumn() As System.Data.DataColumn
		Get
			Return Me.Table.FaxInvioEsitoColumn
		End Get
	End Property
	''' <summary>
	''' The Risposta block runs from here to RispostaAggiornamentoEsito. This class gives these
	''' columns no behaviour beyond returning the DataColumn, exactly as for the Fax and Popup
	''' blocks.
	''' </summary>
	Public ReadOnly Property RispostaAmbienteColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaAmbienteColumn
		End Get
	End Property
	Public ReadOnly Property RispostaUtilizzoColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaUtilizzoColumn
		End Get
	End Property
	Public ReadOnly Property RispostaNomeTabellaColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeTabellaColumn
		End Get
	End Property
	''' <summary>
	''' RispostaNomeCampoChiave1 to 8 here and RispostaValoreCampoChiave1 to 8 below form two
	''' numbered sets of eight, with each number appearing once in each set. The shown code treats
	''' every member on its own, with no loop or index linking the two sets.
	''' </summary>
	Public ReadOnly Property RispostaNomeCampoChiave1Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoChiave1Column
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoChiave2Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoChiave2Column
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoChiave3Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoChiave3Column
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoChiave4Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoChiave4Column
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoChiave5Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoChiave5Column
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoChiave6Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoChiave6Column
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoChiave7Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoChiave7Column
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoChiave8Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoChiave8Column
		End Get
	End Property
	''' <summary>
	''' This starts the second numbered set, in the same 1 to 8 order as the RispostaNomeCampoChiave
	''' set above.
	''' </summary>
	Public ReadOnly Property RispostaValoreCampoChiave1Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoChiave1Column
		End Get
	End Property
	Public ReadOnly Property RispostaValoreCampoChiave2Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoChiave2Column
		End Get
	End Property
	Public ReadOnly Property RispostaValoreCampoChiave3Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoChiave3Column
		End Get
	End Property
	Public ReadOnly Property RispostaValoreCampoChiave4Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoChiave4Column
		End Get
	End Property
	Public ReadOnly Property RispostaValoreCampoChiave5Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoChiave5Column
		End Get
	End Property
	Public ReadOnly Property RispostaValoreCampoChiave6Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoChiave6Column
		End Get
	End Property
	Public ReadOnly Property RispostaValoreCampoChiave7Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoChiave7Column
		End Get
	End Property
	Public ReadOnly Property RispostaValoreCampoChiave8Column() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoChiave8Column
		End Get
	End Property
	''' <summary>
	''' The six RispostaNomeCampo properties ending in Stringa, Decimale, Intero, Data, Booleano and
	''' Note are matched below by six RispostaValoreCampo properties with the same endings. The
	''' pairing exists only in the names.
	''' </summary>
	Public ReadOnly Property RispostaNomeCampoStringaColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoStringaColumn
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoDecimaleColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoDecimaleColumn
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoInteroColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoInteroColumn
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoDataColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoDataColumn
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoBooleanoColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoBooleanoColumn
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoNoteColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoNoteColumn
		End Get
	End Property
	Public ReadOnly Property RispostaValoreCampoStringaColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoStringaColumn
		End Get
	End Property
	Public ReadOnly Property RispostaValoreCampoDecimaleColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoDecimaleColumn
		End Get
	End Property
	Public ReadOnly Property RispostaValoreCampoInteroColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoInteroColumn
		End Get
	End Property
	Public ReadOnly Property RispostaValoreCampoDataColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoDataColumn
		End Get
	End Property
	Public ReadOnly Property RispostaValoreCampoBooleanoColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoBooleanoColumn
		End Get
	End Property
	Public ReadOnly Property RispostaValoreCampoNoteColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaValoreCampoNoteColumn
		End Get
	End Property
	''' <summary>
	''' This name and RispostaNomeCampoAvvenutaDataOra further down differ only by the inner word
	''' Risposta. They are separate columns of the typed table, so choose the member by its full
	''' name.
	''' </summary>
	Public ReadOnly Property RispostaNomeCampoRispostaAvvenutaDataOraColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoRispostaAvvenutaDataOraColumn
		End Get
	End Property
	''' <summary>
	''' Likewise, this column is distinct from RispostaNomeCampoElaborataDataOra below, and the two
	''' names differ only by the inner word Risposta.
	''' </summary>
	Public ReadOnly Property RispostaNomeCampoRispostaElaborataDataOraColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoRispostaElaborataDataOraColumn
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoRispostaUtenteColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoRispostaUtenteColumn
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoAvvenutaDataOraColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoAvvenutaDataOraColumn
		End Get
	End Property
	Public ReadOnly Property RispostaNomeCampoElaborataDataOraColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaNomeCampoElaborataDataOraColumn
		End Get
	End Property
	''' <summary>
	''' RispostaAvvenutaDataOra is another separate column. It is distinct from both
	''' RispostaNomeCampo...AvvenutaDataOra columns above, even though all three end the same way.
	''' </summary>
	Public ReadOnly Property RispostaAvvenutaDataOraColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaAvvenutaDataOraColumn
		End Get
	End Property
	Public ReadOnly Property RispostaElaborataDataOraColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaElaborataDataOraColumn
		End Get
	End Property
	Public ReadOnly Property RispostaAggiornamentoEsitoColumn() As System.Data.DataColumn
		Get
			Return Me.Table.RispostaAggiornamentoEsitoColumn
		End Get
	End Property
	''' <summary>
	''' UtenteCreazione, DataCreazione, UtenteModifica and DataModifica are exposed exactly like the
	''' other columns. Nothing in this class fills them, so whatever they hold is written by
	''' callers, through the row or the pairs below, or by base methods.
	''' </summary>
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
	''' <summary>
	''' A leading double underscore is a legal VB identifier. The name is used unchanged in the
	''' property, in the typed table member and in the Set__AutoNodo/Get__AutoNodo pair.
	''' </summary>
	Public ReadOnly Property __AutoNodoColumn() As System.Data.DataColumn
		Get
			Return Me.Table.__AutoNodoColumn
		End Get
	End Property
	''' <summary>
	''' This shadows the base Row, so only callers that hold the object as FdSpoolFax get the typed
	''' row. When the base Row is Nothing, this returns Nothing. A row of any other type throws
	''' InvalidCastException.
	''' </summary>
	Public Shadows ReadOnly Property Row() As FdDataset.SpoolFaxRow
		Get
			' As with Table, the cast keeps the reference. The typed row returned is the same
			' instance the base holds, so field changes made through it change the base row.
			Return CType(MyBase.Row, FdDataset.SpoolFaxRow)
		End Get
	End Property
#End Region

#Region "Getter and Setter"
	''' <summary>
	''' Every Set...ByString and Get...InString pair hands its typed column from Me.Table to the
	''' shared base SetByString and GetInString. Text parsing, formatting and null handling are
	''' therefore the same for every column and are decided in those base methods. Like the column
	''' properties, these resolve Me.Table at call time and fail with NullReferenceException when no
	''' table is assigned. A new column in the typed table needs a column property above and a pair
	''' here, named the same way.
	''' </summary>
	Public Sub SetrowguidByString(ByVal strValue As String)
		' The argument is a DataColumn taken from the typed table, not a column-name string. So a
		' column renamed or removed in the typed table breaks compilation here instead of failing
		' at run time.
		Me.SetByString(Me.Table.rowguidColumn, strValue)
	End Sub
	Public Function GetrowguidInString() As String
		' The declared result is String whatever the column holds. A value read here and written
		' back with SetrowguidByString goes through the base conversion in both directions rather
		' than being copied as its original type.
		Return Me.GetInString(Me.Table.rowguidColumn)
	End Function
	Public Sub SetIDByString(ByVal strValue As String)
		' Writing the ID column goes through the same text path as any other column. Exists,
		' defined below, reports whether a key is present and can be called before such a write.
		Me.SetByString(Me.Table.IDColumn, strValue)
	End Sub
	Public Function GetIDInString() As String
		Return Me.GetInString(Me.Table.IDColumn)
	End Function
	Public Sub SetServerSpoolByString(ByVal strValue As String)
		Me.SetByString(Me.Table.ServerSpoolColumn, strValue)
	End Sub
	Public Function GetServerSpoolInString() As String
		Return Me.GetInString(Me.Table.ServerSpoolColumn)
	End Function
	Public Sub SetUtenteByString(ByVal strValue As String)
		Me.SetByString(Me.Table.UtenteColumn, strValue)
	End Sub
	Public Function GetUtenteInString() As String
		Return Me.GetInString(Me.Table.UtenteColumn)
	End Function
	Public Sub SetDataOraEseguiIlAlleByString(ByVal strValue As String)
		Me.SetByString(Me.Table.DataOraEseguiIlAlleColumn, strValue)
	End Sub
	Public Function GetDataOraEseguiIlAlleInString() As String
		Return Me.GetInString(Me.Table.DataOraEseguiIlAlleColumn)
	End Function
	Public Sub SetDataOraAccodatoIlAlleByString(ByVal strValue As String)
		Me.SetByString(Me.Table.DataOraAccodatoIlAlleColumn, strValue)
	End Sub
	Public Function GetDataOraAccodatoIlAlleInString() As String
		Return Me.GetInString(Me.Table.DataOraAccodatoIlAlleColumn)
	End Function
	Public Sub SetDataOraInviatoIlAlleByString(ByVal strValue As String)
		Me.SetByString(Me.Table.DataOraInviatoIlAlleColumn, strValue)
	End Sub
	Public Function GetDataOraInviatoIlAlleInString() As String
		Return Me.GetInString(Me.Table.DataOraInviatoIlAlleColumn)
	End Function
	''' <summary>
	''' A setter and getter of one pair share no state beyond the typed column and the base's
	''' current row, so they can be called in any order. A Get before any Set returns whatever the
	''' base yields for that row.
	''' </summary>
	Public Sub SetPopupByString(ByVal strValue As String)
		Me.SetByString(Me.Table.PopupColumn, strValue)
	End Sub
	Public Function GetPopupInString() As String
		Return Me.GetInString(Me.Table.PopupColumn)
	End Function
	Public Sub SetPopupNotificatoAlleByString(ByVal strValue As String)
		Me.SetByString(Me.Table.PopupNotificatoAlleColumn, strValue)
	End Sub
	Public Function GetPopupNotificatoAlleInString() As String
		Return Me.GetInString(Me.Table.PopupNotificatoAlleColumn)
	End Function
	Public Sub SetPopupColoreByString(ByVal strValue As String)
		Me.SetByString(Me.Table.PopupColoreColumn, strValue)
	End Sub
	Public Function GetPopupColoreInString() As String
		Return Me.GetInString(Me.Table.PopupColoreColumn)
	End Function
	Public Sub SetPopupTitoloByString(ByVal strValue As String)
		Me.SetByString(Me.Table.PopupTitoloColumn, strValue)
	End Sub
	Public Function GetPopupTitoloInString() As String
		Return Me.GetInString(Me.Table.PopupTitoloColumn)
	End Function
	Public Sub SetPopupOggettoByString(ByVal strValue As String)
		Me.SetByString(Me.Table.PopupOggettoColumn, strValue)
	End Sub
	Public Function GetPopupOggettoInString() As String
		Return Me.GetInString(Me.Table.PopupOggettoColumn)
	End Function
	Public Sub SetPopupTestoByString(ByVal strValue As String)
		Me.SetByString(Me.Table.PopupTestoColumn, strValue)
	End Sub
	Public Function GetPopupTestoInString() As String
		Return Me.GetInString(Me.Table.PopupTestoColumn)
	End Function
	Public Sub SetPopupChiusuraManualeByString(ByVal strValue As String)
		Me.SetByString(Me.Table.PopupChiusuraManualeColumn, strValue)
	End Sub
	Public Function GetPopupChiusuraManualeInString() As String
		Return Me.GetInString(Me.Table.PopupChiusuraManualeColumn)
	End Function
	Public Sub SetFaxServerNomeByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxServerNomeColumn, strValue)
	End Sub
	Public Function GetFaxServerNomeInString() As String
		Return Me.GetInString(Me.Table.FaxServerNomeColumn)
	End Function
	Public Sub SetFaxCopertinaByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxCopertinaColumn, strValue)
	End Sub
	Public Function GetFaxCopertinaInString() As String
		Return Me.GetInString(Me.Table.FaxCopertinaColumn)
	End Function
	Public Sub SetFaxNomeDocumentoByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxNomeDocumentoColumn, strValue)
	End Sub
	Public Function GetFaxNomeDocumentoInString() As String
		Return Me.GetInString(Me.Table.FaxNomeDocumentoColumn)
	End Function
	Public Sub SetFaxDestinatarioNomeByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxDestinatarioNomeColumn, strValue)
	End Sub
	Public Function GetFaxDestinatarioNomeInString() As String
		Return Me.GetInString(Me.Table.FaxDestinatarioNomeColumn)
	End Function
	Public Sub SetFaxDestinatarioNumeroFaxByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxDestinatarioNumeroFaxColumn, strValue)
	End Sub
	Public Function GetFaxDestinatarioNumeroFaxInString() As String
		Return Me.GetInString(Me.Table.FaxDestinatarioNumeroFaxColumn)
	End Function
	Public Sub SetFaxMittenteNomeByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxMittenteNomeColumn, strValue)
	End Sub
	Public Function GetFaxMittenteNomeInString() As String
		Return Me.GetInString(Me.Table.FaxMittenteNomeColumn)
	End Function
	Public Sub SetFaxMittenteNumeroFaxByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxMittenteNumeroFaxColumn, strValue)
	End Sub
	Public Function GetFaxMittenteNumeroFaxInString() As String
		Return Me.GetInString(Me.Table.FaxMittenteNumeroFaxColumn)
	End Function
	Public Sub SetFaxMittenteSocietaByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxMittenteSocietaColumn, strValue)
	End Sub
	Public Function GetFaxMittenteSocietaInString() As String
		Return Me.GetInString(Me.Table.FaxMittenteSocietaColumn)
	End Function
	Public Sub SetFaxMittenteIndirizzoByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxMittenteIndirizzoColumn, strValue)
	End Sub
	Public Function GetFaxMittenteIndirizzoInString() As String
		Return Me.GetInString(Me.Table.FaxMittenteIndirizzoColumn)
	End Function
	Public Sub SetFaxMittenteTitoloByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxMittenteTitoloColumn, strValue)
	End Sub
	Public Function GetFaxMittenteTitoloInString() As String
		Return Me.GetInString(Me.Table.FaxMittenteTitoloColumn)
	End Function
	Public Sub SetFaxMittenteRepartoByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxMittenteRepartoColumn, strValue)
	End Sub
	Public Function GetFaxMittenteRepartoInString() As String
		Return Me.GetInString(Me.Table.FaxMittenteRepartoColumn)
	End Function
	Public Sub SetFaxMittenteUfficioByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxMittenteUfficioColumn, strValue)
	End Sub
	Public Function GetFaxMittenteUfficioInString() As String
		Return Me.GetInString(Me.Table.FaxMittenteUfficioColumn)
	End Function
	Public Sub SetFaxMittenteTelefonoAbitazioneByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxMittenteTelefonoAbitazioneColumn, strValue)
	End Sub
	Public Function GetFaxMittenteTelefonoAbitazioneInString() As String
		Return Me.GetInString(Me.Table.FaxMittenteTelefonoAbitazioneColumn)
	End Function
	Public Sub SetFaxMittenteTelefonoUfficioByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxMittenteTelefonoUfficioColumn, strValue)
	End Sub
	Public Function GetFaxMittenteTelefonoUfficioInString() As String
		Return Me.GetInString(Me.Table.FaxMittenteTelefonoUfficioColumn)
	End Function
	Public Sub SetFaxMittenteEMailByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxMittenteEMailColumn, strValue)
	End Sub
	Public Function GetFaxMittenteEMailInString() As String
		Return Me.GetInString(Me.Table.FaxMittenteEMailColumn)
	End Function
	Public Sub SetFaxMessaggioNotaByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxMessaggioNotaColumn, strValue)
	End Sub
	Public Function GetFaxMessaggioNotaInString() As String
		Return Me.GetInString(Me.Table.FaxMessaggioNotaColumn)
	End Function
	Public Sub SetFaxMessaggioOggettoByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxMessaggioOggettoColumn, strValue)
	End Sub
	Public Function GetFaxMessaggioOggettoInString() As String
		Return Me.GetInString(Me.Table.FaxMessaggioOggettoColumn)
	End Function
	Public Sub SetFaxInvioEsitoByString(ByVal strValue As String)
		Me.SetByString(Me.Table.FaxInvioEsitoColumn, strValue)
	End Sub
	Public Function GetFaxInvioEsitoInString() As String
		Return Me.GetInString(Me.Table.FaxInvioEsitoColumn)
	End Function
	Public Sub SetRispostaAmbienteByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaAmbienteColumn, strValue)
	End Sub
	Public Function GetRispostaAmbienteInString() As String
		Return Me.GetInString(Me.Table.RispostaAmbienteColumn)
	End Function
	Public Sub SetRispostaUtilizzoByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaUtilizzoColumn, strValue)
	End Sub
	Public Function GetRispostaUtilizzoInString() As String
		Return Me.GetInString(Me.Table.RispostaUtilizzoColumn)
	End Function
	Public Sub SetRispostaNomeTabellaByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeTabellaColumn, strValue)
	End Sub
	Public Function GetRispostaNomeTabellaInString() As String
		Return Me.GetInString(Me.Table.RispostaNomeTabellaColumn)
	End Function
	''' <summary>
	''' The eight Chiave setters are separate methods, so filling several key fields takes one call
	''' per number. For example, fields 1 and 2 need both SetRispostaNomeCampoChiave1ByString and
	''' SetRispostaNomeCampoChiave2ByString.
	''' </summary>
	Public Sub SetRispostaNomeCampoChiave1ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoChiave1Column, strValue)
	End Sub
	Public Function GetRispostaNomeCampoChiave1InString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoChiave1Column)
	End Function
	Public Sub SetRispostaNomeCampoChiave2ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoChiave2Column, strValue)
	End Sub
	Public Function GetRispostaNomeCampoChiave2InString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoChiave2Column)
	End Function
	Public Sub SetRispostaNomeCampoChiave3ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoChiave3Column, strValue)
	End Sub
	Public Function GetRispostaNomeCampoChiave3InString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoChiave3Column)
	End Function
	Public Sub SetRispostaNomeCampoChiave4ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoChiave4Column, strValue)
	End Sub
	Public Function GetRispostaNomeCampoChiave4InString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoChiave4Column)
	End Function
	Public Sub SetRispostaNomeCampoChiave5ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoChiave5Column, strValue)
	End Sub
	Public Function GetRispostaNomeCampoChiave5InString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoChiave5Column)
	End Function
	Public Sub SetRispostaNomeCampoChiave6ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoChiave6Column, strValue)
	End Sub
	Public Function GetRispostaNomeCampoChiave6InString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoChiave6Column)
	End Function
	Public Sub SetRispostaNomeCampoChiave7ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoChiave7Column, strValue)
	End Sub
	Public Function GetRispostaNomeCampoChiave7InString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoChiave7Column)
	End Function
	Public Sub SetRispostaNomeCampoChiave8ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoChiave8Column, strValue)
	End Sub
	Public Function GetRispostaNomeCampoChiave8InString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoChiave8Column)
	End Function
	Public Sub SetRispostaValoreCampoChiave1ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoChiave1Column, strValue)
	End Sub
	Public Function GetRispostaValoreCampoChiave1InString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoChiave1Column)
	End Function
	Public Sub SetRispostaValoreCampoChiave2ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoChiave2Column, strValue)
	End Sub
	Public Function GetRispostaValoreCampoChiave2InString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoChiave2Column)
	End Function
	Public Sub SetRispostaValoreCampoChiave3ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoChiave3Column, strValue)
	End Sub
	Public Function GetRispostaValoreCampoChiave3InString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoChiave3Column)
	End Function
	Public Sub SetRispostaValoreCampoChiave4ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoChiave4Column, strValue)
	End Sub
	Public Function GetRispostaValoreCampoChiave4InString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoChiave4Column)
	End Function
	Public Sub SetRispostaValoreCampoChiave5ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoChiave5Column, strValue)
	End Sub
	Public Function GetRispostaValoreCampoChiave5InString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoChiave5Column)
	End Function
	Public Sub SetRispostaValoreCampoChiave6ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoChiave6Column, strValue)
	End Sub
	Public Function GetRispostaValoreCampoChiave6InString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoChiave6Column)
	End Function
	Public Sub SetRispostaValoreCampoChiave7ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoChiave7Column, strValue)
	End Sub
	Public Function GetRispostaValoreCampoChiave7InString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoChiave7Column)
	End Function
	Public Sub SetRispostaValoreCampoChiave8ByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoChiave8Column, strValue)
	End Sub
	Public Function GetRispostaValoreCampoChiave8InString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoChiave8Column)
	End Function
	Public Sub SetRispostaNomeCampoStringaByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoStringaColumn, strValue)
	End Sub
	Public Function GetRispostaNomeCampoStringaInString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoStringaColumn)
	End Function
	Public Sub SetRispostaNomeCampoDecimaleByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoDecimaleColumn, strValue)
	End Sub
	Public Function GetRispostaNomeCampoDecimaleInString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoDecimaleColumn)
	End Function
	Public Sub SetRispostaNomeCampoInteroByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoInteroColumn, strValue)
	End Sub
	Public Function GetRispostaNomeCampoInteroInString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoInteroColumn)
	End Function
	Public Sub SetRispostaNomeCampoDataByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoDataColumn, strValue)
	End Sub
	Public Function GetRispostaNomeCampoDataInString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoDataColumn)
	End Function
	Public Sub SetRispostaNomeCampoBooleanoByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoBooleanoColumn, strValue)
	End Sub
	Public Function GetRispostaNomeCampoBooleanoInString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoBooleanoColumn)
	End Function
	Public Sub SetRispostaNomeCampoNoteByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoNoteColumn, strValue)
	End Sub
	Public Function GetRispostaNomeCampoNoteInString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoNoteColumn)
	End Function
	Public Sub SetRispostaValoreCampoStringaByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoStringaColumn, strValue)
	End Sub
	Public Function GetRispostaValoreCampoStringaInString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoStringaColumn)
	End Function
	Public Sub SetRispostaValoreCampoDecimaleByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoDecimaleColumn, strValue)
	End Sub
	Public Function GetRispostaValoreCampoDecimaleInString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoDecimaleColumn)
	End Function
	Public Sub SetRispostaValoreCampoInteroByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoInteroColumn, strValue)
	End Sub
	Public Function GetRispostaValoreCampoInteroInString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoInteroColumn)
	End Function
	Public Sub SetRispostaValoreCampoDataByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoDataColumn, strValue)
	End Sub
	Public Function GetRispostaValoreCampoDataInString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoDataColumn)
	End Function
	Public Sub SetRispostaValoreCampoBooleanoByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoBooleanoColumn, strValue)
	End Sub
	Public Function GetRispostaValoreCampoBooleanoInString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoBooleanoColumn)
	End Function
	Public Sub SetRispostaValoreCampoNoteByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaValoreCampoNoteColumn, strValue)
	End Sub
	Public Function GetRispostaValoreCampoNoteInString() As String
		Return Me.GetInString(Me.Table.RispostaValoreCampoNoteColumn)
	End Function
	Public Sub SetRispostaNomeCampoRispostaAvvenutaDataOraByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoRispostaAvvenutaDataOraColumn, strValue)
	End Sub
	Public Function GetRispostaNomeCampoRispostaAvvenutaDataOraInString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoRispostaAvvenutaDataOraColumn)
	End Function
	Public Sub SetRispostaNomeCampoRispostaElaborataDataOraByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoRispostaElaborataDataOraColumn, strValue)
	End Sub
	Public Function GetRispostaNomeCampoRispostaElaborataDataOraInString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoRispostaElaborataDataOraColumn)
	End Function
	Public Sub SetRispostaNomeCampoRispostaUtenteByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoRispostaUtenteColumn, strValue)
	End Sub
	Public Function GetRispostaNomeCampoRispostaUtenteInString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoRispostaUtenteColumn)
	End Function
	Public Sub SetRispostaNomeCampoAvvenutaDataOraByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoAvvenutaDataOraColumn, strValue)
	End Sub
	Public Function GetRispostaNomeCampoAvvenutaDataOraInString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoAvvenutaDataOraColumn)
	End Function
	Public Sub SetRispostaNomeCampoElaborataDataOraByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaNomeCampoElaborataDataOraColumn, strValue)
	End Sub
	Public Function GetRispostaNomeCampoElaborataDataOraInString() As String
		Return Me.GetInString(Me.Table.RispostaNomeCampoElaborataDataOraColumn)
	End Function
	Public Sub SetRispostaAvvenutaDataOraByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaAvvenutaDataOraColumn, strValue)
	End Sub
	Public Function GetRispostaAvvenutaDataOraInString() As String
		Return Me.GetInString(Me.Table.RispostaAvvenutaDataOraColumn)
	End Function
	Public Sub SetRispostaElaborataDataOraByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaElaborataDataOraColumn, strValue)
	End Sub
	Public Function GetRispostaElaborataDataOraInString() As String
		Return Me.GetInString(Me.Table.RispostaElaborataDataOraColumn)
	End Function
	Public Sub SetRispostaAggiornamentoEsitoByString(ByVal strValue As String)
		Me.SetByString(Me.Table.RispostaAggiornamentoEsitoColumn, strValue)
	End Sub
	Public Function GetRispostaAggiornamentoEsitoInString() As String
		Return Me.GetInString(Me.Table.RispostaAggiornamentoEsitoColumn)
	End Function
	Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
		Me.SetByString(Me.Table.UtenteCreazioneColumn, strValue)
	End Sub
	Public Function GetUtenteCreazioneInString() As String
		Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
	End Function
	Public Sub SetDataCreazioneByString(ByVal strValue As String)
		Me.SetByString(Me.Table.DataCreazioneColumn, strValue)
	End Sub
	Public Function GetDataCreazioneInString() As String
		Return Me.GetInString(Me.Table.DataCreazioneColumn)
	End Function
	Public Sub SetUtenteModificaByString(ByVal strValue As String)
		Me.SetByString(Me.Table.UtenteModificaColumn, strValue)
	End Sub
	Public Function GetUtenteModificaInString() As String
		Return Me.GetInString(Me.Table.UtenteModificaColumn)
	End Function
	Public Sub SetDataModificaByString(ByVal strValue As String)
		Me.SetByString(Me.Table.DataModificaColumn, strValue)
	End Sub
	Public Function GetDataModificaInString() As String
		Return Me.GetInString(Me.Table.DataModificaColumn)
	End Function
	''' <summary>
	''' The __AutoNodo pair closes the list. A new column's pair goes in the position matching its
	''' column property above and must use the exact member name of the typed table column.
	''' </summary>
	Public Sub Set__AutoNodoByString(ByVal strValue As String)
		Me.SetByString(Me.Table.__AutoNodoColumn, strValue)
	End Sub
	Public Function Get__AutoNodoInString() As String
		Return Me.GetInString(Me.Table.__AutoNodoColumn)
	End Function
#End Region

#Region "New"

    ''' <summary>
    ''' DirectCast does no conversion. The base row must already be a SpoolFaxRow or Nothing, or
    ''' this throws InvalidCastException. Both flags pass to the base unchanged. VB compiles
    ''' optional default values into each call site, so changing False or True here only reaches a
    ''' caller once that caller is rebuilt.
    ''' </summary>
    Public Shadows Function NewRow(Optional fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SpoolFaxRow
		' Shadows hides every base NewRow by name, so through an FdSpoolFax reference only this
		' signature is visible. A base overload with other parameters remains reachable through an
		' FdTable reference. Calling NewRow() means NewRow(False, True), and NewRow(True) means
		' NewRow(True, True).
		Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.SpoolFaxRow)
	End Function
#End Region

#Region "Exists, Read, Fill e Load"
    ''' <summary>
    ''' A Decimal argument binds here. So do Byte, Short, Integer and Long, because their widening
    ''' to Decimal is more specific than their widening to Object. Single, Double and String
    ''' arguments narrow to Decimal, so they go to the Object overload instead.
    ''' </summary>
    Public Overloads Function Exists(ByVal ID As Decimal) As Boolean
        ' Overloads hides base members only when their signature matches. Any base Exists overload
        ' with a different parameter type therefore stays callable on an FdSpoolFax reference,
        ' next to these two.
        Return MyBase.Exists(ID)
    End Function
    ''' <summary>
    ''' With Option Strict On, a key held as Object or String can only use this overload. The base
    ''' call is bound for the static type Object, whatever value arrives at run time.
    ''' </summary>
    Public Overloads Function Exists(ByVal ID As Object) As Boolean
        ' A Decimal passed in a Decimal variable goes to the other overload, but the same value
        ' boxed in an Object variable comes here. For example, with Dim k As Object = 7D,
        ' Exists(k) binds this overload.
        Return MyBase.Exists(ID)
    End Function
    ''' <summary>
    ''' There is only a Decimal overload. Under Option Strict On, a key held as Object, String,
    ''' Single or Double narrows to Decimal, so it must be converted before this call compiles. The
    ''' Boolean is the base Read result, passed through unchanged.
    ''' </summary>
    Public Overloads Function Read(ByVal ID As Decimal) As Boolean
        ' This method only forwards. Calling Read through an FdTable reference or an FdSpoolFax
        ' one with the same Decimal key therefore yields the same Boolean.
        Return MyBase.Read(ID)
    End Function
    ''' <summary>
    ''' This has the same key rule as Read, but it forwards to the base Find instead. The Boolean is
    ''' the base result, passed through unchanged.
    ''' </summary>
    Public Overloads Function Find(ByVal ID As Decimal) As Boolean
        ' Find and Read take the same Decimal key and both return the base Boolean unchanged.
        ' Nothing in this class distinguishes them, so any difference in effect lies in FdTable.
        Return MyBase.Find(ID)
    End Function
    ''' <summary>
    ''' Despite the plural name, this takes a single key value typed as Object, so any argument
    ''' compiles. The Integer is the base Fill result, returned as is.
    ''' </summary>
    Public Function FillByPrimaryKeys(ByVal ID As Object) As Integer
		' The parameter is Object, so the Decimal rule of Read and Find does not apply here. A
		' String, Double or boxed key compiles directly and reaches the base Fill as Object.
		Return MyBase.Fill(ID)
	End Function
	''' <summary>
	''' This matches FillByPrimaryKeys except that it calls the base Load. The two differ only in
	''' which base method runs, and the Integer is returned as the base gives it.
	''' </summary>
	Public Function LoadByPrimaryKeys(ByVal ID As Object) As Integer
		' Like FillByPrimaryKeys, this is a new name rather than an Overloads or Shadows member.
		' The base Load therefore stays visible alongside it on an FdSpoolFax reference.
		Return MyBase.Load(ID)
	End Function

#End Region

End Class
