' Reports, for an accounting parameter name, which kind of value that parameter holds. Mastro and
' Conto codes and the text settings map to String, the ten PercentualeIvaCorrispettivi settings to
' Decimal, the date settings to DateTime and the on/off flags to Boolean. The whole job is one
' Select Case in GetParameterType, a shared function with no state, so it can be called at any
' time and in any order. Control enters with a name, stops at the first Case whose constant equals
' it and returns that type. A name matching no Case is passed to ErrorMessage.Errore before the
' function returns Nothing.
Imports Vellelio.Utilities

Partial Public Class Parameters
    Inherits Vellelio.Utilities.Parameters
    Partial Public Class Contabilita
        ''' <summary>
        ''' Being Shared, it needs no Contabilita instance, and its result depends on parameterName
        ''' alone, so the same name always yields the same type. The return type is written fully
        ''' qualified, while the body uses the short name ParameterTypes. That short name reaches
        ''' the same enum through the enclosing Parameters class, which inherits
        ''' Vellelio.Utilities.Parameters. A parameter constant with no matching Case here sends its
        ''' name down the Else branch.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes
            ' Cases are tested top to bottom and the first one whose constant equals parameterName
            ' wins, so if two constants held the same text only the earlier Case would ever be
            ' reached. Whether the comparison ignores letter case follows the project's Option
            ' Compare setting, not anything in this method.
            Select Case parameterName
                ' Mastro and Conto names come in pairs, and every pair from here down to the
                ' corrispettivi blocks is typed String, so both halves of a pair are always
                ' reported the same way.
                Case MastroFattureVenditaParameterName
                        ' [String] and the unbracketed String used further down name the same enum
                        ' member; the brackets only escape the keyword, so either spelling returns
                        ' the same value.
                        Return ParameterTypes.[String]
                Case MastroNoteCreditoVenditaParameterName
                        Return ParameterTypes.[String]
                Case ContoFattureVenditaParameterName
                        Return ParameterTypes.[String]
                Case ContoNoteCreditoVenditaParameterName
                        Return ParameterTypes.[String]
                Case MastroFattureAcquistoParameterName
                        Return ParameterTypes.[String]
                Case MastroNoteCreditoAcquistoParameterName
                        Return ParameterTypes.[String]
                Case ContoFattureAcquistoParameterName
                        Return ParameterTypes.[String]
                Case ContoNoteCreditoAcquistoParameterName
                        Return ParameterTypes.[String]
                ' The four CodiceOperazione names sit between the Mastro and Conto pairs and are
                ' typed String like them.
                Case CodiceOperazioneDareGenericoParameterName
                        Return ParameterTypes.[String]
                Case CodiceOperazioneAvereGenericoParameterName
                        Return ParameterTypes.[String]
                Case CodiceOperazioneSaldoFornitoreGenericoParameterName
                        Return ParameterTypes.[String]
                Case CodiceOperazioneSaldoClienteGenericoParameterName
                        Return ParameterTypes.[String]
                Case MastroTransitorioPerGirocontoReverseParameterName
                        Return ParameterTypes.[String]
                Case ContoTransitorioPerGirocontoReverseParameterName
                        Return ParameterTypes.[String]
                Case MastroTransitorioPerGirocontoReverseVenditeParameterName
                        Return ParameterTypes.[String]
                Case ContoTransitorioPerGirocontoReverseVenditeParameterName
                        Return ParameterTypes.[String]
                Case MastroIvaAcquistiParameterName
                        Return ParameterTypes.[String]
                Case ContoIvaAcquistiParameterName
                        Return ParameterTypes.[String]
                Case MastroIvaAcquistiDifferitaParameterName
                        Return ParameterTypes.[String]
                Case ContoIvaAcquistiDifferitaParameterName
                        Return ParameterTypes.[String]
                Case MastroIvaAcquistiDifferitaPagataParameterName
                        Return ParameterTypes.[String]
                Case ContoIvaAcquistiDifferitaPagataParameterName
                        Return ParameterTypes.[String]
                Case MastroIvaVenditeParameterName
                        Return ParameterTypes.[String]
                Case ContoIvaVenditeParameterName
                        Return ParameterTypes.[String]
                Case MastroIvaVenditeDifferitaParameterName
                        Return ParameterTypes.[String]
                Case ContoIvaVenditeDifferitaParameterName
                        Return ParameterTypes.[String]
                Case MastroIvaVenditeDifferitaIncassataParameterName
                        Return ParameterTypes.[String]
                Case ContoIvaVenditeDifferitaIncassataParameterName
                        Return ParameterTypes.[String]
                Case MastroIvaErarioParameterName
                        Return ParameterTypes.[String]
                Case ContoIvaErarioParameterName
                        Return ParameterTypes.[String]
                Case MastroIvaCorrispettiviParameterName
                        Return ParameterTypes.[String]
                Case ContoIvaCorrispettiviParameterName
                        Return ParameterTypes.[String]
                Case MastroRicaviCorrispettiviParameterName
                        Return ParameterTypes.[String]
                Case ContoRicaviCorrispettiviParameterName
                        Return ParameterTypes.[String]
                ' The DDTFatturatiNelMeseSuccessivo names come in three Mastro/Conto pairs (plain,
                ' Transitorio and GiaLiquidati), all typed String; a new variant needs both its
                ' Mastro and its Conto Case.
                Case MastroDDTFatturatiNelMeseSuccessivoParameterName
                        Return ParameterTypes.[String]
                Case ContoDDTFatturatiNelMeseSuccessivoParameterName
                        Return ParameterTypes.[String]
                Case MastroDDTFatturatiNelMeseSuccessivoTransitorioParameterName
                        Return ParameterTypes.[String]
                Case ContoDDTFatturatiNelMeseSuccessivoTransitorioParameterName
                        Return ParameterTypes.[String]
                Case MastroDDTFatturatiNelMeseSuccessivoGiaLiquidatiParameterName
                        Return ParameterTypes.[String]
                Case ContoDDTFatturatiNelMeseSuccessivoGiaLiquidatiParameterName
                        Return ParameterTypes.[String]
                Case MastroRavvedimentiOperosiEseguitiParameterName
                        Return ParameterTypes.[String]
                Case ContoRavvedimentiOperosiEseguitiParameterName
                        Return ParameterTypes.[String]
                Case MastroRavvedimentiOperosiTransitorioParameterName
                        Return ParameterTypes.[String]
                Case ContoRavvedimentiOperosiTransitorioParameterName
                        Return ParameterTypes.[String]
                ' From here the corrispettivi settings repeat in ten numbered blocks, 01 to 10,
                ' each made of a Conto name, a ContoRicavi name and a PercentualeIva name. Only
                ' the PercentualeIva name in each block is typed Decimal. An eleventh block would
                ' need all three Cases added here, otherwise its names fall to the Else branch.
                Case MastroCorrispettiviParameterName
                        Return ParameterTypes.[String]
                Case ContoCorrispettivi01ParameterName
                        Return ParameterTypes.[String]
                Case ContoRicaviCorrispettivi01ParameterName
                        Return ParameterTypes.[String]
                ' Decimal rather than String, so for a stored value such as 22 or 10.5 the caller
                ' is told to expect a Decimal; the matching PercentualeIva Case in blocks 02 to 10
                ' returns the same type.
                Case PercentualeIvaCorrispettivi01ParameterName
                        Return ParameterTypes.Decimal
                Case ContoCorrispettivi02ParameterName
                        Return ParameterTypes.[String]
                Case ContoRicaviCorrispettivi02ParameterName
                        Return ParameterTypes.[String]
                Case PercentualeIvaCorrispettivi02ParameterName
                        Return ParameterTypes.Decimal
                Case ContoCorrispettivi03ParameterName
                        Return ParameterTypes.[String]
                Case ContoRicaviCorrispettivi03ParameterName
                        Return ParameterTypes.[String]
                Case PercentualeIvaCorrispettivi03ParameterName
                        Return ParameterTypes.Decimal
                Case ContoCorrispettivi04ParameterName
                        Return ParameterTypes.[String]
                Case ContoRicaviCorrispettivi04ParameterName
                        Return ParameterTypes.[String]
                Case PercentualeIvaCorrispettivi04ParameterName
                        Return ParameterTypes.Decimal
                Case ContoCorrispettivi05ParameterName
                        Return ParameterTypes.[String]
                Case ContoRicaviCorrispettivi05ParameterName
                        Return ParameterTypes.[String]
                Case PercentualeIvaCorrispettivi05ParameterName
                        Return ParameterTypes.Decimal
                Case ContoCorrispettivi06ParameterName
                        Return ParameterTypes.[String]
                Case ContoRicaviCorrispettivi06ParameterName
                        Return ParameterTypes.[String]
                Case PercentualeIvaCorrispettivi06ParameterName
                        Return ParameterTypes.Decimal
                Case ContoCorrispettivi07ParameterName
                        Return ParameterTypes.[String]
                Case ContoRicaviCorrispettivi07ParameterName
                        Return ParameterTypes.[String]
                Case PercentualeIvaCorrispettivi07ParameterName
                        Return ParameterTypes.Decimal
                Case ContoCorrispettivi08ParameterName
                        Return ParameterTypes.[String]
                Case ContoRicaviCorrispettivi08ParameterName
                        Return ParameterTypes.[String]
                Case PercentualeIvaCorrispettivi08ParameterName
                        Return ParameterTypes.Decimal
                Case ContoCorrispettivi09ParameterName
                        Return ParameterTypes.[String]
                Case ContoRicaviCorrispettivi09ParameterName
                        Return ParameterTypes.[String]
                Case PercentualeIvaCorrispettivi09ParameterName
                        Return ParameterTypes.Decimal
                Case ContoCorrispettivi10ParameterName
                        Return ParameterTypes.[String]
                Case ContoRicaviCorrispettivi10ParameterName
                        Return ParameterTypes.[String]
                Case PercentualeIvaCorrispettivi10ParameterName
                        Return ParameterTypes.Decimal
                ' After the tenth block the mapping returns to String for the
                ' MastroPortafoglioEffetti and ContoPortafoglioEffetti pair.
                Case MastroPortafoglioEffettiParameterName
                        Return ParameterTypes.[String]
                Case ContoPortafoglioEffettiParameterName
                        Return ParameterTypes.[String]
                ' First of the DateTime settings; with the next two and with MagazzinoRipresoAl,
                ' ContabilitaRipresaAl and SchedeContabiliAlVoloFinoAl further down they make up
                ' the six names this method types as DateTime.
                Case GiornaleContabileStampatoFinoAlParameterName
                        Return ParameterTypes.DateTime
                Case LiquidazioneIvaAlParameterName
                        Return ParameterTypes.DateTime
                Case LiquidazioneIvaUltimaEseguitaIlParameterName
                        Return ParameterTypes.DateTime
                ' The GiornaleContabile layout and Nascondi options that follow are all typed
                ' Boolean, so each is reported as a plain on/off setting.
                Case GiornaleContabileDescrizioneContoSuUnaSolaRigaParameterName
                        Return ParameterTypes.Boolean
                Case GiornaleContabileDescrizioneMovimentoSuUnaSolaRigaParameterName
                        Return ParameterTypes.Boolean
                Case GiornaleContabileUfficialeNascondiStampaParameterName
                        Return ParameterTypes.Boolean
                Case GiornaleContabileUfficialeNascondiVisualizzaParameterName
                        Return ParameterTypes.Boolean
                Case GiornaleContabileUfficialeNascondiNumeroPaginaParameterName
                        Return ParameterTypes.Boolean
                Case GiornaleContabileUfficialeNascondiIntestazioneParameterName
                        Return ParameterTypes.Boolean
                Case GiornaleContabileUfficialeNascondiPiePaginaParameterName
                        Return ParameterTypes.Boolean
                Case MagazzinoRipresoAlParameterName
                        Return ParameterTypes.DateTime
                Case ContabilitaRipresaAlParameterName
                        Return ParameterTypes.DateTime
                Case StampaInventarioParameterName
                        Return ParameterTypes.Boolean
                Case EsercizioIvaPerAnnoSolareParameterName
                        Return ParameterTypes.Boolean
                Case MovimentiConSaldoAZeroNonInData_01_01_1900ParameterName
                        Return ParameterTypes.Boolean
                ' CartellaFilePaghe sits among Boolean flags but is typed String, so its value is
                ' reported as text.
                Case CartellaFilePagheParameterName
                        Return ParameterTypes.String
                Case AccettaMovimentiClienteSenzaPartiteParameterName
                        Return ParameterTypes.Boolean
                Case AccettaMovimentiFornitoreSenzaPartiteParameterName
                        Return ParameterTypes.Boolean
                Case SchedeContabiliAlVoloFinoAlParameterName
                        Return ParameterTypes.DateTime
                Case SelezionaAncheRBInGestioniFinanziarieParameterName
                        Return ParameterTypes.Boolean
                Case RipresaSaldiConUnicoBottoneParameterName
                        Return ParameterTypes.Boolean
                ' The Chiusura and Apertura settings share one pattern: Mastro, Conto and
                ' Descrizione typed String, plus an UnMovimentoPerOgniConto flag typed Boolean. A
                ' new closing or opening group needs all four Cases.
                Case ChiusuraStatoPatrimonialeMastroParameterName
                        Return ParameterTypes.[String]
                Case ChiusuraStatoPatrimonialeContoParameterName
                        Return ParameterTypes.[String]
                Case ChiusuraStatoPatrimonialeDescrizioneParameterName
                        Return ParameterTypes.String
                Case ChiusuraStatoPatrimonialeUnMovimentoPerOgniContoParameterName
                        Return ParameterTypes.Boolean
                Case ChiusuraProfittiEPerditeMastroParameterName
                        Return ParameterTypes.[String]
                Case ChiusuraProfittiEPerditeContoParameterName
                        Return ParameterTypes.[String]
                Case ChiusuraProfittiEPerditeDescrizioneParameterName
                        Return ParameterTypes.String
                Case ChiusuraProfittiEPerditeUnMovimentoPerOgniContoParameterName
                        Return ParameterTypes.Boolean
                Case AperturaStatoPatrimonialeMastroParameterName
                        Return ParameterTypes.[String]
                Case AperturaStatoPatrimonialeContoParameterName
                        Return ParameterTypes.[String]
                Case AperturaStatoPatrimonialeDescrizioneParameterName
                        Return ParameterTypes.String
                Case AperturaStatoPatrimonialeUnMovimentoPerOgniContoParameterName
                        Return ParameterTypes.Boolean
                ' UtileDEsercizio and PerditaDEsercizio are Mastro/Conto pairs typed String, like
                ' the other pairs in this method.
                Case UtileDEsercizioMastroParameterName
                        Return ParameterTypes.[String]
                Case UtileDEsercizioContoParameterName
                        Return ParameterTypes.[String]
                Case PerditaDEsercizioMastroParameterName
                        Return ParameterTypes.[String]
                Case PerditaDEsercizioContoParameterName
                        Return ParameterTypes.[String]
                ' DistintaGeneraMovimentiModificabili is an on/off setting, typed Boolean.
                Case DistintaGeneraMovimentiModificabiliParameterName
                        Return ParameterTypes.Boolean
                ' The four SituazioneContabileSbilancio names, for Dare and Avere under PP and SP,
                ' are all typed String.
                Case SituazioneContabileSbilancioDarePPParameterName
                        Return ParameterTypes.String
                Case SituazioneContabileSbilancioAverePPParameterName
                        Return ParameterTypes.String
                Case SituazioneContabileSbilancioDareSPParameterName
                        Return ParameterTypes.String
                Case SituazioneContabileSbilancioAvereSPParameterName
                        Return ParameterTypes.String
                ' A setting whose name refers to a number of digits is still typed String here. So
                ' are the DropDown sizes, GiorniDaSottrarreAdOggiPerVisioneRIBADal and
                ' PercentualeAltezzaTestata below. Only the PercentualeIva names map to Decimal.
                Case SituazioneContabileNumeroDiCifrePerRaggruppamentoParameterName
                        Return ParameterTypes.[String]
                Case MovimentiContabiliAmmessaVisioneParameterName
                        Return ParameterTypes.Boolean
                Case MovimentiContabiliAmmessaModificaParameterName
                        Return ParameterTypes.Boolean
                ' The Parola names for Saldo and Acconto, like the Cee...Suggerito names after
                ' them, are typed String.
                Case MovimentiContabiliParolaSaldoParameterName
                        Return ParameterTypes.String
                Case MovimentiContabiliParolaAccontoParameterName
                        Return ParameterTypes.String
                Case CeeClientiSuggeritoParameterName
                        Return ParameterTypes.String
                Case CeeFornitoriSuggeritoParameterName
                        Return ParameterTypes.String
                Case CeeFittizioSuggeritoParameterName
                        Return ParameterTypes.String
                Case DropDownNumeroCaratteriParameterName
                        Return ParameterTypes.[String]
                Case DropDownMaxHeightParameterName
                        Return ParameterTypes.[String]
                ' The three PrimaNota options are typed Boolean.
                Case PrimaNotaExtraContabileParameterName
                        Return ParameterTypes.Boolean
                Case PrimaNotaCateneInGrigliaParameterName
                        Return ParameterTypes.Boolean
                Case PrimaNotaFocusSuOperazioneCercaParameterName
                        Return ParameterTypes.Boolean
                Case GiorniDaSottrarreAdOggiPerVisioneRIBADalParameterName
                        Return ParameterTypes.[String]
                Case PercentualeAltezzaTestataInElencoMovimentiContabiliParameterName
                        Return ParameterTypes.[String]
                ' Reached by any text that equals none of the constants above.
                Case Else
                        ' The unknown name is passed to ErrorMessage.Errore, so the report can
                        ' name the parameter that was asked for; the Return below runs only if
                        ' that call returns.
                        ErrorMessage.Errore(parameterName)
                        ' Nothing converted to the ParameterTypes enum yields its zero value
                        ' rather than a null reference, so that value is what the caller receives
                        ' for an unknown name.
                        Return Nothing
            End Select
        End Function
    End Class

End Class
