' Describes the sales-invoice parameters by name: their value type, their help text and where
' their allowed values come from. It also declares the twenty numbered description/value name
' pairs of the ZPersonalizzati category. The three FattureVendita functions share no state. Each
' one takes a parameter name, checks it against the name constants in a Select Case and returns a
' fixed answer, so callers can ask for type, help and choices in any order and as often as they
' like. ZPersonalizzati holds only string constants plus a function that returns its own category
' name.
Imports System.Xml.Serialization
Imports Vellelio.Framework
Imports Vellelio.Utilities
Imports VellelioCommerce.DB
Imports SelveLia.DB

Partial Public Class Parameters

    Inherits Vellelio.Utilities.Parameters

    Partial Public Class FattureVendita

        ''' <summary>
        ''' Returns the value type stored for a sales-invoice parameter. Integer is used for the
        ''' Deposito, Operazione, Mastro, Conto, NumeroCopie, CodiceIva and Giorni entries. Decimal
        ''' is used only for the billing-charge limit and amount. String is used for printer,
        ''' series, paths, mail fields and other free text, and Boolean for the switches. A new
        ''' parameter needs a Case here, otherwise it ends up in Case Else.
        ''' </summary>
        Public Shared Function GetParameterType(parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes

            ' Cases are tested from the top, so if two name constants ever held the same text, the
            ' first Case would decide the type. String matching follows the project's Option
            ' Compare setting.
            Select Case parameterName
                Case DepositoEvasioneParameterName
                    Return ParameterTypes.Integer
                Case DepositoAcquisizioneParameterName
                    Return ParameterTypes.Integer
                Case UniMisRigaModificabileParameterName
                    Return ParameterTypes.Boolean
                Case DescrizioneRigaModificabileParameterName
                    Return ParameterTypes.Boolean
                Case OperazioneParameterName
                    Return ParameterTypes.Integer
                Case UsaPannelliArticoliParameterName
                    Return ParameterTypes.Boolean
                Case PannelliArticoliUtilizzoParameterName
                    Return ParameterTypes.String
                Case PannelliArticoliVideataInizialeParameterName
                    Return ParameterTypes.String
                Case MastroFattureDaEmettereParameterName
                    Return ParameterTypes.Integer
                Case ContoFattureDaEmettereParameterName
                    Return ParameterTypes.Integer
                Case MastroNoteCreditoDaEmettereParameterName
                    Return ParameterTypes.Integer
                Case ContoNoteCreditoDaEmettereParameterName
                    Return ParameterTypes.Integer
                Case MastroRitenutaDAccontoParameterName
                    Return ParameterTypes.Integer
                Case ContoRitenutaDAccontoParameterName
                    Return ParameterTypes.Integer
                Case GruppoArticoliPezziPerConfezioneParameterName
                    Return ParameterTypes.String
                Case VenditaPerConfezioneParameterName
                    Return ParameterTypes.Boolean
                Case VenditaPerConfezioneFocusLottoParameterName
                    Return ParameterTypes.Boolean
                Case StampanteParameterName
                    Return ParameterTypes.String
                Case NumeroCopieParameterName
                    Return ParameterTypes.Integer
                Case InfoNumeroAssegnatoParameterName
                    Return ParameterTypes.Boolean
                Case SerieDefaultParameterName
                    Return ParameterTypes.String
                Case CodiceIvaPerMerceATitoloDiScontoParameterName
                    Return ParameterTypes.Integer
                Case DescrizionePerMerceATitoloDiScontoParameterName
                    Return ParameterTypes.String
                Case GiorniSuggerimentoPrezzoStoricoParameterName
                    Return ParameterTypes.Integer
                Case ShowBarCodeParameterName
                    Return ParameterTypes.Boolean
                Case ShowRighelloTGCParameterName
                    Return ParameterTypes.Boolean
                Case FocusOnBarCodeParameterName
                    Return ParameterTypes.Boolean
                Case FocusOnArticoloParameterName
                    Return ParameterTypes.Boolean
                Case TrasportoAMezzoParameterName
                    Return ParameterTypes.String
                Case FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName
                    Return ParameterTypes.Boolean
                Case ImportazioneRigheContestoSuggeritoParameterName
                    Return ParameterTypes.String
                Case NonBloccareSeCodOpeIncoerenteConSegnoParameterName
                    Return ParameterTypes.Boolean
                Case NonAvvisareSeCodOpeIncoerenteConSegnoParameterName
                    Return ParameterTypes.Boolean
                ' The two mail identifier parameters are strings naming a detail type. They are
                ' also the only names for which GetParameterHelp returns non-empty text.
                Case InvioMailIdentificativoIndirizzoMailParameterName
                    Return ParameterTypes.String
                Case InvioMailIdentificativoIndirizzoMailPECSoloPerInvioDaPecParameterName
                    Return ParameterTypes.String
                Case InvioMailIndirizzoMittenteParameterName
                    Return ParameterTypes.String
                Case InvioMailIndirizzoCCParameterName
                    Return ParameterTypes.String
                Case InvioMailIndirizzoBCCParameterName
                    Return ParameterTypes.String
                Case FocusSuStampaInChiusuraParameterName
                    Return ParameterTypes.Boolean
                Case AttivaBloccoTastieraSuCodArtParameterName
                    Return ParameterTypes.Boolean
                Case AddebitoSpeseFatturazioneParameterName
                    Return ParameterTypes.Boolean
                ' The limit and the amount are the only Decimal parameters in this function. The
                ' rest of the AddebitoSpeseFatturazione group is Boolean or String, so amounts
                ' keep their fractional part while the other settings stay flags or codes.
                Case AddebitoSpeseFatturazioneLimiteParameterName
                    Return ParameterTypes.Decimal
                Case AddebitoSpeseFatturazioneImportoParameterName
                    Return ParameterTypes.Decimal
                Case AddebitoSpeseFatturazioneProduttoreParameterName
                    Return ParameterTypes.String
                Case AddebitoSpeseFatturazioneArticoloParameterName
                    Return ParameterTypes.String
                Case AddebitoSpeseFatturazioneInfoClienteParameterName
                    Return ParameterTypes.String
                Case AddebitoSpeseFatturazioneIvaMassimaParameterName
                    Return ParameterTypes.Boolean
                ' The archiving settings split into two Boolean destination switches and three
                ' String values. Both directory strings get Path = True in
                ' GetParameterAdmittedValues.
                Case ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName
                    Return ParameterTypes.Boolean
                Case ArchiviazioneArchiviaSuSharePointParameterName
                    Return ParameterTypes.Boolean
                Case ArchiviazioneDirectoryScansioneParameterName
                    Return ParameterTypes.String
                Case ArchiviazioneDirectoryArchiviazioneParameterName
                    Return ParameterTypes.String
                Case ArchiviazioneCostruzioneNomeFileParameterName
                    Return ParameterTypes.String
                Case MantieniRigheDettaglioParameterName
                    Return ParameterTypes.Boolean
                Case EntraInCaricamentoSeDocumentoSenzaRigheParameterName
                    Return ParameterTypes.Boolean
                Case RaggruppaContropartiteParameterName
                    Return ParameterTypes.Boolean
                ' An unknown name is reported through ErrorMessage.Errore. If that call returns,
                ' control reaches End Function without a Return, and VB then yields the default
                ' value of ParameterTypes.
                Case Else
                    ErrorMessage.Errore(parameterName)
            End Select

        End Function

        ''' <summary>
        ''' Returns a help text for only the two mail identifier parameters. Each text is built from
        ''' two parts joined by the value of Shortcut.CrLf().
        ''' </summary>
        Public Shared Function GetParameterHelp(parameterName As String) As String

            Select Case parameterName
                Case InvioMailIdentificativoIndirizzoMailParameterName
                    Return "Impostare il tipo di dettaglio (Informazione) il cui memorizzare gli indirizzi mail" & Shortcut.CrLf() & "utilizzati per l'invio automatico delle fatture di vendita"
                Case InvioMailIdentificativoIndirizzoMailPECSoloPerInvioDaPecParameterName
                    Return "Impostare il tipo di dettaglio (Informazione) il cui memorizzare gli indirizzi mail (solo PEC)" & Shortcut.CrLf() & "utilizzati per l'invio automatico delle fatture di vendita"
                ' Every other name, including unknown ones, gets an empty string, so callers can
                ' treat "" as no help available.
                Case Else
                    Return ""
            End Select

        End Function

        ''' <summary>
        ''' Tells the caller where the allowed values of a parameter come from. The choices are
        ''' printers, a database table, or a filesystem path. Only four names have an entry, and
        ''' each entry sets Customizable = True and List = Nothing.
        ''' </summary>
        Public Shared Function GetParameterAdmittedValues(parameterName As String) As ParameterAdmittedValuesStruct

            ' This Select Case has no Case Else. For any other name the function ends without a
            ' Return and so gives back the default value of ParameterAdmittedValuesStruct, with no
            ' Printers, table or Path source set.
            Select Case parameterName
                Case StampanteParameterName
                    ' The printer parameter draws its choices from printers, so every table field
                    ' is left empty and Path is False.
                    Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = True, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = False}
                Case SerieDefaultParameterName
                    ' The default series is picked from the FdSerieSchema table. Its serie column
                    ' supplies both the values and the sort order. The filter compares the
                    ' utilizzo column with the literal Fatture vendita, which Shortcut.TraApici
                    ' wraps with single-quote delimiters, so only series of that use are offered.
                    ' The column and table names come from FdSerieSchema, so a schema rename
                    ' carries through here.
                    Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = FdSerieSchema.GetSerieColumnName(), .TableName = FdSerieSchema.GetTableName(), .TableOrderBy = FdSerieSchema.GetSerieColumnName(), .TableWhere = FdSerieSchema.GetUtilizzoColumnName() & " = " & Shortcut.TraApici("Fatture vendita", "'", "'", True), .Path = False}
                Case ArchiviazioneDirectoryScansioneParameterName
                    ' The scan directory is offered as a filesystem path, not as a list or a table
                    ' lookup.
                    Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
                Case ArchiviazioneDirectoryArchiviazioneParameterName
                    ' The archive directory is set up exactly like the scan directory: Path = True
                    ' and no table source.
                    Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}

            End Select

        End Function

    End Class

    ''' <summary>
    ''' Gestisce i parametri validi per la scheda "ZPersonalizzati"
    ''' </summary>
    ''' <remarks>
    ''' Se aggiunte nuovi parametri personalizzati non vanno creati dei parametri specifici e le corrispondenti
    ''' dispatch functions, ma sostituire al nome del parametro previsto (es.: "Deposito Evasione") il nome
    ''' personalizzato (es.: "Deposito Evasione Z")
    ''' </remarks>
    Partial Public Class ZPersonalizzati

        ''' <summary>
        ''' The category provides twenty numbered slots. Each slot pairs a "Descrizione parametro
        ''' NN" name with a "Valore parametro NN" name, and NN always has two digits from 01 to 20.
        ''' The string values are the parameter keys, so changing one detaches any value already
        ''' stored under the old text.
        ''' </summary>
        Public Const Descrizione01ParameterName As String = "Descrizione parametro 01"

        ''' <summary>
        ''' Each Valore constant matches the Descrizione constant just above it. Slots are paired by
        ''' number, so 01 goes with 01.
        ''' </summary>
        Public Const Valore01ParameterName As String = "Valore parametro 01"

        Public Const Descrizione02ParameterName As String = "Descrizione parametro 02"

        Public Const Valore02ParameterName As String = "Valore parametro 02"

        Public Const Descrizione03ParameterName As String = "Descrizione parametro 03"

        Public Const Valore03ParameterName As String = "Valore parametro 03"

        Public Const Descrizione04ParameterName As String = "Descrizione parametro 04"

        Public Const Valore04ParameterName As String = "Valore parametro 04"

        Public Const Descrizione05ParameterName As String = "Descrizione parametro 05"

        Public Const Valore05ParameterName As String = "Valore parametro 05"

        Public Const Descrizione06ParameterName As String = "Descrizione parametro 06"

        Public Const Valore06ParameterName As String = "Valore parametro 06"

        Public Const Descrizione07ParameterName As String = "Descrizione parametro 07"

        Public Const Valore07ParameterName As String = "Valore parametro 07"

        Public Const Descrizione08ParameterName As String = "Descrizione parametro 08"

        Public Const Valore08ParameterName As String = "Valore parametro 08"

        Public Const Descrizione09ParameterName As String = "Descrizione parametro 09"

        Public Const Valore09ParameterName As String = "Valore parametro 09"

        ''' <summary>
        ''' From slot 10 on, the numbers already have two digits, so the names keep the same length
        ''' and format as slots 01–09.
        ''' </summary>
        Public Const Descrizione10ParameterName As String = "Descrizione parametro 10"

        Public Const Valore10ParameterName As String = "Valore parametro 10"

        Public Const Descrizione11ParameterName As String = "Descrizione parametro 11"

        Public Const Valore11ParameterName As String = "Valore parametro 11"

        Public Const Descrizione12ParameterName As String = "Descrizione parametro 12"

        Public Const Valore12ParameterName As String = "Valore parametro 12"

        Public Const Descrizione13ParameterName As String = "Descrizione parametro 13"

        Public Const Valore13ParameterName As String = "Valore parametro 13"

        Public Const Descrizione14ParameterName As String = "Descrizione parametro 14"

        Public Const Valore14ParameterName As String = "Valore parametro 14"

        Public Const Descrizione15ParameterName As String = "Descrizione parametro 15"

        Public Const Valore15ParameterName As String = "Valore parametro 15"

        Public Const Descrizione16ParameterName As String = "Descrizione parametro 16"

        Public Const Valore16ParameterName As String = "Valore parametro 16"

        Public Const Descrizione17ParameterName As String = "Descrizione parametro 17"

        Public Const Valore17ParameterName As String = "Valore parametro 17"

        Public Const Descrizione18ParameterName As String = "Descrizione parametro 18"

        Public Const Valore18ParameterName As String = "Valore parametro 18"

        Public Const Descrizione19ParameterName As String = "Descrizione parametro 19"

        Public Const Valore19ParameterName As String = "Valore parametro 19"

        Public Const Descrizione20ParameterName As String = "Descrizione parametro 20"

        ''' <summary>
        ''' Slot 20 is the last one. More custom parameters would need further constant pairs that
        ''' follow the same naming pattern.
        ''' </summary>
        Public Const Valore20ParameterName As String = "Valore parametro 20"

        ''' <summary>
        ''' Returns the category name used to group these parameters. It is taken from the class
        ''' itself, not from a literal.
        ''' </summary>
        Public Shared Function GetCategoryName() As String

            ' Type.Name of a nested class leaves out the containing class, so this returns
            ' "ZPersonalizzati" and not "Parameters+ZPersonalizzati". Renaming the class therefore
            ' renames the category.
            Return GetType(ZPersonalizzati).Name

        End Function

    End Class

End Class
