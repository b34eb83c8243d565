Imports System.ComponentModel
Imports Vellelio
Imports Vellelio.Configuration
Imports Vellelio.MsgBox_Fatto
Imports Vellelio.ComponentModel
Imports Vellelio.Shortcut
Imports System.Globalization

<ToolboxBitmap(GetType(FdDecimalBoxExt))> _
Public Class FdDecimalBoxExt
    Inherits FdTextBoxBase


#Region " Fields "
    Friend Const FdTextAlignDefault As HorizontalAlignment = HorizontalAlignment.Right

    Const _FdTextDefault As String = "0"

	Public Const FdScaleDefault As Integer = 0
	Dim _FdScale As Integer = 0

	Public Const FdPrecisionDefault As Integer = 18
	Dim _FdPrecision As Integer = FdPrecisionDefault

	Public Const FdThousandsSeparatorDefault As Boolean = False
	Dim _FdThousandsSeparator As Boolean = FdThousandsSeparatorDefault

    Public Const FdIncludeDecimalZeroDefault As Boolean = False
	Dim _FdIncludeDecimalZero As Boolean = FdIncludeDecimalZeroDefault

    Dim _descrizione As String = ""

	Dim _disableRestoreSavedData As Boolean = False
	Dim _disableMouseRightExtension As Boolean = False
	Dim _disableDoubleClickExtension As Boolean = False
	Dim _disableCalculator As Boolean = False

    ''' <summary>
    ''' Ammetti/Non ammetti il valore null
    ''' </summary>
    ''' <remarks></remarks>
    Dim _allowNull As Boolean = True

    ''' <summary>
    ''' Permette di nascondere lo zero quando il controllo entra e non ammette valori null
    ''' </summary>
    ''' <remarks></remarks>
    Dim _hideZeroValueOnEnter As Boolean = True

    Dim _maxLengthManualSet As Boolean = False

    ''' <summary>
    ''' Valore salvato precedente
    ''' </summary>
    ''' <remarks></remarks>
    Dim _previousValue As String
#End Region

    Public Event FdKeyDown As FdKeyDownEventHandler
	Delegate Sub FdKeyDownEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)


	#Region " Proprieta' "

	<Description("Numero cifre decimali.")> _
	<FdCategory()> _
	<DefaultValue(FdScaleDefault)> _
	Public Property FdScale() As Integer
		Get
			Return _FdScale
		End Get
		Set(ByVal Value As Integer)
			' A negative value is ignored and the old one kept. Nothing ties FdScale to
			' FdPrecision.
			If Value >= 0 Then
				'' Negative values not allowed
				_FdScale = Value
			End If
		End Set
	End Property

	<FdCategory()> _
	<Description("Numero cifre totali.")> _
	<DefaultValue(FdPrecisionDefault)> _
	Public Property FdPrecision() As Integer
		Get
			Return _FdPrecision
		End Get
		Set(ByVal Value As Integer)
			' A negative value is ignored and the old one kept.
			If Value >= 0 Then
				'' Negative values not allowed
				_FdPrecision = Value
			End If
		End Set
	End Property

	<FdCategory()> _
	<DefaultValue(FdThousandsSeparatorDefault)> _
	<Description("Visualizzazione separatore migliaia.")> _
	Public Property FdThousandsSeparator() As Boolean
		Get
			Return _FdThousandsSeparator
		End Get
		Set(ByVal Value As Boolean)
			_FdThousandsSeparator = Value
		End Set
	End Property

	<FdCategory()> _
	<DefaultValue(FdIncludeDecimalZeroDefault)> _
	<Description("Visualizzazione zeri decimali.")> _
	Public Property FdIncludeDecimalZero() As Boolean
		Get
			Return _FdIncludeDecimalZero
		End Get
		Set(ByVal Value As Boolean)
			_FdIncludeDecimalZero = Value
		End Set
	End Property

    <Description("Descrizione TextBox")> _
    Public Property FdDescrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            _descrizione = value
        End Set
    End Property
	<FdCategory()> _
		<DefaultValue(False)> _
		<Description("Disabilitazione ripristino dati salvati dall'utente")> _
		Public Property FdDisableRestoreSavedData() As Boolean
			Get
				Return _disableRestoreSavedData
			End Get
			Set(ByVal Value As Boolean)
				_disableRestoreSavedData = Value
			End Set
		End Property

		<Description("Disabilitazione estensione su mouse destro")> _
		<DefaultValue(False)> _
		Public Property FdDisableMouseRightExtension() As Boolean
			Get
				Return _disableMouseRightExtension
			End Get
			Set(ByVal Value As Boolean)
				_disableMouseRightExtension = Value
			End Set
		End Property

		<Description("Disabilitazione estensione su doppio click")> _
		<DefaultValue(False)> _
		Public Property FdDisableDoubleClickExtension() As Boolean
			Get
				Return _disableDoubleClickExtension
			End Get
			Set(ByVal Value As Boolean)
				_disableDoubleClickExtension = Value
			End Set
		End Property


		<Description("Disabilitazione calcolatrice su doppio click")> _
		<DefaultValue(False)> _
		Public Property FdDisableCalculator() As Boolean
			Get
				Return _disableCalculator
			End Get
			Set(ByVal Value As Boolean)
				_disableCalculator = Value
			End Set
		End Property

	#End Region

	Sub New()
		MyBase.New()

		MyBase.TextAlign = HorizontalAlignment.Right
	End Sub

	Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
		MyBase.OnKeyPress(e)

		''Verifica se solo-lettura.
		If Me.ReadOnly Then Exit Sub

		If Me.SelectedText.Length = 0 Then
			''nescun carattere selezionato
			FdOnKeyPress(Me, _FdScale, _FdPrecision, e)

		ElseIf Me.SelectedText.Length = Me.Text.Length Then
			''tutto il testo e' selezionato
			''sostituisce alla selezione corrente il carattere pigiato.
			Dim oldText As String = Me.Text
			Dim wasModified As Boolean = Me.Modified
			Me.Text = ""
			' The text was cleared above, so the key is judged against empty text. It is
			' put back when the key is refused.
			FdOnKeyPress(Me, _FdScale, _FdPrecision, e)
			If e.Handled Then
				MyBase.Text = oldText
				Me.SelectAll()
				Me.Modified = wasModified
			End If

		Else
			''un intervalo di testo e' selezionato
			If e.KeyChar = ControlChars.Back Then
				''rimuove intervallo di testo selezionato.
				Dim pos As Integer = Me.SelectionStart
				' Setting Text moves the caret to the start, so the position is saved and put
				' back.
				Me.Text = Me.Text.Remove(Me.SelectionStart, Me.SelectionLength)
				Me.SelectionStart = pos
				e.Handled = True

			ElseIf e.KeyChar = "." OrElse e.KeyChar = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator Then
				''sostituisce alla selezione corrente il separatore decimale.
				Me.Text = Me.Text.Remove(Me.SelectionStart, Me.SelectionLength)
				FdOnKeyPress(Me, _FdScale, _FdPrecision, e)

			Else
				''verifica codice chiave premuto.
				If Not IsNumeric(e.KeyChar) Then
					''scarta tutto meno che numeri.
					e.Handled = True
				End If
			End If
		End If
	End Sub

	''Public subs perchè riusato in UserControlGrid. 
	Public Shared Sub FdOnKeyPress(ByVal textBox As TextBox, ByVal decimalPlaces As Integer, ByVal precision As Integer, ByVal e As System.Windows.Forms.KeyPressEventArgs)
		Dim NumberDecimalSeparator As String = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator

		' Once a minus sign sits anywhere but first, every key except backspace is refused until
		' it is deleted.
		If e.KeyChar <> ControlChars.Back AndAlso textBox.Text.IndexOf("-"c) <> -1 AndAlso Not textBox.Text.StartsWith("-") Then
			''la stringa già contiene il segno e non è in prima posizione:
			''non accetta alcun segno.
			e.Handled = True
			Beep()


		ElseIf e.KeyChar = "." Then
			''si è premuto il separatore decimale 'standard'.
			If decimalPlaces = 0 Then
				''il separatore non può essere inserito
				e.Handled = True
				Beep()

			ElseIf textBox.Text.IndexOf(NumberDecimalSeparator, 0) <> -1 Then
				''la stringa contiene già il separatore
				''il separatore non può essere inserito
				e.Handled = True
				Beep()

			ElseIf "." <> NumberDecimalSeparator Then
				''se lo standard di sistema è <> "." non accetta lo standard 
				e.Handled = True
			End If


		ElseIf e.KeyChar = NumberDecimalSeparator Then
			''si è premuto il numberDecimalSeparator dello standard locale.
			If decimalPlaces = 0 Then
				''il separatore non può essere inserito
				e.Handled = True
				Beep()
			ElseIf textBox.Text.IndexOf(e.KeyChar, 0) <> -1 Then
				''la stringa contiene già il separatore
				''il separatore non può essere inserito
				e.Handled = True
				Beep()

			ElseIf Not IsNumeric(textBox.Text) Then
				''il testo attuale non è valido.
				e.Handled = True
			End If


		ElseIf e.KeyChar = "-" Then
			''si è premuto il segno -
			If textBox.Text.IndexOf(e.KeyChar, 0) <> -1 Then
				''esiste già un segno
				''non accetta l'inserimento di altri segni.
				e.Handled = True
				Beep()
			End If


		ElseIf Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> Microsoft.VisualBasic.ControlChars.Back Then
			''si è premuto un carattere non valido.
			e.Handled = True
			Beep()


		Else
			''si è pigiato un numero o il backspace.
			If Char.IsDigit(e.KeyChar) Then
				''verifica il range del valore da inserire.
                Dim newText As String
                ' In a negative number, a digit at position 0 would land before the sign.
                If textBox.Text.Length > 0 AndAlso textBox.Text.StartsWith("-") Then

                    ''La stringa è negativa.
                    If textBox.SelectionStart = 0 Then
                        ''Non si può inserire un numero prima del segno.
                        e.Handled = True
                        Beep()
                        Exit Sub
                    End If
                End If
                ' The key is inserted at the caret and no selection is removed here. Callers must
                ' clear a selection first, as OnKeyPress does.
                newText = textBox.Text.Substring(0, textBox.SelectionStart)
                newText &= e.KeyChar.ToString()
                newText &= textBox.Text.Substring(textBox.SelectionStart)
                If FdIsOverRange(newText, decimalPlaces, precision) Then
                    e.Handled = True
                    Beep()
                End If
            End If
		End If
	End Sub

	Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
		''verifica se il controllo è stato modificato dopo l'entrata o
		''il ripristino dati salvati
		Dim wasModified As Boolean = Me.FdModified

		' wasModified was read before this call, so the modified check runs only until the first
		' change.
		MyBase.OnKeyDown(e)

		''standard check di modifiche.
		If Not wasModified AndAlso Not Me.ReadOnly Then
			Vellelio.UI.Common.Base.TextBoxCheckAndUpdateFdModified(Me, e)
		End If

		RaiseEvent FdKeyDown(Me, e)
	End Sub

	''' <summary>
	''' With no separator and decimalPlaces 2, "1.50" passes but "1.505" does not. The text must
	''' convert to Decimal, or CType throws, so callers pass numeric text only.
	''' </summary>
	Public Shared Function FdIsOverRange(ByVal text As String, ByVal decimalPlaces As Integer, ByVal precision As Integer) As Boolean
		''verifica il range del valore da inserire.
		Dim modulo As Decimal = Math.Abs(System.Decimal.Remainder(CType(text, Decimal), System.Decimal.One))
		' ToString("#") writes nothing for zero, so "0.5" has no integer digits. With precision 18
		' and 2 decimal places, up to 16 integer digits pass.
		Dim interi As Decimal = Math.Abs(System.Decimal.Subtract(CType(text, Decimal), modulo))

		If modulo.ToString().Length > decimalPlaces + 2 Then
			''parte decimale eccede scala.
			Return True

		ElseIf interi.ToString("#").Length > precision - decimalPlaces Then
			''parte intera eccede intervallo definibile.
			Return True

		End If

		Return False
	End Function

	Protected Overrides Sub OnCreateControl()
		If Env.IsInitialized Then
			FdActiveBackColor = Env.User.Settings.ObjectActiveBackColor
		End If

		MyBase.OnCreateControl()
	End Sub

	Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
		If Me.Text <> String.Empty AndAlso Not Me.ReadOnly Then
			' Setting Text resets Modified, so it is saved and put back. While focused, the text
			' shows without thousands separators or trailing zeros.
			Dim wasModified As Boolean = Me.Modified

			''Sposta il focus sul controllo e formatta il testo con i parametri di format del controllo.
			MyBase.Text = FdFormatText(Me.Text, _FdScale, False, False)

			''Ripristina modified corente.
			Me.Modified = wasModified
		End If

		MyBase.OnGotFocus(e)
	End Sub

	Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
		If Me.Text <> String.Empty AndAlso Not IsNumeric(Me.Text) Then
			''Testo non valido.
			Me.Undo()
			' Undo reverted the last edit. Clearing the undo buffer keeps a second undo from
			' bringing the invalid text back.
			Me.ClearUndo()

		ElseIf Me.Text <> String.Empty Then
			''Testo numerico.
			''Verifica il valore, il controllo è valido solo se
			''numerico ed entro il gamma prestabilita.
			If FdIsOverRange(Me.Text, _FdScale, _FdPrecision) Then
				''Il nuovo testo inserito eccede il valore massimo permesso.
				e.Cancel = True
				Beep()
			End If
		End If

		MyBase.OnValidating(e)
	End Sub

	Protected Overrides Sub OnValidated(ByVal e As System.EventArgs)
		MyBase.OnValidated(e)

		If Me.Text <> String.Empty Then
			''Il valore inserito è valido.
			''formatta il testo come standard.
			Dim wasModified As Boolean = Me.Modified
			' FdFormatText returns "" when conversion fails, so the box is then left empty.
			MyBase.Text = FdFormatText(Me.Text, _FdScale, _FdThousandsSeparator, _FdIncludeDecimalZero)

			''ripristina modified corente.
			Me.Modified = wasModified
		End If
	End Sub

	#Region " hide methods properties "
	<DefaultValue(_FdTextDefault)> _
	Public Overrides Property Text() As String
		Get
			Return MyBase.Text
		End Get
		Set(ByVal Value As String)
			''Verifica validità del valore da inserire.
			If Value <> String.Empty AndAlso Not IsNumeric(Value) Then
				''Non è un numero.
				If Not Me.IsHandleCreated Then
					' Before the handle exists, a non-numeric value becomes "0". Afterwards it
					' throws, except in design mode, where the text is left as it was.
					MyBase.Text = "0"
				ElseIf Not Me.DesignMode Then
					Throw New InvalidCastException
				End If

			ElseIf Value <> String.Empty Then
				''Valore numerico.
				''formatta il testo con i parametri standard.
				MyBase.Text = FdFormatText(Value, _FdScale, _FdThousandsSeparator, _FdIncludeDecimalZero)

			Else
				''Imposta il testo passato.
                MyBase.Text = Value
            End If
		End Set
	End Property

	#End Region

	#Region " Altre proprieta' "

	<Description("Valore numerico.")> _
	<FdCategory()> _
	Public Property FdValue() As Decimal
		Get
			''Restituisce una rappresentazione decimal del valore inserito.
			Return FdStringToDecimal(Me.Text)
		End Get
		Set(ByVal value As Decimal)
			' This goes through the Text setter, so the value is rounded to FdScale: 1.2345 with
			' scale 2 shows as "1.23".
			Me.Text = value.ToString()
		End Set
	End Property

	Private Function ShouldSerializeFdValue() As Boolean
		' The designer writes FdValue only when it is not zero.
		Return Me.FdValue <> Decimal.Zero
	End Function

	''' <summary>
	''' Ammetti/Non ammetti il valore null
	''' </summary>
	''' <remarks></remarks>
    <FdCategory()> _
	<DefaultValue(True)> _
    <Description("Ammetti valore Null.")> _
	Public Property FdAllowNull() As Boolean
		Get
			Return _allowNull
		End Get
		Set(ByVal Value As Boolean)
			_allowNull = Value
		End Set
	End Property

    ''' <summary>
    ''' Permette di nascondere lo zero quando il controllo entra e non ammette valori null
    ''' </summary>
    ''' <remarks></remarks>
    <FdCategory()> _
    <Description("Permette di nascondere lo zero quando si entra nel controllo, nel caso in cui il controllo non ammetta valore nullo.")> _
    <DefaultValue(True)> _
    Public Property FdHideZeroValueOnEnter() As Boolean
        Get
            Return _hideZeroValueOnEnter
        End Get
        Set(ByVal value As Boolean)
            _hideZeroValueOnEnter = value
        End Set
    End Property


	<Browsable(True)> _
	Public Property FdMaxLengthManualSet() As Boolean
		Get
			Return _maxLengthManualSet
		End Get
		Set(ByVal Value As Boolean)
			_maxLengthManualSet = Value
		End Set
	End Property
	''' <summary>
	''' Empty and non-numeric text both read as zero, so FdValue cannot tell an empty box from 0.
	''' </summary>
	Private Function FdStringToDecimal(ByVal value As String) As Decimal
		If value = String.Empty OrElse Not IsNumeric(value) Then
			Return Decimal.Zero
		Else
			Return CDec(value)
		End If
	End Function

#End Region


	''' <summary>
	''' With 2 decimal places, thousands on and zeros off give "#,##0.##", so 1234.5 shows as
	''' "1,234.5". With zeros on the format is "#,##0.00", giving "1,234.50". Separators follow the
	''' current culture, and any failure returns "".
	''' </summary>
	Public Shared Function FdFormatText(ByVal value As String, ByVal decimalPlaces As Integer, ByVal thousandsSeparator As Boolean, ByVal includeDecimalZero As Boolean) As String
		Try
			Dim formatString As String
			If thousandsSeparator Then
				formatString = "#,##0"
			Else
				formatString = "0"
			End If

			''Aggiunge la parte decimale se richiesta.
			If decimalPlaces > 0 Then
				formatString &= "."

				''Aggiunge gli zeri decimali se richiesto.
				If includeDecimalZero Then
					formatString &= New String("0"c, decimalPlaces)
				Else
					formatString &= New String("#"c, decimalPlaces)
				End If
			End If

			''Formatta il testo come u-dato numerico.
			Dim n As Decimal = CDec(value)
			Return n.ToString(formatString)

		Catch ex As Exception
			Return ""

		End Try
	End Function

	''' <summary>
	''' Permette di nascondere lo zero quando il controllo entra e non ammette valori null
	''' </summary>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
		If _hideZeroValueOnEnter Then
			If Not _allowNull AndAlso Not Me.ReadOnly Then
				_previousValue = ""
				' Only the exact text "0" is hidden; a formatted zero such as "0.00" stays.
				' _previousValue is reset first, so a value the user cleared is not refilled on
				' leave.
				If Me.Text = "0" Then
					_previousValue = "0"
					Me.Text = ""
				End If
			End If
		End If


		MyBase.OnEnter(e)
	End Sub
	''' <summary>
	''' Permette di nascondere lo zero quando il controllo entra e non ammette valori null
	''' </summary>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
		If _hideZeroValueOnEnter Then
			If Not _allowNull AndAlso Not Me.ReadOnly Then
				' Empty text is refilled only with what OnEnter hid, so clearing a nonzero value
				' leaves the box empty.
				If Me.Text = "" Then
					Me.Text = _previousValue
				End If
			End If
		End If

		MyBase.OnLeave(e)

	End Sub

	Private Sub FdDecimalBoxExt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
		If Not _disableDoubleClickExtension Then
			Dim evt As MouseEventArgs = _
				 New MouseEventArgs(MouseButtons.Middle, 0, 0, 0, 0)

			' The double click reuses the middle-button calculator path.
			Me.OnMouseDown(evt)
		End If
	End Sub

	Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
		MyBase.OnMouseDown(e)
		If e.Button = MouseButtons.Middle Then
			''rilevato pulsante destro. -- Modificato in MIDDLE conflitto. 2007-09-06

			If Not _disableMouseRightExtension And Not _disableCalculator Then
				''Gestione della calcolatrice.
				Using f As New FdCalculatorForm

				' TopLevelControl may not be a Form. Any failure leaves the calculator with its
				' own TopMost.
				Try
					''Eredita lo stato della proprieta' TopMost della Form che ospita il controllo.
					Dim frm As Form = CType(Me.TopLevelControl, Form)
					f.TopMost = frm.TopMost
				Catch ex As Exception
				End Try

				''Imposta il valore del controllo.
				f.FdValue = CDbl(Me.FdValue)

				''Visualizza il titolo della calcolatrice se valorizzato.
                If _descrizione <> "" Then f.Text = _descrizione

				''Disattiva il pulsante Ok se readonly.
                If Me.ReadOnly Then f.btnOk.Enabled = False

				If f.ShowDialog() = DialogResult.OK Then
					If Not Me.ReadOnly Then
						''Imposta il valore restituito.
						Dim str As String = f.FdValue.ToString
						Dim SignIndex As Integer = -1
						Dim cutLength As Integer = str.Length
						SignIndex = str.IndexOf(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
						If SignIndex <> -1 Then cutLength = Math.Min(str.Length, SignIndex + 1 + _FdScale)
						' The length, after cutting to FdScale decimals, counts the sign and the
						' separator too, so fewer than FdPrecision digits may fit.
						If cutLength > _FdPrecision Then
							''Non è possibile visualizzare il valore.
							MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Il valore calcolato non può essere contenuto nel campo, perchè troppo grande"), False)
							Exit Sub
						End If
						SignIndex = str.IndexOf(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
						If SignIndex <> -1 Then
							''Verificare scala in virgola mobile.
							Dim tmpDec As Integer = str.Substring(SignIndex + 1).Length
							Dim tmpStr As String
							Dim Delta As Integer
							' Extra decimals are cut, not rounded. "3.14159" with FdScale 2 gives
							' Delta 3 and "3.14". With FdScale 0 it gives "3.", which converts to
							' 3.
							If tmpDec > Me.FdScale Then
								Delta = tmpDec - Me.FdScale
								tmpStr = str.Substring(0, str.Length - Delta)
								Me.FdValue = CType(tmpStr, Decimal)
							Else
								Me.FdValue = CDec(f.FdValue)
							End If
						Else
							''Imposta il valore nel controllo.
							Me.FdValue = CDec(f.FdValue)
						End If

						''Forza il flag di modifica del controllo.
						Me.Modified = True
						' GetType().BaseType is the immediate base, so this finds the _FdModified
						' field only while the runtime type is FdDecimalBoxExt itself.
						Me.GetType().BaseType.GetField("_FdModified", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).SetValue(Me, True)
					End If
				End If
				End Using
			End If
		End If
	End Sub

	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		MyBase.WndProc(m)

		' Paste and cut bypass OnKeyPress, so the text they leave is checked only in OnValidating.
		If m.Msg = &H302 Then ''WM_PASTE
			Me.Modified = True
			Me.FdModified = True
		ElseIf m.Msg = &H300 Then ''WM_CUT
			Me.Modified = True
			Me.FdModified = True
		End If
	End Sub

	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
		If Not Me.ReadOnly Then
			''Utility keys
			If keyData = Keys.Decimal Then
				''inserisce il separatore decimale se non presente
				If Me.Text.IndexOf(NumberFormatInfo.CurrentInfo.NumberDecimalSeparator) = -1 Then
					Dim pos As Integer = Me.SelectionStart
					If Me.Text.Length = 0 Then
						MyBase.Text = Me.Text.Insert(Me.SelectionStart, "0" & NumberFormatInfo.CurrentInfo.NumberDecimalSeparator)
						Me.SelectionStart = 2
					Else
						MyBase.Text = Me.Text.Insert(Me.SelectionStart, NumberFormatInfo.CurrentInfo.NumberDecimalSeparator)
						Me.SelectionStart = pos + 1
					End If
				End If
				' Returning True keeps the numpad key from reaching OnKeyPress. On empty text, "0"
				' and the separator go in together and the caret goes after them.
				Return True
			ElseIf NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," AndAlso keyData = Keys.Oemcomma Then
				''testo vuoto: antepone lo zero
				If Me.Text.Length = 0 Then
					' Only the "0" is added here. The comma itself still reaches OnKeyPress, which
					' refuses a separator on empty text but accepts it after "0" when FdScale is
					' above 0.
					MyBase.Text = Me.Text.Insert(Me.SelectionStart, "0")
					Me.SelectionStart = 1
				End If
			End If
		End If
		Return MyBase.ProcessCmdKey(msg, keyData)
	End Function

End Class
