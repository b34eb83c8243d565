' Holds, for each functional area, the fixed parameter names used as setting keys, grouped in the
' nested classes Cassa, Cespiti, Clienti and Contabilita inside a Parameters class that extends
' Vellelio.Utilities.Parameters. Cespiti, Clienti and Contabilita have GetCategoryName, which
' returns the nested class's own short type name as the category string. Cassa, Cespiti and
' Clienti have GetParameterType, which maps a name to the ParameterTypes value of its stored
' setting and passes any unknown name to ErrorMessage.Errore. Clienti also has
' GetParameterAdmittedValues, which describes allowed input for its two path parameters. The
' Select Case blocks compare against the constants, so a name spelled differently from a
' constant's text falls to the error branch.
Partial Public Class Parameters
   Inherits Vellelio.Utilities.Parameters
#Region "Parametri Cassa"
   Partial Public Class Cassa

      ''' <summary>
      ''' Only StampanteScontriniParameterName is recognised in this category, as a String; every
      ''' other name, including Nothing, reaches the Case Else branch.
      ''' </summary>
      Public Shared Function GetParameterType(ByVal parameterName As String) As ParameterTypes
         Select Case parameterName
            Case StampanteScontriniParameterName : Return ParameterTypes.String
            Case Else
               ' The unknown name is passed to ErrorMessage.Errore unchanged, so the message can
               ' show exactly what text was asked for.
               ErrorMessage.Errore(parameterName)
         End Select
      End Function
   End Class
#End Region
#Region "Parametri Cespiti"
   Public Class Cespiti
      ''' <summary>
      ''' This and the next constant form one Mastro/Conto account reference; GetParameterType reads
      ''' both as Integer, so they must be edited and stored together.
      ''' </summary>
      Public Const MastroIndetraibiliParameterName As String = "Mastro indetraibili"
      Public Const ContoIndetraibiliParameterName As String = "Conto indetraibili"
      ''' <summary>
      ''' GetParameterType reads this one as DateTime rather than as an account key.
      ''' </summary>
      Public Const CespitiChiusiAlParameterName As String = "Cespiti chiusi al"

      Public Shared Function GetCategoryName() As String
         ' Type.Name gives only the nested type's short name, so this returns "Cespiti", not
         ' "Parameters.Cespiti"; renaming the class changes the category string.
         Return GetType(Parameters.Cespiti).Name
      End Function

      Public Shared Function GetParameterType(ByVal parameterName As String) As ParameterTypes
         ' Case matching is exact string equality under the default binary comparison, so "mastro
         ' indetraibili" in lower case would not match and would go to the error branch.
         Select Case parameterName
            ' Both Mastro and Conto for the non-deductible account are archive keys, kept as
            ' integers.
            Case MastroIndetraibiliParameterName : Return ParameterTypes.Integer
            Case ContoIndetraibiliParameterName : Return ParameterTypes.Integer
            ' This is the only date-valued name in Cespiti; the two names above are Integer.
            Case CespitiChiusiAlParameterName
               Return ParameterTypes.DateTime
            Case Else
               ' Any name not declared in Cespiti, including names from the other categories, is
               ' reported here.
               ErrorMessage.Errore(parameterName)
         End Select
      End Function
   End Class
#End Region
#Region "Parametri Clienti"
   Public Class Clienti
      ''' <summary>
      ''' The stored text "PathFoto" differs from the constant's name, so when tracing uses, search
      ''' for the constant rather than the text.
      ''' </summary>
      Public Const PathImmagineParameterName As String = "PathFoto"
      Public Const PathFileParameterName As String = "PathFile"
      ''' <summary>
      ''' The text contains the accented "à", and matching depends on that exact character.
      ''' </summary>
      Public Const UnitaDiMisuraParameterName As String = "Unità di misura"
      ''' <summary>
      ''' Unlike the neighbouring path and name settings, this one is typed Integer in
      ''' GetParameterType.
      ''' </summary>
      Public Const MastroParameterName As String = "Mastro di contabilita"
      ''' <summary>
      ''' Typed String in GetParameterType.
      ''' </summary>
      Public Const NomeArchivioPerComponenteDiRicercaConGruppiParameterName As String = "Nome archivio per componente di ricerca con gruppi"
      ''' <summary>
      ''' This and the next name are the two Boolean settings in Clienti.
      ''' </summary>
      Public Const ForzaAgenteSuContattiParameterName As String = "Forza impostazione agente su contatti"
      Public Const ConsentiModificaPartiteParameterName As String = "Consenti modifica partite"
      ''' <summary>
      ''' Same text as the Contabilita constant of the same name, but the two are separate
      ''' constants, so changing one leaves the other as it is.
      ''' </summary>
      Public Const DropDownNumeroCaratteriParameterName As String = "Elenco a discesa. Minimo numero caratteri per apertura"
      ''' <summary>
      ''' Typed Integer, like the character-count setting above.
      ''' </summary>
      Public Const DropDownMaxHeightParameterName As String = "Elenco a discesa. Altezza in pixel"
      ''' <summary>
      ''' Typed String in GetParameterType.
      ''' </summary>
      Public Const IdentificativoCIGeCUPParameterName As String = "Identificativo CIG e CUP su ClientiDettaglio"

      Public Shared Function GetCategoryName() As String
         ' Returns "Clienti", the nested type's short name.
         Return GetType(Parameters.Clienti).Name
      End Function

      ''' <summary>
      ''' Each of the ten constants above has exactly one Case here; adding a constant without a
      ''' Case sends it to ErrorMessage.Errore.
      ''' </summary>
      Public Shared Function GetParameterType(ByVal parameterName As String) As ParameterTypes
         Select Case parameterName
            Case PathImmagineParameterName : Return ParameterTypes.String
            Case PathFileParameterName : Return ParameterTypes.String
            Case UnitaDiMisuraParameterName : Return ParameterTypes.String
            ' An account key, hence Integer rather than String.
            Case MastroParameterName : Return ParameterTypes.Integer
            Case NomeArchivioPerComponenteDiRicercaConGruppiParameterName : Return ParameterTypes.String
            ' The two Boolean settings, ForzaAgenteSuContatti and ConsentiModificaPartite, follow.
            Case ForzaAgenteSuContattiParameterName : Return ParameterTypes.Boolean
            Case ConsentiModificaPartiteParameterName : Return ParameterTypes.Boolean
            ' Both drop-down settings are numeric, a character count and a height in pixels, so
            ' both are Integer.
            Case DropDownNumeroCaratteriParameterName : Return ParameterTypes.Integer
            Case DropDownMaxHeightParameterName : Return ParameterTypes.Integer
            Case IdentificativoCIGeCUPParameterName : Return ParameterTypes.String
            ' Names from other categories, for example a Contabilita constant with identical text,
            ' still match here if their text is equal, because only the string is compared.
            Case Else
               ErrorMessage.Errore(parameterName)
         End Select
      End Function

      ''' <summary>
      ''' Returns the admitted-value description for a Clienti parameter; only the two path
      ''' parameters get a filled structure.
      ''' </summary>
      Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As ParameterAdmittedValuesStruct
         ' Never assigned, so the Case Else branch returns it exactly as declared, with no fields
         ' set.
         Dim resultAV As ParameterAdmittedValuesStruct
         Select Case parameterName
            Case PathImmagineParameterName
               ' Path = True is set only for the path parameters, together with Customizable =
               ' True, Printers = False and no List.
               Return New ParameterAdmittedValuesStruct() With {.Customizable = True, .List = Nothing, _
                                               .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}

            ' Built with the same field values as the PathImmagine case, so a change to one should
            ' be mirrored in the other to keep the two path settings consistent.
            Case PathFileParameterName
               Return New ParameterAdmittedValuesStruct() With {.Customizable = True, .List = Nothing, _
                                               .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}

            Case Else
               ' Every name other than the two path parameters, including the Integer and Boolean
               ' ones, comes back with the unset structure.
               Return resultAV
         End Select
      End Function
   End Class
#End Region
#Region "Parametri Contabilità"
   Partial Public Class Contabilita
      ''' <summary>
      ''' Constants in this class are named settings only; the date-like ones, such as this "fino
      ''' al" marker, sit beside numeric Mastro/Conto keys and Boolean switches.
      ''' </summary>
      Public Const GiornaleContabileStampatoFinoAlParameterName As String = "Giornale contabile ufficiale stampato fino al"
      Public Const LiquidazioneIvaAlParameterName As String = "Liquidazione IVA eseguita fino al"
      Public Const LiquidazioneIvaUltimaEseguitaIlParameterName As String = "Ultima liquidazione IVA eseguita il"
      ''' <summary>
      ''' This and the next constant are the "una sola riga" pair for the accounting journal, one
      ''' for the account description and one for the entry description.
      ''' </summary>
      Public Const GiornaleContabileDescrizioneContoSuUnaSolaRigaParameterName As String = "Giornale contabile descrizione conto su una sola riga"
      Public Const GiornaleContabileDescrizioneMovimentoSuUnaSolaRigaParameterName As String = "Giornale contabile descrizione movimento su una sola riga"
      ''' <summary>
      ''' The next five constants all start "Giornale contabile ufficiale nascondi" and each names
      ''' one part of the official journal output.
      ''' </summary>
      Public Const GiornaleContabileUfficialeNascondiStampaParameterName As String = "Giornale contabile ufficiale nascondi tasto 'Stampa'"
      Public Const GiornaleContabileUfficialeNascondiVisualizzaParameterName As String = "Giornale contabile ufficiale nascondi tasto 'Visualizza'"
      Public Const GiornaleContabileUfficialeNascondiNumeroPaginaParameterName As String = "Giornale contabile ufficiale nascondi numerazione pagine"
      Public Const GiornaleContabileUfficialeNascondiIntestazioneParameterName As String = "Giornale contabile ufficiale nascondi intestazione"
      Public Const GiornaleContabileUfficialeNascondiPiePaginaParameterName As String = "Giornale contabile ufficiale nascondi piè pagina"
      Public Const MagazzinoRipresoAlParameterName As String = "Magazzino ripreso il"
      Public Const ContabilitaRipresaAlParameterName As String = "Contabilita generale ripresa il"
      Public Const StampaInventarioParameterName As String = "Stampa inventario"
      Public Const EsercizioIvaPerAnnoSolareParameterName As String = "Esercizio IVA per anno solare"
      ''' <summary>
      ''' The date 01/01/1900 appears in both the constant name, with underscores, and its text,
      ''' with slashes.
      ''' </summary>
      Public Const MovimentiConSaldoAZeroNonInData_01_01_1900ParameterName As String = "Movimenti con saldo = 0 NON in data 01/01/1900"
#Region "Parametri Contabilita Pervasiva"
      ''' <summary>
      ''' Each Mastro constant in this region has a Conto partner with the same wording after the
      ''' first word, for example "Mastro suggerito ricavi fatture" and "Conto suggerito ricavi
      ''' fatture".
      ''' </summary>
      Public Const MastroFattureVenditaParameterName As String = "Mastro suggerito ricavi fatture"
      Public Const MastroNoteCreditoVenditaParameterName As String = "Mastro suggerito ricavi note credito"
      Public Const ContoFattureVenditaParameterName As String = "Conto suggerito ricavi fatture"
      Public Const ContoNoteCreditoVenditaParameterName As String = "Conto suggerito ricavi note credito"
      Public Const MastroFattureAcquistoParameterName As String = "Mastro suggerito costi fatture"
      Public Const MastroNoteCreditoAcquistoParameterName As String = "Mastro suggerito costi note credito"
      Public Const ContoFattureAcquistoParameterName As String = "Conto suggerito costi fatture"
      Public Const ContoNoteCreditoAcquistoParameterName As String = "Conto suggerito costi note credito"
      ''' <summary>
      ''' There are two reverse transit pairs: this one without a suffix and the next one ending
      ''' "vendite".
      ''' </summary>
      Public Const MastroTransitorioPerGirocontoReverseParameterName As String = "Mastro transitorio per giroconto reverse"
      Public Const ContoTransitorioPerGirocontoReverseParameterName As String = "Conto transitorio per giroconto reverse"
      Public Const MastroTransitorioPerGirocontoReverseVenditeParameterName As String = "Mastro transitorio per giroconto reverse vendite"
      Public Const ContoTransitorioPerGirocontoReverseVenditeParameterName As String = "Conto transitorio per giroconto reverse vendite"
      ''' <summary>
      ''' Six IVA pairs follow: purchases plain, deferred and deferred paid, then sales plain,
      ''' deferred and deferred collected.
      ''' </summary>
      Public Const MastroIvaAcquistiParameterName As String = "Mastro Iva acquisti"
      Public Const ContoIvaAcquistiParameterName As String = "Conto Iva acquisti"
      Public Const MastroIvaAcquistiDifferitaParameterName As String = "Mastro Iva acquisti differita"
      Public Const ContoIvaAcquistiDifferitaParameterName As String = "Conto Iva acquisti differita"
      Public Const MastroIvaAcquistiDifferitaPagataParameterName As String = "Mastro Iva acquisti differita pagata"
      Public Const ContoIvaAcquistiDifferitaPagataParameterName As String = "Conto Iva acquisti differita pagata"
      Public Const MastroIvaVenditeParameterName As String = "Mastro Iva vendite"
      Public Const ContoIvaVenditeParameterName As String = "Conto Iva vendite"
      Public Const MastroIvaVenditeDifferitaParameterName As String = "Mastro Iva vendite differita"
      Public Const ContoIvaVenditeDifferitaParameterName As String = "Conto Iva vendite differita"
      Public Const MastroIvaVenditeDifferitaIncassataParameterName As String = "Mastro Iva vendite differita incassata"
      Public Const ContoIvaVenditeDifferitaIncassataParameterName As String = "Conto Iva vendite differita incassata"
      ''' <summary>
      ''' The erario and corrispettivi IVA pairs follow the same Mastro/Conto layout.
      ''' </summary>
      Public Const MastroIvaErarioParameterName As String = "Mastro Iva erario"
      Public Const ContoIvaErarioParameterName As String = "Conto Iva erario"
      Public Const MastroIvaCorrispettiviParameterName As String = "Mastro Iva corrispettivi"
      Public Const ContoIvaCorrispettiviParameterName As String = "Conto Iva corrispettivi"
      Public Const MastroRicaviCorrispettiviParameterName As String = "Mastro ricavi corrispettivi"
      Public Const ContoRicaviCorrispettiviParameterName As String = "Conto ricavi corrispettivi"
      ''' <summary>
      ''' Three DDT pairs follow, with suffixes none, "(transitorio)" and "(già liquidati)"; the
      ''' accented "à" is part of the last text.
      ''' </summary>
      Public Const MastroDDTFatturatiNelMeseSuccessivoParameterName As String = "Mastro DDT fatturati nel mese successivo"
      Public Const ContoDDTFatturatiNelMeseSuccessivoParameterName As String = "Conto DDT fatturati nel mese successivo"
      Public Const MastroDDTFatturatiNelMeseSuccessivoTransitorioParameterName As String = "Mastro DDT fatturati nel mese successivo (transitorio)"
      Public Const ContoDDTFatturatiNelMeseSuccessivoTransitorioParameterName As String = "Conto DDT fatturati nel mese successivo (transitorio)"
      Public Const MastroDDTFatturatiNelMeseSuccessivoGiaLiquidatiParameterName As String = "Mastro DDT fatturati nel mese successivo (già liquidati)"
      Public Const ContoDDTFatturatiNelMeseSuccessivoGiaLiquidatiParameterName As String = "Conto DDT fatturati nel mese successivo (già liquidati)"
      Public Const MastroRavvedimentiOperosiEseguitiParameterName As String = "Mastro ravvedimenti operosi eseguiti"
      Public Const ContoRavvedimentiOperosiEseguitiParameterName As String = "Conto ravvedimenti operosi eseguiti"
      Public Const MastroRavvedimentiOperosiTransitorioParameterName As String = "Mastro ravvedimenti da stornare da IVA erario (transitorio)"
      Public Const ContoRavvedimentiOperosiTransitorioParameterName As String = "Conto ravvedimenti da stornare da IVA erario (transitorio)"
      ''' <summary>
      ''' This single Mastro is shared by all ten numbered slots below, which have Conto constants
      ''' but no Mastro constant of their own.
      ''' </summary>
      Public Const MastroCorrispettiviParameterName As String = "Mastro corrispettivi"
      ''' <summary>
      ''' Each slot from 01 to 10 has three constants (Conto, ContoRicavi, Percentuale), and the
      ''' number is zero-padded in both name and text; for example slot 3 is "Conto corrispettivi
      ''' 03", so adding an eleventh slot means three new constants.
      ''' </summary>
      Public Const ContoCorrispettivi01ParameterName As String = "Conto corrispettivi 01"
      Public Const ContoRicaviCorrispettivi01ParameterName As String = "Conto ricavi corrispettivi 01"
      Public Const PercentualeIvaCorrispettivi01ParameterName As String = "Percentuale Iva corrispettivi 01"
      Public Const ContoCorrispettivi02ParameterName As String = "Conto corrispettivi 02"
      Public Const ContoRicaviCorrispettivi02ParameterName As String = "Conto ricavi corrispettivi 02"
      Public Const PercentualeIvaCorrispettivi02ParameterName As String = "Percentuale Iva corrispettivi 02"
      Public Const ContoCorrispettivi03ParameterName As String = "Conto corrispettivi 03"
      Public Const ContoRicaviCorrispettivi03ParameterName As String = "Conto ricavi corrispettivi 03"
      Public Const PercentualeIvaCorrispettivi03ParameterName As String = "Percentuale Iva corrispettivi 03"
      Public Const ContoCorrispettivi04ParameterName As String = "Conto corrispettivi 04"
      Public Const ContoRicaviCorrispettivi04ParameterName As String = "Conto ricavi corrispettivi 04"
      Public Const PercentualeIvaCorrispettivi04ParameterName As String = "Percentuale Iva corrispettivi 04"
      Public Const ContoCorrispettivi05ParameterName As String = "Conto corrispettivi 05"
      Public Const ContoRicaviCorrispettivi05ParameterName As String = "Conto ricavi corrispettivi 05"
      Public Const PercentualeIvaCorrispettivi05ParameterName As String = "Percentuale Iva corrispettivi 05"
      Public Const ContoCorrispettivi06ParameterName As String = "Conto corrispettivi 06"
      Public Const ContoRicaviCorrispettivi06ParameterName As String = "Conto ricavi corrispettivi 06"
      Public Const PercentualeIvaCorrispettivi06ParameterName As String = "Percentuale Iva corrispettivi 06"
      Public Const ContoCorrispettivi07ParameterName As String = "Conto corrispettivi 07"
      Public Const ContoRicaviCorrispettivi07ParameterName As String = "Conto ricavi corrispettivi 07"
      Public Const PercentualeIvaCorrispettivi07ParameterName As String = "Percentuale Iva corrispettivi 07"
      Public Const ContoCorrispettivi08ParameterName As String = "Conto corrispettivi 08"
      Public Const ContoRicaviCorrispettivi08ParameterName As String = "Conto ricavi corrispettivi 08"
      Public Const PercentualeIvaCorrispettivi08ParameterName As String = "Percentuale Iva corrispettivi 08"
      Public Const ContoCorrispettivi09ParameterName As String = "Conto corrispettivi 09"
      Public Const ContoRicaviCorrispettivi09ParameterName As String = "Conto ricavi corrispettivi 09"
      Public Const PercentualeIvaCorrispettivi09ParameterName As String = "Percentuale Iva corrispettivi 09"
      Public Const ContoCorrispettivi10ParameterName As String = "Conto corrispettivi 10"
      Public Const ContoRicaviCorrispettivi10ParameterName As String = "Conto ricavi corrispettivi 10"
      Public Const PercentualeIvaCorrispettivi10ParameterName As String = "Percentuale Iva corrispettivi 10"
      ''' <summary>
      ''' This pair uses the same Mastro/Conto layout as the rest of the region.
      ''' </summary>
      Public Const MastroPortafoglioEffettiParameterName As String = "Mastro portafoglio effetti"
      Public Const ContoPortafoglioEffettiParameterName As String = "Conto portafoglio effetti"
      Public Const CodiceOperazioneDareGenericoParameterName As String = "Codice operazione dare generico"
      Public Const CodiceOperazioneAvereGenericoParameterName As String = "Codice operazione avere generico"
      ''' <summary>
      ''' The text's word order ("generico saldo fornitore") differs from the constant name.
      ''' </summary>
      Public Const CodiceOperazioneSaldoFornitoreGenericoParameterName As String = "Codice operazione generico saldo fornitore"
      ''' <summary>
      ''' The text says "saldo NC cliente", while the constant name says only SaldoCliente.
      ''' </summary>
      Public Const CodiceOperazioneSaldoClienteGenericoParameterName As String = "Codice operazione generico saldo NC cliente"
#End Region
      Public Const CartellaFilePagheParameterName As String = "Cartella file paghe"
      ''' <summary>
      ''' This and the next constant form a cliente/fornitore pair with parallel text.
      ''' </summary>
      Public Const AccettaMovimentiClienteSenzaPartiteParameterName As String = "Accetta movimenti cliente senza partite"
      Public Const AccettaMovimentiFornitoreSenzaPartiteParameterName As String = "Accetta movimenti fornitore senza partite"
      Public Const SchedeContabiliAlVoloFinoAlParameterName As String = "Schede contabili al volo fino al"

#Region "Parametri Gestioni Finanziarie"
      ''' <summary>
      ''' The two settings in this region have no Mastro/Conto partners.
      ''' </summary>
      Public Const SelezionaAncheRBInGestioniFinanziarieParameterName As String = "Seleziona anche RB in gestioni finanziarie"
      Public Const RipresaSaldiConUnicoBottoneParameterName As String = "Ripresa saldi con un unico bottone"

#End Region


#Region "Parametri Chiusura di Bilancio"
      ''' <summary>
      ''' Chiusura stato patrimoniale, chiusura profitti e perdite and apertura stato patrimoniale
      ''' each use the same four settings: Mastro, Conto, Descrizione and "Un movimento per ogni
      ''' conto".
      ''' </summary>
      Public Const ChiusuraStatoPatrimonialeMastroParameterName As String = "Mastro chiusura stato patrimoniale"
      Public Const ChiusuraStatoPatrimonialeContoParameterName As String = "Conto chiusura stato patrimoniale"
      Public Const ChiusuraStatoPatrimonialeDescrizioneParameterName As String = "Descrizione chiusura stato patrimoniale"
      Public Const ChiusuraStatoPatrimonialeUnMovimentoPerOgniContoParameterName As String = "Un movimento per ogni conto in chiusura stato patrimoniale"

      Public Const ChiusuraProfittiEPerditeMastroParameterName As String = "Mastro chiusura profitti e perdite"
      Public Const ChiusuraProfittiEPerditeContoParameterName As String = "Conto chiusura profitti e perdite"
      Public Const ChiusuraProfittiEPerditeDescrizioneParameterName As String = "Descrizione chiusura profitti e perdite"
      Public Const ChiusuraProfittiEPerditeUnMovimentoPerOgniContoParameterName As String = "Un movimento per ogni conto in chiusura profitti e perdite"
#End Region

#Region "Parametri Apertura di Bilancio"
      ''' <summary>
      ''' Same four-setting layout as the two closing groups above.
      ''' </summary>
      Public Const AperturaStatoPatrimonialeMastroParameterName As String = "Mastro apertura stato patrimoniale"
      Public Const AperturaStatoPatrimonialeContoParameterName As String = "Conto apertura stato patrimoniale"
      Public Const AperturaStatoPatrimonialeDescrizioneParameterName As String = "Descrizione apertura stato patrimoniale"
      Public Const AperturaStatoPatrimonialeUnMovimentoPerOgniContoParameterName As String = "Un movimento per ogni conto in apertura stato patrimoniale"
#End Region
#Region "Parametri Utile/Perdita"
      ''' <summary>
      ''' Utile and perdita each have their own Mastro/Conto pair.
      ''' </summary>
      Public Const UtileDEsercizioMastroParameterName As String = "Mastro utile d'esercizio"
      Public Const UtileDEsercizioContoParameterName As String = "Conto utile d'esercizio"

      Public Const PerditaDEsercizioMastroParameterName As String = "Mastro perdita d'esercizio"
      Public Const PerditaDEsercizioContoParameterName As String = "Conto perdita d'esercizio"
#End Region


      Public Const DistintaGeneraMovimentiModificabiliParameterName As String = "Genera movimenti modificabili in distinta effetti"

      ''' <summary>
      ''' The four sbilancio settings cover dare and avere for both PP and SP; the suffix is in both
      ''' the name and the text.
      ''' </summary>
      Public Const SituazioneContabileSbilancioDarePPParameterName As String = "Situazione contabile sbilancio dare PP"
      Public Const SituazioneContabileSbilancioAverePPParameterName As String = "Situazione contabile sbilancio avere PP"
      Public Const SituazioneContabileSbilancioDareSPParameterName As String = "Situazione contabile sbilancio dare SP"
      Public Const SituazioneContabileSbilancioAvereSPParameterName As String = "Situazione contabile sbilancio avere SP"
      Public Const SituazioneContabileNumeroDiCifrePerRaggruppamentoParameterName As String = "Situazione contabile numero di cifre per raggruppamento"

#Region "Parametri ALL'Interno di Movimenti Contabili"
      ''' <summary>
      ''' This pair is about visibility and editing of the "Movimenti contabili" archive, whose name
      ''' is quoted inside the text.
      ''' </summary>
      Public Const MovimentiContabiliAmmessaVisioneParameterName As String = "Accesso alla visione archivio 'Movimenti contabili'"
      Public Const MovimentiContabiliAmmessaModificaParameterName As String = "Ammessa modifica archivio 'Movimenti contabili'"
      ''' <summary>
      ''' The system words quoted in these two texts, 'S.do ' and 'Acc. ', include a trailing space
      ''' inside the quotes.
      ''' </summary>
      Public Const MovimentiContabiliParolaSaldoParameterName As String = "Sostituire la parola di sistema 'S.do ' con ..."
      Public Const MovimentiContabiliParolaAccontoParameterName As String = "Sostituire la parola di sistema 'Acc. ' con ..."
#End Region
      ''' <summary>
      ''' The three CEE settings differ only in their first word after "CEE" (clienti, fornitori,
      ''' fittizio).
      ''' </summary>
      Public Const CeeClientiSuggeritoParameterName As String = "CEE clienti (Chiave conti separati da .(punto)"
      Public Const CeeFornitoriSuggeritoParameterName As String = "CEE fornitori (Chiave conti separati da .(punto)"
      Public Const CeeFittizioSuggeritoParameterName As String = "CEE fittizio (Chiave conti separati da .(punto))"

      ''' <summary>
      ''' Same text as the Clienti drop-down constants, kept as separate constants in this class.
      ''' </summary>
      Public Const DropDownNumeroCaratteriParameterName As String = "Elenco a discesa. Minimo numero caratteri per apertura"
      Public Const DropDownMaxHeightParameterName As String = "Elenco a discesa. Altezza in pixel"

      ''' <summary>
      ''' The three Prima Nota settings are independent; the last two share the "Prima Nota - "
      ''' prefix.
      ''' </summary>
      Public Const PrimaNotaExtraContabileParameterName As String = "Prima Nota ExtraContabile"

      Public Const PrimaNotaCateneInGrigliaParameterName As String = "Prima Nota - Gestione catene in griglia"

      Public Const PrimaNotaFocusSuOperazioneCercaParameterName As String = "Prima Nota - Focus su operazione cerca"

      ''' <summary>
      ''' The RIBA text quotes 'dal' in single quotes as part of the name.
      ''' </summary>
      Public Const GiorniDaSottrarreAdOggiPerVisioneRIBADalParameterName As String = "Giorni da sottrarre ad oggi per visione RIBA 'dal'"
      Public Const PercentualeAltezzaTestataInElencoMovimentiContabiliParameterName As String = "Percentuale altezza testata in elenco movimenti contabili"

      Public Shared Function GetCategoryName() As String
         ' Returns "Contabilita" without the accent, unlike the "Contabilità" region heading,
         ' because it comes from the class name.
         Return GetType(Parameters.Contabilita).Name
      End Function

   End Class

#End Region


End Class
