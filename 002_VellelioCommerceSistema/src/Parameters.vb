' Describes configuration parameters, grouped by area, so that a generic parameter store can learn
' what each named setting holds. Each nested class keeps its parameter names as string constants.
' Its GetParameterType maps one of those exact strings to a ParameterTypes value.
' GetParameterAdmittedValues returns a descriptor only for names whose input is restricted, such
' as file system paths or printers. GetCategoryName returns the nested class's own type name, so
' the class name doubles as the category key. A caller must pass a name to the functions of the
' category that declares it, because a name from another category is not matched there.
Partial Public Class Parameters
    Inherits Vellelio.Utilities.Parameters

#Region "Archiviazione"
    Partial Public Class Archiviazione

        ''' <summary>
        ''' Resolves the value type of an archiving parameter by comparing the name with each
        ''' constant in turn. The first matching Case wins, so if two constants had equal text, both
        ''' would resolve to the earlier type.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes
            Select Case parameterName
                Case ArchiviazioneVisualizzaSempreFormAllegatiParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
                ' Port number and port name are separate parameters of different types, Integer
                ' for the number and String for the name, so the store validates each on its own
                ' terms.
                Case ArchiviazioneDaScannerNumeroPortaSerialeParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
                Case ArchiviazioneDaScannerNomePortaSerialeParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ArchiviazioneDaScannerPathDestinazioneScansioniParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ArchiviazioneDaScannerNomeStampanteEtichetteParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ArchiviazioneDaScannerPathArchiviazioneFattureAcquistoParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ArchiviazioneDaScannerCostruzioneNomeFileParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ArchiviazioneDaScannerTipoLettoreBarcodeParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                ' The number to speak is typed String, while its companion character count on the
                ' next Case is an Integer, so the two are stored and checked differently even
                ' though they belong together.
                Case ArchiviazioneDaScannerNumeroDaPronunciareParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ArchiviazioneDaScannerNumeroDaPronunciareIgnoraIPrimiCaratteriParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
                Case ArchiviazioneAmbienteDiEsecuzioneUfficialeParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ArchiviazioneSostitutivaFattureVenditaDirectoryParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ArchiviazioneSostitutivaFattureAcquistoDirectoryParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                ' Both start dates are typed DateTime, so the store handles them as dates rather
                ' than free text.
                Case ArchiviazioneSostitutivaFattureVenditaDataInizioParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.DateTime
                Case ArchiviazioneSostitutivaFattureAcquistoDataInizioParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.DateTime
                Case ArchiviazioneSostitutivaPINFirmaEMarcaParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ArchiviazioneSostitutivaPathInLocaleParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ArchiviazioneSostitutivaPathProgrammaPdfMergeParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ArchiviazioneSostitutivaGiornalePathInLocaleParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ArchiviazioneSostitutivaGiornalePathArchiviazioneParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                ' This is the only Boolean switch among the journal settings; the two journal
                ' paths above it are plain Strings.
                Case ArchiviazioneSostitutivaGiornaleAbilitataParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
                ' An unknown name is passed to ErrorMessage.Errore. If that call returns, the
                ' function reaches End Function without a Return and yields the default
                ' ParameterTypes value, so callers cannot use the result for names outside this
                ' list.
                Case Else
                    ErrorMessage.Errore(parameterName)
            End Select
        End Function

        ''' <summary>
        ''' Returns a new descriptor for each path or printer parameter of this category. Every
        ''' branch sets Customizable to True, leaves List as Nothing and leaves the Table fields
        ''' empty, so the branches differ only in the Printers and Path flags. Any other name,
        ''' including every Boolean, Integer and DateTime parameter typed above, falls out of the
        ''' Select and returns Nothing, the default of the return type.
        ''' </summary>
        Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct
            Select Case parameterName
                ' The label printer name is the only entry here with Printers True and Path False,
                ' which marks its value as a printer name rather than a path.
                Case ArchiviazioneDaScannerNomeStampanteEtichetteParameterName
                    Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = True, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = False}
                ' From here to the end of the Select, every entry is the same path descriptor:
                ' Path True, Printers False, Customizable True. Adding another path parameter
                ' means adding a Case with this same descriptor.
                Case ArchiviazioneDaScannerPathDestinazioneScansioniParameterName
                    Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
                Case ArchiviazioneDaScannerPathArchiviazioneFattureAcquistoParameterName
                    Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
                Case ArchiviazioneSostitutivaPathInLocaleParameterName
                    Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
                Case ArchiviazioneSostitutivaPathProgrammaPdfMergeParameterName
                    Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
                Case ArchiviazioneSostitutivaGiornalePathInLocaleParameterName
                    Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
                Case ArchiviazioneSostitutivaGiornalePathArchiviazioneParameterName
                    Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
                Case ArchiviazioneSostitutivaFattureVenditaDirectoryParameterName
                    Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
                Case ArchiviazioneSostitutivaFattureAcquistoDirectoryParameterName
                    Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
            End Select
        End Function

    End Class
#End Region

#Region "Articoli"

    ''' <summary>
    ''' Groups the article parameters. The constants below are the exact names matched by
    ''' GetParameterType, and only the two path names have an admitted-values descriptor.
    ''' </summary>
    Public Class Articoli

        ''' <summary>
        ''' Uses the simple type name, so for this nested class it returns "Articoli" without the
        ''' enclosing Parameters name. Renaming the class changes the category string.
        ''' </summary>
        Public Shared Function GetCategoryName() As String
            Return GetType(Articoli).Name
        End Function

        ''' <summary>
        ''' The constant's text, not its identifier, is the key compared in GetParameterType and
        ''' GetParameterAdmittedValues. Editing the text changes which name is recognised, even
        ''' though the identifier stays the same.
        ''' </summary>
        Public Const PathImmagineParameterName As String = "PathFoto"
        Public Const PathFileParameterName As String = "PathFile"
        Public Const UnitaDiMisuraParameterName As String = "Unità di misura"
        Public Const EsponiDistintaBaseInFatturaParameterName As String = "Esponi distinta base in fattura"
        Public Const NonEsporreDistintaBaseInFatturaParameterName As String = "Non esporre distinta base in fattura"
        Public Const DropDownAttivoParameterName As String = "Elenco a discesa. Attiva per gestione articoli"
        Public Const DropDownNumeroCaratteriParameterName As String = "Elenco a discesa. Minimo numero caratteri per apertura"
        Public Const DropDownCarattereSpecialeObbligatorioParameterName As String = "Elenco a discesa. Carattere speciale obbligatorio"
        Public Const DropDownMaxHeightParameterName As String = "Elenco a discesa. Altezza in pixel"
        Public Const DropDownVisualizzaElencoVuotoParameterName As String = "Elenco a discesa. Visualizza anche se vuoto"
        Public Const DropDownVisualizzaArticoliConStatusParameterName As String = "Elenco a discesa. Visualizza articoli con status specifico"
        ''' <summary>
        ''' Typed Integer in GetParameterType. Its own name text states that -1 means no limit on
        ''' the TOP value of the SELECT.
        ''' </summary>
        Public Const DropDownMaxRowsParameterName As String = "Elenco a discesa. Valore TOP nella SELECT (-1 nessun limite)"
        Public Const UtilizzaBarcodeConfezioniParameterName As String = "Attiva gestione codice a barre su confezioni"
        Public Const CatalogoAttivaParameterName As String = "Attiva ricerca per catalogo"
        Public Const CatalogoFirstNodeIDParameterName As String = "ID categoria di partenza in catalogo"
        Public Const CatalogoConsentiEsportazioneParameterName As String = "Consenti esportazione in catalogo"
        Public Const CatalogoConsentiSceltaColonneParameterName As String = "Consenti scelta colonne da visualizzare in catalogo"
        Public Const NascondiPulsanteListiniInComponeneteSearchArticoloParameterName As String = "Nascondi pulsante listini in componente search articolo"
        Public Const NascondiPulsanteInformazioniInComponeneteSearchArticoloParameterName As String = "Nascondi pulsante informazioni in componente search articolo"
        Public Const NomeArchivioPerComponenteDiRicercaConGruppiParameterName As String = "Nome archivio per componente di ricerca con gruppi"
        Public Const BarCodeDisabilitaInvioParameterName As String = "Disabilita INVIO su campo BarCode in gestione archivio"
        Public Const AnaliticaSottocontoInfoArticoloParameterName As String = "Analitica sottoconto da suggerire - InfoArticolo"
        Public Const ArticoliPreferitiDescrizioneSuAnagraficaDettaglioParameterName As String = "Articoli preferiti - descrizione su anagrafica dettaglio"
        Public Const ArticoliPreferitiGiorniStoricoParameterName As String = "Articoli preferiti - giorni storico"
        Public Const ArticoliPreferitiPercentualeAltezzaPannelloStoricoParameterName As String = "Articoli preferiti - percentuale altezza pannello storico"

        ''' <summary>
        ''' Maps an article parameter name to its type by exact match against the constants above.
        ''' Every constant declared in this class has a Case here, so a new constant needs its own
        ''' Case or it will fall to the error branch.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes
            Select Case parameterName
                Case PathImmagineParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case PathFileParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case UnitaDiMisuraParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                ' Both bill-of-materials exposure settings are Strings rather than Booleans, so
                ' each holds text instead of an on/off flag.
                Case EsponiDistintaBaseInFatturaParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case NonEsporreDistintaBaseInFatturaParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                ' The drop-down settings mix Boolean switches with Integer sizes: the minimum
                ' character count, the pixel height and the row limit.
                Case DropDownAttivoParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
                Case DropDownNumeroCaratteriParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
                Case DropDownCarattereSpecialeObbligatorioParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
                Case DropDownVisualizzaElencoVuotoParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
                Case DropDownMaxHeightParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
                Case DropDownVisualizzaArticoliConStatusParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case DropDownMaxRowsParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
                Case UtilizzaBarcodeConfezioniParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
                Case CatalogoAttivaParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
                Case CatalogoFirstNodeIDParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
                Case CatalogoConsentiEsportazioneParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
                Case CatalogoConsentiSceltaColonneParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
                Case NascondiPulsanteListiniInComponeneteSearchArticoloParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
                Case NascondiPulsanteInformazioniInComponeneteSearchArticoloParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
                Case NomeArchivioPerComponenteDiRicercaConGruppiParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case BarCodeDisabilitaInvioParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
                Case AnaliticaSottocontoInfoArticoloParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                Case ArticoliPreferitiDescrizioneSuAnagraficaDettaglioParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                ' History days and panel height percentage are plain Integers. Nothing in this
                ' function bounds them, for example to 0 through 100 for the percentage.
                Case ArticoliPreferitiGiorniStoricoParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
                Case ArticoliPreferitiPercentualeAltezzaPannelloStoricoParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
                ' As in the other categories, a name not listed above is reported through
                ' ErrorMessage.Errore, and the function then yields the default ParameterTypes
                ' value.
                Case Else
                    ErrorMessage.Errore(parameterName)
            End Select
        End Function

        ''' <summary>
        ''' Only the image and file path parameters get a descriptor, both with Path True and
        ''' Printers False. Every other article name, for example the drop-down limits, returns
        ''' Nothing.
        ''' </summary>
        Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct
            Select Case parameterName
                Case PathImmagineParameterName
                    Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
                Case PathFileParameterName
                    Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
            End Select
        End Function

    End Class
#End Region

#Region "Bonifici"

    ''' <summary>
    ''' Groups the bank transfer parameters: two general settings plus three settings repeated for
    ''' each of banks 1 to 6.
    ''' </summary>
    Public Class Bonifici

        ''' <summary>
        ''' Returns "Bonifici", the nested class's simple name, which serves as the category key.
        ''' </summary>
        Public Shared Function GetCategoryName() As String
            Return GetType(Bonifici).Name
        End Function

        Public Const AggiungiNumeroOriginaleAllaDescrizioneContabileParameterName As String = "Aggiungi numero originale alla descrizione contabile"
        Public Const MastroSpeseBancarieParameterName As String = "Mastro spese bancarie"
        ''' <summary>
        ''' The six bank slots are distinguished only by the number in their name text. Each slot
        ''' has a coordinates string, a transfer fee and a bank charges account, and
        ''' GetParameterType gives all six parameters of one kind the same type.
        ''' </summary>
        Public Const Banca1_ABI_CAB_ContoCorrenteParameterName As String = "ABI-CAB-ContoCorrente Banca 1"
        Public Const Banca2_ABI_CAB_ContoCorrenteParameterName As String = "ABI-CAB-ContoCorrente Banca 2"
        Public Const Banca3_ABI_CAB_ContoCorrenteParameterName As String = "ABI-CAB-ContoCorrente Banca 3"
        Public Const Banca4_ABI_CAB_ContoCorrenteParameterName As String = "ABI-CAB-ContoCorrente Banca 4"
        Public Const Banca5_ABI_CAB_ContoCorrenteParameterName As String = "ABI-CAB-ContoCorrente Banca 5"
        Public Const Banca6_ABI_CAB_ContoCorrenteParameterName As String = "ABI-CAB-ContoCorrente Banca 6"
        Public Const Banca1_SpeseBonificoParameterName As String = "Spese bonifico Banca 1"
        Public Const Banca2_SpeseBonificoParameterName As String = "Spese bonifico Banca 2"
        Public Const Banca3_SpeseBonificoParameterName As String = "Spese bonifico Banca 3"
        Public Const Banca4_SpeseBonificoParameterName As String = "Spese bonifico Banca 4"
        Public Const Banca5_SpeseBonificoParameterName As String = "Spese bonifico Banca 5"
        Public Const Banca6_SpeseBonificoParameterName As String = "Spese bonifico Banca 6"
        Public Const Banca1_ContoSpeseBancarieParameterName As String = "Conto spese bancarie Banca 1"
        Public Const Banca2_ContoSpeseBancarieParameterName As String = "Conto spese bancarie Banca 2"
        Public Const Banca3_ContoSpeseBancarieParameterName As String = "Conto spese bancarie Banca 3"
        Public Const Banca4_ContoSpeseBancarieParameterName As String = "Conto spese bancarie Banca 4"
        Public Const Banca5_ContoSpeseBancarieParameterName As String = "Conto spese bancarie Banca 5"
        Public Const Banca6_ContoSpeseBancarieParameterName As String = "Conto spese bancarie Banca 6"

        ''' <summary>
        ''' Maps a bank transfer name to its type. The names of one kind for all six banks share a
        ''' single Case, so the type of a kind is changed in one place. A seventh bank would need
        ''' its constants added to each of the three lists.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes
            Select Case parameterName
                Case AggiungiNumeroOriginaleAllaDescrizioneContabileParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
                Case MastroSpeseBancarieParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
                ' Bank coordinates are kept as String, so leading zeros are preserved, which an
                ' Integer value would drop.
                Case Banca1_ABI_CAB_ContoCorrenteParameterName, _
                     Banca2_ABI_CAB_ContoCorrenteParameterName, _
                     Banca3_ABI_CAB_ContoCorrenteParameterName, _
                     Banca4_ABI_CAB_ContoCorrenteParameterName, _
                     Banca5_ABI_CAB_ContoCorrenteParameterName, _
                     Banca6_ABI_CAB_ContoCorrenteParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.String
                ' Transfer fees are Decimal, which holds an amount such as 1.50 exactly, unlike a
                ' floating-point type.
                Case Banca1_SpeseBonificoParameterName, _
                     Banca2_SpeseBonificoParameterName, _
                     Banca3_SpeseBonificoParameterName, _
                     Banca4_SpeseBonificoParameterName, _
                     Banca5_SpeseBonificoParameterName, _
                     Banca6_SpeseBonificoParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Decimal
                ' The bank charges account for each bank is an Integer, the same type as the
                ' general MastroSpeseBancarie setting.
                Case Banca1_ContoSpeseBancarieParameterName, _
                     Banca2_ContoSpeseBancarieParameterName, _
                     Banca3_ContoSpeseBancarieParameterName, _
                     Banca4_ContoSpeseBancarieParameterName, _
                     Banca5_ContoSpeseBancarieParameterName, _
                     Banca6_ContoSpeseBancarieParameterName
                    Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
                ' Any name not listed, including one from another category, is passed to
                ' ErrorMessage.Errore, and the function then yields the default ParameterTypes
                ' value.
                Case Else
                    ErrorMessage.Errore(parameterName)
            End Select
        End Function

    End Class
#End Region

#Region "Cassa"

    Partial Public Class Cassa

        ''' <summary>
        ''' Returns "Cassa", the simple name of this nested class, used as its category key.
        ''' </summary>
        Public Shared Function GetCategoryName() As String
            Return GetType(Cassa).Name
        End Function

        ''' <summary>
        ''' The text "Stampante scontrini" is the name by which this setting is looked up, so
        ''' changing it changes the key.
        ''' </summary>
        Public Const StampanteScontriniParameterName As String = "Stampante scontrini"

    End Class
#End Region

End Class
