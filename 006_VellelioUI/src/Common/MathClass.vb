Imports Vellelio.Shortcut

Namespace Common

Public Class MathClass

	''' <summary>
	''' Keeps the digits before the separator, so it truncates toward zero: 12.75 gives 12 and -2.5
	''' gives -2.
	''' </summary>
	Public Shared Function Floor(ByVal inValue As Decimal) As Decimal
		'DESCS funzione che mi restituisce la parte intera di un decimale [DESCE]
		'PARAMS inValue:[Decimale del quale restituire la parte intera] [PARAME]
		'RETURNS [Restituisce un DECIMAL che rappresenta la parte intera]

		Dim decInStringa As String
		Dim posizionePuntoDecimale As Integer

		'prendo la rappresentazione in stringa di un decimal molto grande rispetto value
		decInStringa = inValue.ToString("000000000000000000.000000000000000000")

		'estraggo la posizione del carattere relativo al separatore delle decimali (se non c'è allora non ci sono decimali)
		posizionePuntoDecimale = decInStringa.IndexOf(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)

		'PUNTO CRUCIALE:la sostituzione viene eseguita proprio in questo passaggio.
		'tramite substring prendo dal carattere iniziale (0) fino al carattere in posizionePuntoDecimale (escluso)
		Return CDec(decInStringa.Substring(0, posizionePuntoDecimale))

	End Function

	Public Shared Function Arrotonda(ByVal valore As Decimal, ByVal cifreDecimali As Integer, ByVal tipoArrotondamento As TipoArrotondamentoEnum) As Decimal
		'DESCS funziona per effettuare l'arrotondamento all'intero, alla terza decimale ecc.ecc. [DESCE]
		'PARAMS
		'valore:[Valore da arrotondare] [PARAME]
		'cifreDecimali:[Cifre decimali da considerare 0 se è un intero fino a 3 e gli passo 3 se voglio arrotondare alle mila] [PARAME]
		'tipoArrotondamento:[Tipo di arrotondamento zero sto arrotondando per difetto, nove per eccesso, 5 classico arrotondamento] [PARAME]
		'RETURNS [Ritorna il decimal arrotondato]

		Dim valoreSerioArrotondabile As String
		Dim isNegativoValore As Boolean

		If cifreDecimali < 0 Or cifreDecimali > 10 Then
			MsgBox_Fatto.Error(Nothing, Traduci("Messaggio emesso dalla funzione 'Vellelio.UI.Common.MathClass.Arrotonda'") & CrLfDoppio() & _
				Traduci("Il numero di cifre deve essere 0-10 anzichè") & " " & TraApici(cifreDecimali.ToString, "'", "'", True), True)
		End If
		'creo la stringa della parte intera aggiungendo lo 0
		'e quella decimale con padding a sinistra e compongo la stringa globale
		'arrotondabile

		valoreSerioArrotondabile = "0" & System.Globalization.CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator
		isNegativoValore = False

		'se value è negativo lo trasformo in positivo, eseguo l'arrotondamento e poi lo trasformo di nuovo in negativo
		If valore < 0 Then
			isNegativoValore = True
			valore = valore * -1
		End If

		If tipoArrotondamento = MathClass.TipoArrotondamentoEnum.Zero Then
			' The padded string is 10 to the power cifreDecimali, e.g. "100" for 2 places;
			' scaling, truncating and dividing back keeps 2 decimals, so 1.239 gives 1.23.
			valore = Floor(valore * CLng("1".PadRight(cifreDecimali + 1, "0"c)))
			valore = valore / CLng("1".PadRight(cifreDecimali + 1, "0"c))
		ElseIf tipoArrotondamento = MathClass.TipoArrotondamentoEnum.Nove Then
			' Adds 0 followed by nine-tenths repeated, e.g. 0.009999999999 for 2 places, so any
			' remainder pushes up before truncation: 1.231 becomes 1.240999999999, then 1.24.
			valore += CDec(valoreSerioArrotondabile.PadRight(cifreDecimali + 2, "0"c) & "9".PadRight(10, "9"c))
			valore = Floor(valore * CLng("1".PadRight(cifreDecimali + 1, "0"c)))
			valore = valore / CLng("1".PadRight(cifreDecimali + 1, "0"c))
		Else
			' Adds half a unit of the last kept place, e.g. 0.005 for 2 places: 1.235 gives 1.24,
			' 1.234 gives 1.23.
			valore += CDec(valoreSerioArrotondabile.PadRight(cifreDecimali + 2, "0"c) & "5")
			valore = Floor(valore * CLng("1".PadRight(cifreDecimali + 1, "0"c)))
			valore = valore / CLng("1".PadRight(cifreDecimali + 1, "0"c))
		End If
		If isNegativoValore Then
			valore = valore * -1
		End If
		Return valore
	End Function


	Enum TipoArrotondamentoEnum
		Zero = 0
		Cinque = 1
		Nove = 2

	End Enum

End Class

End Namespace
