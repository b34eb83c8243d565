' Wraps six typed database views (timbrature joined with individui and negozi, lettori, lettori
' joined with negozi, licenze, negozi, and negozi joined with gruppi di negozi). Each view has its
' own class derived from FdView and a companion Schema class of shared name literals. Each view
' class passes its typed table to the FdView constructors. It then shadows Table and Row with
' versions that cast the base values back to the view's typed table and row, so callers get typed
' access without casting. Column properties and Get...InString functions all read through that
' shadowed Table on every call, so they follow whatever table is currently assigned and fail if
' none is. The Schema classes hold no state and never consult the dataset; their hard-coded table
' and column names have to be kept in step with the typed tables by hand.
Option Strict Off
Option Explicit On

Imports Vellelio.Data

   ' Definizione della vista per lavorare sulla tabella vwIndividuiTimbratureJoinIndividuiENegozi
Public Class FdvwIndividuiTimbratureJoinIndividuiENegozi  
       Inherits FdView

       ' ----------------------------------------------------------------------------
       '                            IMPLEMENTAZIONE
       ' ----------------------------------------------------------------------------
	Public Sub New()
		' Leaves table selection to FdView. If the base holds no table after this call, the typed
		' Table getter returns Nothing, because CType passes Nothing through. Every column
		' accessor and string getter below would then throw NullReferenceException until Table is
		' assigned.
		MyBase.New()
		
	End Sub

       ''' <summary>
       ''' Typing the parameter as this view's own DataTable makes the compiler reject any other
       ''' table here. That is what keeps the Table getter's cast valid for views built this way,
       ''' unless the base table is later replaced through an FdView reference.
       ''' </summary>
       Public Sub New(ByVal Table As FdDataset.vwIndividuiTimbratureJoinIndividuiENegoziDataTable)
		MyBase.New(Table)
		
	End Sub

       ''' <summary>
       ''' Forwards both the database object and the typed table to FdView unchanged; this class
       ''' declares no fields and keeps no reference of its own to either.
       ''' </summary>
       Public Sub New(ByVal dataBase As Vellelio.Data.FdDataBase, ByVal Table As FdDataset.vwIndividuiTimbratureJoinIndividuiENegoziDataTable)
		MyBase.New(dataBase, Table)
		
	End Sub

       ''' <summary>
       ''' Shadows hides FdView.Table only for code whose reference is typed as this class; code
       ''' holding an FdView reference still reaches the base property and bypasses this cast.
       ''' Overridable lets a further subclass replace this typed version in turn.
       ''' </summary>
       Public Overridable Shadows Property Table() As FdDataset.vwIndividuiTimbratureJoinIndividuiENegoziDataTable
		Get
               ' CType throws InvalidCastException if the base table is some other DataTable type,
               ' for example one assigned through an FdView reference. A Nothing base table comes
               ' back as Nothing without error.
               Return CType(MyBase.Table, FdDataset.vwIndividuiTimbratureJoinIndividuiENegoziDataTable)
		End Get
		Set
			' Value already has the typed view table type, so assigning through this setter keeps
			' the getter's cast valid. The column accessors and string getters pick up the new
			' table on their next call.
			MyBase.Table = Value
		End Set
	End Property

       ''' <summary>
       ''' Each column property re-reads the shadowed Table on every call instead of caching the
       ''' column, so after Table is reassigned it returns the new table's column object. The typed
       ''' column is widened to DataColumn.
       ''' </summary>
       Public ReadOnly Property IndividuoColumn() As DataColumn
           Get
               Return Table.IndividuoColumn
           End Get
       End Property
       Public ReadOnly Property TickColumn() As DataColumn
           Get
               Return Table.TickColumn
           End Get
       End Property
       Public ReadOnly Property DataOraColumn() As DataColumn
           Get
               Return Table.DataOraColumn
           End Get
       End Property
       Public ReadOnly Property CodiceLettoreColumn() As DataColumn
           Get
               Return Table.CodiceLettoreColumn
           End Get
       End Property
       Public ReadOnly Property CodiceIButtonColumn() As DataColumn
           Get
               Return Table.CodiceIButtonColumn
           End Get
       End Property
       ''' <summary>
       ''' Negozio and NegozioAbituale are separate columns of this view, each paired by name with
       ''' its own description column further down (NegozioDescrizione and
       ''' NegozioAbitualeDescrizione).
       ''' </summary>
       Public ReadOnly Property NegozioColumn() As DataColumn
           Get
               Return Table.NegozioColumn
           End Get
       End Property
       Public ReadOnly Property EntrataUscitaColumn() As DataColumn
           Get
               Return Table.EntrataUscitaColumn
           End Get
       End Property
       Public ReadOnly Property EstrattaColumn() As DataColumn
           Get
               Return Table.EstrattaColumn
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
       Public ReadOnly Property NegozioDescrizioneColumn() As DataColumn
           Get
               Return Table.NegozioDescrizioneColumn
           End Get
       End Property
       Public ReadOnly Property NegozioAbitualeDescrizioneColumn() As DataColumn
           Get
               Return Table.NegozioAbitualeDescrizioneColumn
           End Get
       End Property
       Public ReadOnly Property OraColumn() As DataColumn
           Get
               Return Table.OraColumn
           End Get
       End Property
       ''' <summary>
       ''' Wraps the view's column named Data, which is distinct from the DataOra and Ora columns.
       ''' The property's name coincides with the DataColumn type it and its siblings return.
       ''' </summary>
       Public ReadOnly Property DataColumn() As DataColumn
           Get
               Return Table.DataColumn
           End Get
       End Property
       ''' <summary>
       ''' GruppoDiNegozi and GruppoDescrizione are the same two column names that
       ''' FdvwNegoziJoinGruppiDiNegozi exposes, each here read from this view's own typed table.
       ''' </summary>
       Public ReadOnly Property GruppoDiNegoziColumn() As DataColumn
           Get
               Return Table.GruppoDiNegoziColumn
           End Get
       End Property
       Public ReadOnly Property GruppoDescrizioneColumn() As DataColumn
           Get
               Return Table.GruppoDescrizioneColumn
           End Get
       End Property

       ''' <summary>
       ''' Shadows FdView.Row with the typed row. CType throws InvalidCastException if the base row
       ''' belongs to a different table type, and passes Nothing through when the base Row is
       ''' Nothing.
       ''' </summary>
       Public Shadows ReadOnly Property Row() As FdDataset.vwIndividuiTimbratureJoinIndividuiENegoziRow
           Get
               Return CType(MyBase.Row, FdDataset.vwIndividuiTimbratureJoinIndividuiENegoziRow)
           End Get
       End Property

       ' Funzioni di interrogazione dei campi con visibilità string
       Public Function GetIndividuoInString() As String
           ' Passes the column object, not its name, to the inherited GetInString, so the argument
           ' always comes from the currently assigned Table. Every getter in this group differs
           ' only in the column it forwards.
           Return GetInString(Table.IndividuoColumn)
       End Function
       Public Function GetTickInString() As String
           Return GetInString(Table.TickColumn)
       End Function
       Public Function GetDataOraInString() As String
           Return GetInString(Table.DataOraColumn)
       End Function
       Public Function GetCodiceLettoreInString() As String
           Return GetInString(Table.CodiceLettoreColumn)
       End Function
       Public Function GetCodiceIButtonInString() As String
           Return GetInString(Table.CodiceIButtonColumn)
       End Function
       Public Function GetNegozioInString() As String
           Return GetInString(Table.NegozioColumn)
       End Function
       Public Function GetEntrataUscitaInString() As String
           Return GetInString(Table.EntrataUscitaColumn)
       End Function
       Public Function GetEstrattaInString() As String
           Return GetInString(Table.EstrattaColumn)
       End Function
       Public Function GetUtenteCreazioneInString() As String
           Return GetInString(Table.UtenteCreazioneColumn)
       End Function
       Public Function GetDataCreazioneInString() As String
           ' The string form of a date column such as DataCreazione is whatever GetInString
           ' produces; no formatting or culture choice is made in this class.
           Return GetInString(Table.DataCreazioneColumn)
       End Function
       Public Function GetUtenteModificaInString() As String
           Return GetInString(Table.UtenteModificaColumn)
       End Function
       Public Function GetDataModificaInString() As String
           Return GetInString(Table.DataModificaColumn)
       End Function
       Public Function GetNomeInString() As String
           Return GetInString(Table.NomeColumn)
       End Function
       Public Function GetCognomeInString() As String
           Return GetInString(Table.CognomeColumn)
       End Function
       Public Function GetCartellinoInString() As String
           Return GetInString(Table.CartellinoColumn)
       End Function
       Public Function GetNegozioAbitualeInString() As String
           Return GetInString(Table.NegozioAbitualeColumn)
       End Function
       Public Function GetNegozioDescrizioneInString() As String
           Return GetInString(Table.NegozioDescrizioneColumn)
       End Function
       Public Function GetNegozioAbitualeDescrizioneInString() As String
           Return GetInString(Table.NegozioAbitualeDescrizioneColumn)
       End Function
       Public Function GetOraInString() As String
           Return GetInString(Table.OraColumn)
       End Function
       Public Function GetDataInString() As String
           Return GetInString(Table.DataColumn)
       End Function
       Public Function GetGruppoDiNegoziInString() As String
           Return GetInString(Table.GruppoDiNegoziColumn)
       End Function
       Public Function GetGruppoDescrizioneInString() As String
           ' The last of twenty-two getters, matching the twenty-two column properties above one
           ' for one and in the same order.
           Return GetInString(Table.GruppoDescrizioneColumn)
       End Function

   End Class
	
   ' Costanti utilizzate per il binding dei campi
Public Class FdvwIndividuiTimbratureJoinIndividuiENegoziSchema

	' Nome della tabella
	Public Shared Function GetTableName() As String
		' Returned as a literal rather than read from the typed table's TableName, so it does not
		' follow a rename of the typed table and has to be edited alongside it. Every member of
		' this class is Shared, so no instance is needed to call it.
		Return "vwIndividuiTimbratureJoinIndividuiENegozi"
	End Function

	' Tabella dei nomi delle colonne
       Public Shared Function GetIndividuoColumnName() As String
           ' One shared function per column, in the same order as the column properties of
           ' FdvwIndividuiTimbratureJoinIndividuiENegozi. Nothing here checks that a literal
           ' matches the typed column's actual name.
           Return "Individuo"
       End Function
       Public Shared Function GetTickColumnName() As String
           Return "Tick"
       End Function
       Public Shared Function GetDataOraColumnName() As String
           Return "DataOra"
       End Function
       Public Shared Function GetCodiceLettoreColumnName() As String
           Return "CodiceLettore"
       End Function
       Public Shared Function GetCodiceIButtonColumnName() As String
           Return "CodiceIButton"
       End Function
       Public Shared Function GetNegozioColumnName() As String
           Return "Negozio"
       End Function
       Public Shared Function GetEntrataUscitaColumnName() As String
           Return "EntrataUscita"
       End Function
       Public Shared Function GetEstrattaColumnName() As String
           Return "Estratta"
       End Function
       Public Shared Function GetUtenteCreazioneColumnName() As String
           Return "UtenteCreazione"
       End Function
       Public Shared Function GetDataCreazioneColumnName() As String
           Return "DataCreazione"
       End Function
       Public Shared Function GetUtenteModificaColumnName() As String
           Return "UtenteModifica"
       End Function
       Public Shared Function GetDataModificaColumnName() As String
           Return "DataModifica"
       End Function
       Public Shared Function GetNomeColumnName() As String
           Return "Nome"
       End Function
       Public Shared Function GetCognomeColumnName() As String
           Return "Cognome"
       End Function
       Public Shared Function GetCartellinoColumnName() As String
           Return "Cartellino"
       End Function
       Public Shared Function GetNegozioAbitualeColumnName() As String
           Return "NegozioAbituale"
       End Function
       Public Shared Function GetNegozioDescrizioneColumnName() As String
           Return "NegozioDescrizione"
       End Function
       Public Shared Function GetNegozioAbitualeDescrizioneColumnName() As String
           Return "NegozioAbitualeDescrizione"
       End Function
       Public Shared Function GetOraColumnName() As String
           Return "Ora"
       End Function
       Public Shared Function GetDataColumnName() As String
           ' The literal Data is the name the view class wraps in its DataColumn property; a
           ' caller binding by name uses this string rather than that property.
           Return "Data"
       End Function
       Public Shared Function GetGruppoDiNegoziColumnName() As String
           Return "GruppoDiNegozi"
       End Function
       Public Shared Function GetGruppoDescrizioneColumnName() As String
           Return "GruppoDescrizione"
       End Function

End Class

   ' Definizione della vista per lavorare sulla tabella vwLettori
Public Class FdvwLettori  
       Inherits FdView

       ' ----------------------------------------------------------------------------
       '                            IMPLEMENTAZIONE
       ' ----------------------------------------------------------------------------
	Public Sub New()
		' Leaves the table to FdView, as the other views do. Unless the base supplies one, a
		' vwLettori table has to be set through Table before any column accessor or string getter
		' is used.
		MyBase.New()
		
	End Sub

       ''' <summary>
       ''' The vwLettoriDataTable parameter type stops a table of another view, including the
       ''' vwLettoriJoinNegozi join, from being passed here.
       ''' </summary>
       Public Sub New(ByVal Table As FdDataset.vwLettoriDataTable)
		MyBase.New(Table)
		
	End Sub

       ''' <summary>
       ''' Forwards the database and the typed table to FdView without keeping either locally.
       ''' </summary>
       Public Sub New(ByVal dataBase As Vellelio.Data.FdDataBase, ByVal Table As FdDataset.vwLettoriDataTable)
		MyBase.New(dataBase, Table)
		
	End Sub

       ''' <summary>
       ''' Hidden only from references typed as FdvwLettori; through an FdView reference the untyped
       ''' base property is used, and nothing checks the table's type.
       ''' </summary>
       Public Overridable Shadows Property Table() As FdDataset.vwLettoriDataTable
		Get
               ' Throws InvalidCastException when the base table is not a vwLettoriDataTable, and
               ' yields Nothing when the base table is Nothing.
               Return CType(MyBase.Table, FdDataset.vwLettoriDataTable)
		End Get
		Set
			' Accepts only a vwLettoriDataTable, so a table set here always satisfies the getter's
			' cast.
			MyBase.Table = Value
		End Set
	End Property

       ''' <summary>
       ''' The six column accessors of vwLettori. Unlike FdvwLettoriJoinNegozi, this view has no
       ''' NegozioDescrizione column.
       ''' </summary>
       Public ReadOnly Property CodiceLettoreColumn() As DataColumn
           Get
               Return Table.CodiceLettoreColumn
           End Get
       End Property
       Public ReadOnly Property NegozioColumn() As DataColumn
           Get
               Return Table.NegozioColumn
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

       ''' <summary>
       ''' Typed row access for vwLettori: the cast fails with InvalidCastException if the base row
       ''' comes from another table type, and Nothing is returned unchanged.
       ''' </summary>
       Public Shadows ReadOnly Property Row() As FdDataset.vwLettoriRow
           Get
               Return CType(MyBase.Row, FdDataset.vwLettoriRow)
           End Get
       End Property

       ' Funzioni di interrogazione dei campi con visibilità string
       Public Function GetCodiceLettoreInString() As String
           ' Each getter hands the column from the current Table to the inherited GetInString and
           ' adds no handling of its own for empty or missing values.
           Return GetInString(Table.CodiceLettoreColumn)
       End Function
       Public Function GetNegozioInString() As String
           Return GetInString(Table.NegozioColumn)
       End Function
       Public Function GetUtenteCreazioneInString() As String
           Return GetInString(Table.UtenteCreazioneColumn)
       End Function
       Public Function GetDataCreazioneInString() As String
           Return GetInString(Table.DataCreazioneColumn)
       End Function
       Public Function GetUtenteModificaInString() As String
           Return GetInString(Table.UtenteModificaColumn)
       End Function
       Public Function GetDataModificaInString() As String
           Return GetInString(Table.DataModificaColumn)
       End Function

   End Class
	
   ' Costanti utilizzate per il binding dei campi
Public Class FdvwLettoriSchema

	' Nome della tabella
	Public Shared Function GetTableName() As String
		' Hard-coded view name, independent of the typed table, so the two must be renamed
		' together.
		Return "vwLettori"
	End Function

	' Tabella dei nomi delle colonne
       Public Shared Function GetCodiceLettoreColumnName() As String
           ' These names match those of FdvwLettoriJoinNegoziSchema, except that the join adds
           ' NegozioDescrizione. The two classes repeat the literals rather than share them, so a
           ' rename has to be made in both.
           Return "CodiceLettore"
       End Function
       Public Shared Function GetNegozioColumnName() As String
           Return "Negozio"
       End Function
       Public Shared Function GetUtenteCreazioneColumnName() As String
           Return "UtenteCreazione"
       End Function
       Public Shared Function GetDataCreazioneColumnName() As String
           Return "DataCreazione"
       End Function
       Public Shared Function GetUtenteModificaColumnName() As String
           Return "UtenteModifica"
       End Function
       Public Shared Function GetDataModificaColumnName() As String
           Return "DataModifica"
       End Function

End Class

   ' Definizione della vista per lavorare sulla tabella vwLettoriJoinNegozi
Public Class FdvwLettoriJoinNegozi  
       Inherits FdView

       ' ----------------------------------------------------------------------------
       '                            IMPLEMENTAZIONE
       ' ----------------------------------------------------------------------------
	Public Sub New()
		' As in the other views, table selection is left to FdView; column accessors depend on
		' Table returning a vwLettoriJoinNegoziDataTable.
		MyBase.New()
		
	End Sub

       ''' <summary>
       ''' The typed parameter admits only the join table, which carries the extra
       ''' NegozioDescrizione column the accessors below rely on.
       ''' </summary>
       Public Sub New(ByVal Table As FdDataset.vwLettoriJoinNegoziDataTable)
		MyBase.New(Table)
		
	End Sub

       ''' <summary>
       ''' Database and typed table go straight to the FdView constructor; this class stores
       ''' neither.
       ''' </summary>
       Public Sub New(ByVal dataBase As Vellelio.Data.FdDataBase, ByVal Table As FdDataset.vwLettoriJoinNegoziDataTable)
		MyBase.New(dataBase, Table)
		
	End Sub

       ''' <summary>
       ''' The typed Table is what every column property of this class reads through; Overridable
       ''' Shadows lets a subclass replace it while FdView references keep seeing the base property.
       ''' </summary>
       Public Overridable Shadows Property Table() As FdDataset.vwLettoriJoinNegoziDataTable
		Get
               ' A base table of any other type, for example a plain vwLettoriDataTable set
               ' through an FdView reference, makes this cast throw InvalidCastException.
               Return CType(MyBase.Table, FdDataset.vwLettoriJoinNegoziDataTable)
		End Get
		Set
			' Only a vwLettoriJoinNegoziDataTable can reach the base through this setter.
			MyBase.Table = Value
		End Set
	End Property

       ''' <summary>
       ''' The first six accessors mirror FdvwLettori column for column, but they read from the join
       ''' table.
       ''' </summary>
       Public ReadOnly Property CodiceLettoreColumn() As DataColumn
           Get
               Return Table.CodiceLettoreColumn
           End Get
       End Property
       Public ReadOnly Property NegozioColumn() As DataColumn
           Get
               Return Table.NegozioColumn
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
       ''' <summary>
       ''' NegozioDescrizione is the only column this view has beyond the six of vwLettori.
       ''' </summary>
       Public ReadOnly Property NegozioDescrizioneColumn() As DataColumn
           Get
               Return Table.NegozioDescrizioneColumn
           End Get
       End Property

       ''' <summary>
       ''' Casts the base row to the join's typed row; it throws InvalidCastException for a row of
       ''' another table type and returns Nothing unchanged.
       ''' </summary>
       Public Shadows ReadOnly Property Row() As FdDataset.vwLettoriJoinNegoziRow
           Get
               Return CType(MyBase.Row, FdDataset.vwLettoriJoinNegoziRow)
           End Get
       End Property

       ' Funzioni di interrogazione dei campi con visibilità string
       Public Function GetCodiceLettoreInString() As String
           ' The string getters follow the same column order as the accessors above and forward
           ' each column to the inherited GetInString.
           Return GetInString(Table.CodiceLettoreColumn)
       End Function
       Public Function GetNegozioInString() As String
           Return GetInString(Table.NegozioColumn)
       End Function
       Public Function GetUtenteCreazioneInString() As String
           Return GetInString(Table.UtenteCreazioneColumn)
       End Function
       Public Function GetDataCreazioneInString() As String
           Return GetInString(Table.DataCreazioneColumn)
       End Function
       Public Function GetUtenteModificaInString() As String
           Return GetInString(Table.UtenteModificaColumn)
       End Function
       Public Function GetDataModificaInString() As String
           Return GetInString(Table.DataModificaColumn)
       End Function
       ''' <summary>
       ''' The one getter with no counterpart in FdvwLettori, reading the column the join adds.
       ''' </summary>
       Public Function GetNegozioDescrizioneInString() As String
           Return GetInString(Table.NegozioDescrizioneColumn)
       End Function

   End Class
	
   ' Costanti utilizzate per il binding dei campi
Public Class FdvwLettoriJoinNegoziSchema

	' Nome della tabella
	Public Shared Function GetTableName() As String
		' Literal view name, kept separate from the vwLettori name and from the typed table's own
		' name.
		Return "vwLettoriJoinNegozi"
	End Function

	' Tabella dei nomi delle colonne
       Public Shared Function GetCodiceLettoreColumnName() As String
           ' The shared column literals repeat those of FdvwLettoriSchema. Editing one class does
           ' not change the other.
           Return "CodiceLettore"
       End Function
       Public Shared Function GetNegozioColumnName() As String
           Return "Negozio"
       End Function
       Public Shared Function GetUtenteCreazioneColumnName() As String
           Return "UtenteCreazione"
       End Function
       Public Shared Function GetDataCreazioneColumnName() As String
           Return "DataCreazione"
       End Function
       Public Shared Function GetUtenteModificaColumnName() As String
           Return "UtenteModifica"
       End Function
       Public Shared Function GetDataModificaColumnName() As String
           Return "DataModifica"
       End Function
       ''' <summary>
       ''' The only name here that FdvwLettoriSchema lacks.
       ''' </summary>
       Public Shared Function GetNegozioDescrizioneColumnName() As String
           Return "NegozioDescrizione"
       End Function

End Class

   ' Definizione della vista per lavorare sulla tabella vwLicenze
Public Class FdvwLicenze  
       Inherits FdView

       ' ----------------------------------------------------------------------------
       '                            IMPLEMENTAZIONE
       ' ----------------------------------------------------------------------------
	Public Sub New()
		' Table selection is left to FdView; until a vwLicenze table is available through Table,
		' every accessor below would fail.
		MyBase.New()
		
	End Sub

       ''' <summary>
       ''' Restricts construction to a vwLicenzeDataTable, so the cast in the Table getter holds for
       ''' views created this way.
       ''' </summary>
       Public Sub New(ByVal Table As FdDataset.vwLicenzeDataTable)
		MyBase.New(Table)
		
	End Sub

       ''' <summary>
       ''' Forwards the database and typed table to FdView; no local copy is kept.
       ''' </summary>
       Public Sub New(ByVal dataBase As Vellelio.Data.FdDataBase, ByVal Table As FdDataset.vwLicenzeDataTable)
		MyBase.New(dataBase, Table)
		
	End Sub

       ''' <summary>
       ''' Shadows the untyped base Table for references typed as FdvwLicenze only.
       ''' </summary>
       Public Overridable Shadows Property Table() As FdDataset.vwLicenzeDataTable
		Get
               ' Throws InvalidCastException if FdView holds a table of another type, and returns
               ' Nothing if it holds none.
               Return CType(MyBase.Table, FdDataset.vwLicenzeDataTable)
		End Get
		Set
			' The typed setter guarantees that any table stored through it passes the getter's
			' cast.
			MyBase.Table = Value
		End Set
	End Property

       ''' <summary>
       ''' Twelve column accessors for vwLicenze, in the same order as FdvwLicenzeSchema; each reads
       ''' through the shadowed Table on every call.
       ''' </summary>
       Public ReadOnly Property IntestatarioColumn() As DataColumn
           Get
               Return Table.IntestatarioColumn
           End Get
       End Property
       Public ReadOnly Property MnemonicoColumn() As DataColumn
           Get
               Return Table.MnemonicoColumn
           End Get
       End Property
       Public ReadOnly Property IndirizzoMailColumn() As DataColumn
           Get
               Return Table.IndirizzoMailColumn
           End Get
       End Property
       Public ReadOnly Property UtenteColumn() As DataColumn
           Get
               Return Table.UtenteColumn
           End Get
       End Property
       Public ReadOnly Property UtentePasswordColumn() As DataColumn
           Get
               Return Table.UtentePasswordColumn
           End Get
       End Property
       Public ReadOnly Property UtenteNegozioColumn() As DataColumn
           Get
               Return Table.UtenteNegozioColumn
           End Get
       End Property
       Public ReadOnly Property UtenteNegozioPasswordColumn() As DataColumn
           Get
               Return Table.UtenteNegozioPasswordColumn
           End Get
       End Property
       Public ReadOnly Property SQLUserColumn() As DataColumn
           Get
               Return Table.SQLUserColumn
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

       ''' <summary>
       ''' Typed row for vwLicenze, obtained by casting the base row; a row of another table type
       ''' throws InvalidCastException.
       ''' </summary>
       Public Shadows ReadOnly Property Row() As FdDataset.vwLicenzeRow
           Get
               Return CType(MyBase.Row, FdDataset.vwLicenzeRow)
           End Get
       End Property

       ' Funzioni di interrogazione dei campi con visibilità string
       Public Function GetIntestatarioInString() As String
           ' Each of the twelve getters passes one column of the current Table to the inherited
           ' GetInString; the result is exactly what that base method returns.
           Return GetInString(Table.IntestatarioColumn)
       End Function
       Public Function GetMnemonicoInString() As String
           Return GetInString(Table.MnemonicoColumn)
       End Function
       Public Function GetIndirizzoMailInString() As String
           Return GetInString(Table.IndirizzoMailColumn)
       End Function
       Public Function GetUtenteInString() As String
           Return GetInString(Table.UtenteColumn)
       End Function
       Public Function GetUtentePasswordInString() As String
           Return GetInString(Table.UtentePasswordColumn)
       End Function
       Public Function GetUtenteNegozioInString() As String
           Return GetInString(Table.UtenteNegozioColumn)
       End Function
       Public Function GetUtenteNegozioPasswordInString() As String
           Return GetInString(Table.UtenteNegozioPasswordColumn)
       End Function
       Public Function GetSQLUserInString() As String
           Return GetInString(Table.SQLUserColumn)
       End Function
       Public Function GetUtenteCreazioneInString() As String
           Return GetInString(Table.UtenteCreazioneColumn)
       End Function
       Public Function GetDataCreazioneInString() As String
           Return GetInString(Table.DataCreazioneColumn)
       End Function
       Public Function GetUtenteModificaInString() As String
           Return GetInString(Table.UtenteModificaColumn)
       End Function
       Public Function GetDataModificaInString() As String
           Return GetInString(Table.DataModificaColumn)
       End Function

   End Class
	
   ' Costanti utilizzate per il binding dei campi
Public Class FdvwLicenzeSchema

	' Nome della tabella
	Public Shared Function GetTableName() As String
		' View name as a literal, not derived from the typed table.
		Return "vwLicenze"
	End Function

	' Tabella dei nomi delle colonne
       Public Shared Function GetIntestatarioColumnName() As String
           ' Column name literals in the same order as the FdvwLicenze accessors. Because they are
           ' plain strings, a typo or rename in the dataset is not caught at compile time.
           Return "Intestatario"
       End Function
       Public Shared Function GetMnemonicoColumnName() As String
           Return "Mnemonico"
       End Function
       Public Shared Function GetIndirizzoMailColumnName() As String
           Return "IndirizzoMail"
       End Function
       Public Shared Function GetUtenteColumnName() As String
           Return "Utente"
       End Function
       Public Shared Function GetUtentePasswordColumnName() As String
           Return "UtentePassword"
       End Function
       Public Shared Function GetUtenteNegozioColumnName() As String
           Return "UtenteNegozio"
       End Function
       Public Shared Function GetUtenteNegozioPasswordColumnName() As String
           Return "UtenteNegozioPassword"
       End Function
       Public Shared Function GetSQLUserColumnName() As String
           Return "SQLUser"
       End Function
       Public Shared Function GetUtenteCreazioneColumnName() As String
           Return "UtenteCreazione"
       End Function
       Public Shared Function GetDataCreazioneColumnName() As String
           Return "DataCreazione"
       End Function
       Public Shared Function GetUtenteModificaColumnName() As String
           Return "UtenteModifica"
       End Function
       Public Shared Function GetDataModificaColumnName() As String
           Return "DataModifica"
       End Function

End Class

   ' Definizione della vista per lavorare sulla tabella vwNegozi
Public Class FdvwNegozi  
       Inherits FdView

       ' ----------------------------------------------------------------------------
       '                            IMPLEMENTAZIONE
       ' ----------------------------------------------------------------------------
	Public Sub New()
		' Leaves the table to FdView; column accessors need Table to return a vwNegoziDataTable.
		MyBase.New()
		
	End Sub

       ''' <summary>
       ''' Only a vwNegoziDataTable is accepted, which keeps the Table getter's cast valid for views
       ''' built this way.
       ''' </summary>
       Public Sub New(ByVal Table As FdDataset.vwNegoziDataTable)
		MyBase.New(Table)
		
	End Sub

       ''' <summary>
       ''' Forwards database and typed table unchanged to the FdView constructor.
       ''' </summary>
       Public Sub New(ByVal dataBase As Vellelio.Data.FdDataBase, ByVal Table As FdDataset.vwNegoziDataTable)
		MyBase.New(dataBase, Table)
		
	End Sub

       ''' <summary>
       ''' Typed Table for vwNegozi; through an FdView reference the base property is used and this
       ''' cast is skipped.
       ''' </summary>
       Public Overridable Shadows Property Table() As FdDataset.vwNegoziDataTable
		Get
               ' Throws InvalidCastException for a base table of any other type, including the
               ' vwNegoziJoinGruppiDiNegozi join; Nothing passes through.
               Return CType(MyBase.Table, FdDataset.vwNegoziDataTable)
		End Get
		Set
			' Stores only a vwNegoziDataTable in the base.
			MyBase.Table = Value
		End Set
	End Property

       ''' <summary>
       ''' vwNegozi exposes seven columns; FdvwNegoziJoinGruppiDiNegozi repeats all seven and adds
       ''' GruppoDescrizione.
       ''' </summary>
       Public ReadOnly Property NegozioColumn() As DataColumn
           Get
               Return Table.NegozioColumn
           End Get
       End Property
       Public ReadOnly Property GruppoDiNegoziColumn() As DataColumn
           Get
               Return Table.GruppoDiNegoziColumn
           End Get
       End Property
       Public ReadOnly Property DescrizioneColumn() As DataColumn
           Get
               Return Table.DescrizioneColumn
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

       ''' <summary>
       ''' Typed row for vwNegozi via a cast of the base row; Nothing passes through and a foreign
       ''' row type throws InvalidCastException.
       ''' </summary>
       Public Shadows ReadOnly Property Row() As FdDataset.vwNegoziRow
           Get
               Return CType(MyBase.Row, FdDataset.vwNegoziRow)
           End Get
       End Property

       ' Funzioni di interrogazione dei campi con visibilità string
       Public Function GetNegozioInString() As String
           ' The seven getters match the seven accessors one for one, each forwarding its column
           ' to the inherited GetInString.
           Return GetInString(Table.NegozioColumn)
       End Function
       Public Function GetGruppoDiNegoziInString() As String
           Return GetInString(Table.GruppoDiNegoziColumn)
       End Function
       Public Function GetDescrizioneInString() As String
           Return GetInString(Table.DescrizioneColumn)
       End Function
       Public Function GetUtenteCreazioneInString() As String
           Return GetInString(Table.UtenteCreazioneColumn)
       End Function
       Public Function GetDataCreazioneInString() As String
           Return GetInString(Table.DataCreazioneColumn)
       End Function
       Public Function GetUtenteModificaInString() As String
           Return GetInString(Table.UtenteModificaColumn)
       End Function
       Public Function GetDataModificaInString() As String
           Return GetInString(Table.DataModificaColumn)
       End Function

   End Class
	
   ' Costanti utilizzate per il binding dei campi
Public Class FdvwNegoziSchema

	' Nome della tabella
	Public Shared Function GetTableName() As String
		' Hard-coded view name, renamed only by editing this literal.
		Return "vwNegozi"
	End Function

	' Tabella dei nomi delle colonne
       Public Shared Function GetNegozioColumnName() As String
           ' These seven literals are repeated in FdvwNegoziJoinGruppiDiNegoziSchema, which adds
           ' GruppoDescrizione; the two classes share nothing, so a rename must be made in both.
           Return "Negozio"
       End Function
       Public Shared Function GetGruppoDiNegoziColumnName() As String
           Return "GruppoDiNegozi"
       End Function
       Public Shared Function GetDescrizioneColumnName() As String
           Return "Descrizione"
       End Function
       Public Shared Function GetUtenteCreazioneColumnName() As String
           Return "UtenteCreazione"
       End Function
       Public Shared Function GetDataCreazioneColumnName() As String
           Return "DataCreazione"
       End Function
       Public Shared Function GetUtenteModificaColumnName() As String
           Return "UtenteModifica"
       End Function
       Public Shared Function GetDataModificaColumnName() As String
           Return "DataModifica"
       End Function

End Class

   ' Definizione della vista per lavorare sulla tabella vwNegoziJoinGruppiDiNegozi
Public Class FdvwNegoziJoinGruppiDiNegozi  
       Inherits FdView

       ' ----------------------------------------------------------------------------
       '                            IMPLEMENTAZIONE
       ' ----------------------------------------------------------------------------
	Public Sub New()
		' Table selection is left to FdView; accessors below depend on Table returning the join's
		' typed table.
		MyBase.New()
		
	End Sub

       ''' <summary>
       ''' Restricting the parameter to the join table guarantees the GruppoDescrizione column the
       ''' accessors expect.
       ''' </summary>
       Public Sub New(ByVal Table As FdDataset.vwNegoziJoinGruppiDiNegoziDataTable)
		MyBase.New(Table)
		
	End Sub

       ''' <summary>
       ''' Forwards both arguments to FdView; this class keeps no fields.
       ''' </summary>
       Public Sub New(ByVal dataBase As Vellelio.Data.FdDataBase, ByVal Table As FdDataset.vwNegoziJoinGruppiDiNegoziDataTable)
		MyBase.New(dataBase, Table)
		
	End Sub

       ''' <summary>
       ''' The join's typed Table, read by every accessor and getter in this class; FdView
       ''' references still see the untyped base property.
       ''' </summary>
       Public Overridable Shadows Property Table() As FdDataset.vwNegoziJoinGruppiDiNegoziDataTable
		Get
               ' A plain vwNegoziDataTable held by the base makes this cast throw
               ' InvalidCastException, even though it shares seven of the join's column names.
               Return CType(MyBase.Table, FdDataset.vwNegoziJoinGruppiDiNegoziDataTable)
		End Get
		Set
			' Only a vwNegoziJoinGruppiDiNegoziDataTable can be assigned through this setter.
			MyBase.Table = Value
		End Set
	End Property

       ''' <summary>
       ''' The first seven accessors mirror FdvwNegozi but read from the join table.
       ''' </summary>
       Public ReadOnly Property NegozioColumn() As DataColumn
           Get
               Return Table.NegozioColumn
           End Get
       End Property
       Public ReadOnly Property GruppoDiNegoziColumn() As DataColumn
           Get
               Return Table.GruppoDiNegoziColumn
           End Get
       End Property
       Public ReadOnly Property DescrizioneColumn() As DataColumn
           Get
               Return Table.DescrizioneColumn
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
       ''' <summary>
       ''' GruppoDescrizione is the only column this view has beyond those of vwNegozi.
       ''' </summary>
       Public ReadOnly Property GruppoDescrizioneColumn() As DataColumn
           Get
               Return Table.GruppoDescrizioneColumn
           End Get
       End Property

       ''' <summary>
       ''' Casts the base row to the join's typed row; Nothing is returned unchanged.
       ''' </summary>
       Public Shadows ReadOnly Property Row() As FdDataset.vwNegoziJoinGruppiDiNegoziRow
           Get
               Return CType(MyBase.Row, FdDataset.vwNegoziJoinGruppiDiNegoziRow)
           End Get
       End Property

       ' Funzioni di interrogazione dei campi con visibilità string
       Public Function GetNegozioInString() As String
           ' Getters forward each column of the current Table to the inherited GetInString in
           ' accessor order.
           Return GetInString(Table.NegozioColumn)
       End Function
       Public Function GetGruppoDiNegoziInString() As String
           Return GetInString(Table.GruppoDiNegoziColumn)
       End Function
       Public Function GetDescrizioneInString() As String
           Return GetInString(Table.DescrizioneColumn)
       End Function
       Public Function GetUtenteCreazioneInString() As String
           Return GetInString(Table.UtenteCreazioneColumn)
       End Function
       Public Function GetDataCreazioneInString() As String
           Return GetInString(Table.DataCreazioneColumn)
       End Function
       Public Function GetUtenteModificaInString() As String
           Return GetInString(Table.UtenteModificaColumn)
       End Function
       Public Function GetDataModificaInString() As String
           Return GetInString(Table.DataModificaColumn)
       End Function
       ''' <summary>
       ''' The one getter with no counterpart in FdvwNegozi.
       ''' </summary>
       Public Function GetGruppoDescrizioneInString() As String
           Return GetInString(Table.GruppoDescrizioneColumn)
       End Function

   End Class
	
   ' Costanti utilizzate per il binding dei campi
Public Class FdvwNegoziJoinGruppiDiNegoziSchema

	' Nome della tabella
	Public Shared Function GetTableName() As String
		' Literal view name, independent of both the typed table and the vwNegozi name.
		Return "vwNegoziJoinGruppiDiNegozi"
	End Function

	' Tabella dei nomi delle colonne
       Public Shared Function GetNegozioColumnName() As String
           ' The column names repeat those of FdvwNegoziSchema and are not shared with it.
           Return "Negozio"
       End Function
       Public Shared Function GetGruppoDiNegoziColumnName() As String
           Return "GruppoDiNegozi"
       End Function
       Public Shared Function GetDescrizioneColumnName() As String
           Return "Descrizione"
       End Function
       Public Shared Function GetUtenteCreazioneColumnName() As String
           Return "UtenteCreazione"
       End Function
       Public Shared Function GetDataCreazioneColumnName() As String
           Return "DataCreazione"
       End Function
       Public Shared Function GetUtenteModificaColumnName() As String
           Return "UtenteModifica"
       End Function
       Public Shared Function GetDataModificaColumnName() As String
           Return "DataModifica"
       End Function
       ''' <summary>
       ''' The only column name here that FdvwNegoziSchema does not have; it also appears in
       ''' FdvwIndividuiTimbratureJoinIndividuiENegoziSchema.
       ''' </summary>
       Public Shared Function GetGruppoDescrizioneColumnName() As String
           Return "GruppoDescrizione"
       End Function

End Class
