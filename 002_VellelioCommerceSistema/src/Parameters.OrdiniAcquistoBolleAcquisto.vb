' Gives the value type and the source of admitted values for each named setting in two groups:
' purchase orders (OrdiniAcquisto) and purchase delivery notes (BolleAcquisto). Both groups sit
' inside a Parameters class that derives from Vellelio.Utilities.Parameters. For each group,
' GetParameterType maps a setting name to Boolean, Integer or String, and hands unknown names to
' ErrorMessage.Errore. GetParameterAdmittedValues marks a name as taking a printer, a series read
' from the FdSerieSchema table, or a path. The two groups follow the same pattern; the order group
' also has preorder settings, and only BolleAcquisto exposes a category name.
Imports Vellelio.Utilities
Imports VellelioCommerce.DB


Partial Public Class Parameters
	Inherits Vellelio.Utilities.Parameters


#Region "Ordini acquisto"


	Partial Public Class OrdiniAcquisto

		''' <summary>
		''' Finds the type by an exact match of the name against the group's constants. The Case
		''' order is free, since each constant appears in exactly one Case.
		''' </summary>
		Public Overloads Shared Function GetParameterType(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes

			Select Case parameterName

				' A Case may list several names. If two constants ever held the same text, the
				' first Case containing it would decide the type for both.
				Case UniMisRigaModificabileParameterName, DescrizioneRigaModificabileParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case OperazioneParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
				Case UsaPannelliArticoliParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case AcquistoPerConfezioneParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case AcquistoPerConfezioneFocusLottoParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case GruppoArticoliPezziPerConfezioneParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case PannelliArticoliUtilizzoParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case PannelliArticoliVideataInizialeParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case StampanteParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case NumeroCopieParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
				Case InfoNumeroAssegnatoParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case SerieDefaultParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case GiorniSuggerimentoPrezzoStoricoParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
				' The barcode, ruler and cursor-placement switches share one Boolean Case, so a
				' new switch of the same kind can join this list.
				Case ShowBarCodeParameterName, ShowRighelloTGCParameterName, FocusOnBarCodeParameterName, FocusOnArticoloParameterName, FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case ImportazioneRigheContestoSuggeritoParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				' Both settings about an operation code that does not match the sign are Booleans.
				' One setting controls blocking and the other controls the warning.
				Case NonBloccareSeCodOpeIncoerenteConSegnoParameterName, NonAvvisareSeCodOpeIncoerenteConSegnoParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case FocusSuStampaInChiusuraParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case AttivaBloccoTastieraSuCodArtParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				' The archiving settings come in pairs: two Boolean destination switches (folder,
				' SharePoint) and three String values for the scan directory, archive directory
				' and file-name pattern.
				Case ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case ArchiviazioneArchiviaSuSharePointParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case ArchiviazioneDirectoryScansioneParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case ArchiviazioneDirectoryArchiviazioneParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case ArchiviazioneCostruzioneNomeFileParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case MantieniRigheDettaglioParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case EntraInCaricamentoSeDocumentoSenzaRigheParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				' The five Preordini Cases exist only in this group.
				' BolleAcquisto.GetParameterType has no Case for them, so the same text sent there
				' reaches its error branch.
				Case PreordiniSerieDefaultParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case PreordiniIdentificativoDettaglioTipoRecordGestioneAbilitataParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				' The acquisition deposit is an Integer, while the deposit typologies below are
				' kept as one String value; this method does not split that list.
				Case PreordiniDepositoAcquisizioneParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
				Case PreordiniTipologieDepositoScortaMinimaSeparateDaVirgolaParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				' A number of days held as an Integer, the same type as
				' GiorniSuggerimentoPrezzoStorico above.
				Case PreordiniGiorniCalcoloQuantitaSuVendutoAnnoPrecedenteParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
				Case Else
					' An unrecognised name is passed as it is to ErrorMessage.Errore. Any new
					' constant therefore needs a Case here, or asking for its type lands in this
					' branch.
					ErrorMessage.Errore(parameterName)
			End Select

		End Function

		''' <summary>
		''' Describes where the values for a setting may come from. Only the four names below get a
		''' filled structure, and each of them sets Customizable to True.
		''' </summary>
		Public Overloads Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct
			Select Case parameterName
				Case StampanteParameterName
					' Printers is True and every table field is empty, so the choices for this
					' setting are printers, not rows of a table or a fixed List.
					Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct() With {.Customizable = True, .List = Nothing, .Printers = True, .TableColumnName = "", .TableName = "", .TableWhere = "", .TableOrderBy = "", .Path = False}
				Case SerieDefaultParameterName
					' The choices are the series column of the FdSerieSchema table, ordered by
					' that same column. Rows are filtered by the usage column, compared with the
					' text 'Ordini acquisto', which is passed to TraApici with single-quote
					' delimiters and True. BolleAcquisto uses 'Bolle acquisto' in the same place,
					' and this text is what keeps the two series lists apart.
					Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct() With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = FdSerieSchema.GetSerieColumnName(), .TableName = FdSerieSchema.GetTableName, .TableWhere = FdSerieSchema.GetUtilizzoColumnName() & " = " & TraApici("Ordini acquisto", "'", "'", True), .TableOrderBy = FdSerieSchema.GetSerieColumnName(), .Path = False}
				Case ArchiviazioneDirectoryScansioneParameterName
					' Path is True with no table or list, so the value is a path. The archive
					' directory on the next Case gets an identical structure.
					Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct() With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableWhere = "", .TableOrderBy = "", .Path = True}
				Case ArchiviazioneDirectoryArchiviazioneParameterName
					Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct() With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableWhere = "", .TableOrderBy = "", .Path = True}
			End Select
		End Function

	End Class

#End Region


#Region "Bolle acquisto"


	''' <summary>
	''' Holds the delivery-note settings. It has the same entries as OrdiniAcquisto except the
	''' Preordini ones, and it adds GetCategoryName.
	''' </summary>
	Public Class BolleAcquisto

		''' <summary>
		''' Both lookup methods below use these constants in their Cases, so edits to the text carry
		''' through to them. The texts must stay distinct from each other, because the first
		''' matching Case wins.
		''' </summary>
		Public Const OperazioneParameterName As String = "Codice operazione"
		Public Const UniMisRigaModificabileParameterName As String = "U.M. riga modificabile"
		Public Const DescrizioneRigaModificabileParameterName As String = "Descrizione articolo riga modificabile"
		Public Const UsaPannelliArticoliParameterName As String = "Usa videate articoli"
		Public Const PannelliArticoliUtilizzoParameterName As String = "Utilizzo videate articoli"
		Public Const PannelliArticoliVideataInizialeParameterName As String = "Videata iniziale in videate articoli"
		Public Const AcquistoPerConfezioneParameterName As String = "Acquisto per confezione"
		Public Const AcquistoPerConfezioneFocusLottoParameterName As String = "Acquisto per confezione - Focus su Lotto"
		''' <summary>
		''' The text contains quotes inside the string, which are part of the name that is matched.
		''' </summary>
		Public Const GruppoArticoliPezziPerConfezioneParameterName As String = "Radice gruppo articoli 'Pezzi per confezione'"
		Public Const StampanteParameterName As String = "Stampante"
		Public Const NumeroCopieParameterName As String = "Numero copie in stampa"
		Public Const InfoNumeroAssegnatoParameterName As String = "Visualizza numero assegnato dopo creazione"
		Public Const SerieDefaultParameterName As String = "Serie di Default"
		Public Const GiorniSuggerimentoPrezzoStoricoParameterName As String = "Giorni per suggerimento prezzo storico"
		Public Const ShowBarCodeParameterName As String = "Visualizza codice a barre"
		Public Const ShowRighelloTGCParameterName As String = "Visualizza righello TGC"
		Public Const FocusOnBarCodeParameterName As String = "Attiva cursore su codice a barre"
		Public Const FocusOnArticoloParameterName As String = "Attiva cursore su articolo"
		''' <summary>
		''' A Boolean setting; it is grouped with the barcode and cursor switches in
		''' GetParameterType.
		''' </summary>
		Public Const FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName As String = "Focus su descrizione se articolo termina con spazio"
		Public Const ImportazioneRigheContestoSuggeritoParameterName As String = "Importazione righe contesto suggerito"
		Public Const NonBloccareSeCodOpeIncoerenteConSegnoParameterName As String = "Non bloccare se codice operazione incoerente con segno"
		Public Const NonAvvisareSeCodOpeIncoerenteConSegnoParameterName As String = "Non avvisare se codice operazione incoerente con segno"
		Public Const FocusSuStampaInChiusuraParameterName As String = "Focus su stampa in chiusura documento"
		Public Const AttivaBloccoTastieraSuCodArtParameterName As String = "Attiva blocco tastiera su codice articolo"
		Public Const MantieniRigheDettaglioParameterName As String = "Mantieni righe dettaglio su 'Indietro'"
		Public Const EntraInCaricamentoSeDocumentoSenzaRigheParameterName As String = "Entra in caricamento se documento senza righe"
		''' <summary>
		''' The four settings starting "Archiviazione -" are the ones given admitted-value sources
		''' or archive types below; the two directories are the ones marked Path.
		''' </summary>
		Public Const ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName As String = "Archiviazione - Archivia su cartella (Esplora risorse)"
		Public Const ArchiviazioneArchiviaSuSharePointParameterName As String = "Archiviazione - Archivia su Sharepoint"
		Public Const ArchiviazioneDirectoryScansioneParameterName As String = "Archiviazione - Directory scansione"
		Public Const ArchiviazioneDirectoryArchiviazioneParameterName As String = "Archiviazione - Directory archiviazione"
		''' <summary>
		''' The "#C#R#S#N#D#A" sequence is part of the name text itself; GetParameterType types the
		''' value as a String.
		''' </summary>
		Public Const ArchiviazioneCostruzioneNomeFileParameterName As String = "Archiviazione - Costruzione nome file #C#R#S#N#D#A"


		''' <summary>
		''' Builds the category name from the class itself instead of from a literal string.
		''' </summary>
		Public Shared Function GetCategoryName() As String
			' Type.Name returns only the simple name, without the enclosing Parameters, so this
			' returns "BolleAcquisto". Renaming the class changes the category string.
			Return GetType(Parameters.BolleAcquisto).Name
		End Function

		''' <summary>
		''' Same mapping as the purchase-order version, minus the Preordini entries. A setting added
		''' to one group is not picked up by the other.
		''' </summary>
		Public Overloads Shared Function GetParameterType(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes

			Select Case parameterName

				' The first matching Case wins, as in the order group, so the Case lists must not
				' overlap.
				Case UniMisRigaModificabileParameterName, DescrizioneRigaModificabileParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case OperazioneParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
				Case UsaPannelliArticoliParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case PannelliArticoliUtilizzoParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case PannelliArticoliVideataInizialeParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case AcquistoPerConfezioneParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case AcquistoPerConfezioneFocusLottoParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case GruppoArticoliPezziPerConfezioneParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case StampanteParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case NumeroCopieParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
				Case InfoNumeroAssegnatoParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case SerieDefaultParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case GiorniSuggerimentoPrezzoStoricoParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
				' One Boolean Case for the display and cursor switches, matching the list in the
				' order group.
				Case ShowBarCodeParameterName, ShowRighelloTGCParameterName, FocusOnBarCodeParameterName, FocusOnArticoloParameterName, FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case ImportazioneRigheContestoSuggeritoParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case NonBloccareSeCodOpeIncoerenteConSegnoParameterName, NonAvvisareSeCodOpeIncoerenteConSegnoParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case FocusSuStampaInChiusuraParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case AttivaBloccoTastieraSuCodArtParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case ArchiviazioneArchiviaSuSharePointParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case ArchiviazioneDirectoryScansioneParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case ArchiviazioneDirectoryArchiviazioneParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case ArchiviazioneCostruzioneNomeFileParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.String
				Case MantieniRigheDettaglioParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				Case EntraInCaricamentoSeDocumentoSenzaRigheParameterName
					Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
				' Unknown names, including the order group's Preordini names, are passed as they
				' are to ErrorMessage.Errore.
				Case Else
					ErrorMessage.Errore(parameterName)
			End Select

		End Function

		''' <summary>
		''' Fills a structure for four names only, the same four as the order group, and each one
		''' sets Customizable to True.
		''' </summary>
		Public Overloads Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct
			Select Case parameterName
				' Printer choices: Printers is True and every table field is empty.
				Case StampanteParameterName
					Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct() With {.Customizable = True, .List = Nothing, .Printers = True, .TableColumnName = "", .TableName = "", .TableWhere = "", .TableOrderBy = "", .Path = False}
				Case SerieDefaultParameterName
					' The same series query as in the order group, except that the usage filter
					' compares with 'Bolle acquisto'. So only series recorded for delivery notes
					' are offered.
					Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct() With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = FdSerieSchema.GetSerieColumnName(), .TableName = FdSerieSchema.GetTableName, .TableWhere = FdSerieSchema.GetUtilizzoColumnName() & " = " & TraApici("Bolle acquisto", "'", "'", True), .TableOrderBy = FdSerieSchema.GetSerieColumnName(), .Path = False}
				' Both archive directories are marked Path, with no table or list, in the same way
				' as in the order group.
				Case ArchiviazioneDirectoryScansioneParameterName
					Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct() With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableWhere = "", .TableOrderBy = "", .Path = True}
				Case ArchiviazioneDirectoryArchiviazioneParameterName
					Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct() With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableWhere = "", .TableOrderBy = "", .Path = True}
			End Select
		End Function

	End Class


#End Region


End Class
