Imports System.ComponentModel
Imports System.Windows.Forms
Imports Vellelio.Configuration
Imports Vellelio.UI.Common

'''<summary>
''' Questa classe mi permette di filtrare delle date in una procedura di ricerca.
''' Atenzione che se si assegna a txtFrom/To una data senza 0, allora perde il suo valore.
''' In pratica devo lasciare sempre il valore nella forma dd/mm/yyyy, dd/mm/yyyy hh:mm
''' fare un override in caso di necessita diverse.
'''</summary>
'''<history>
''' </history>
Partial Public Class FdDateSearchControl
    Inherits FdSearchControlBase
    Implements IFdSearchControl

    ''' <summary>
    ''' Set while AttualizzaSuggerimenti restores saved values, so the TextChanged and
    ''' CheckedChanged handlers neither clear the linked control, nor re-save suggestions, nor
    ''' redraw for each assignment.
    ''' </summary>
    Private disabilitaTextChanged As Boolean = False

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        'disattiva l'estensione del doppio click quando siamo in un controllo di ricerca
        'per date.
        txtFrom.FdDisableDoubleClickExtension = True
        txtTo.FdDisableDoubleClickExtension = True
    End Sub

#End Region

    Public Function FdVerifySearchCondition() As Boolean Implements IFdSearchControl.FdVerifySearchCondition

        ' On failure FdValidate has already cleared the box, warned and focused it, so txtTo
        ' is not checked.
        If Not FdValidate(txtFrom) Then Return False

        If Not FdValidate(txtTo) Then Return False

        ' The NULL and !NULL keywords are made identical in both boxes. txtFrom wins when both
        ' hold one.
        If txtFrom.Text.ToUpper = "NULL" Or txtFrom.Text.ToUpper = "!NULL" Then
            txtTo.Text = txtFrom.Text
        ElseIf txtTo.Text.ToUpper = "NULL" Or txtTo.Text.ToUpper = "!NULL" Then
            txtFrom.Text = txtTo.Text
        End If

        Return True
    End Function

    Private _suggestedDate As DateTime
    Property FdSuggestedDate() As DateTime
        Get
            Return _suggestedDate
        End Get
        Set(ByVal Value As DateTime)
            _suggestedDate = Value
        End Set
    End Property

    '''<summary>
    ''' Cambia lo stato dell'interfaccia utente in funzione dei click dell'utente.
    '''</summary>
    Protected Overrides Sub FdUpdateUI(ByVal sender As System.Object)
        MyBase.FdUpdateUI(sender)

        'ridisegna i pannelli
        Dim tmpSizeTxt As Integer

        'metto le textbox a metà del controllo,
        'lascio un buco di 200 pixels centrali
        tmpSizeTxt = CType((Me.Width - Me.lblDescription.Width - 200) / 2, Integer)

        txtFrom.Width = tmpSizeTxt - Me.lblFrom.Width
        txtFrom.Left = Me.lblDescription.Width + Me.lblFrom.Width

        txtTo.Width = tmpSizeTxt - Me.lblTo.Width
        txtTo.Left = txtFrom.Right + Me.lblTo.Width + 4

        lblFrom.Left = lblDescription.Width
        ' lblTo sits at txtFrom's right edge, inside the lblTo.Width + 4 gap left before
        ' txtTo.
        lblTo.Left = Me.txtFrom.Right

        If Me.txtFrom.Text <> String.Empty AndAlso Me.txtTo.Text <> String.Empty Then
            ' Both boxes are compared as text. When both are equal they become a single-date
            ' search, so bounds copied by the Validating handlers give CF_EQUAL.
            If Me.txtFrom.Text = Me.txtTo.Text Then
                Me._filter = ControlFilter.CF_EQUAL
            Else
                Me._filter = ControlFilter.CF_BETWEEN
            End If
        ElseIf Me.txtFrom.Text <> String.Empty AndAlso Me.txtTo.Text = String.Empty Then
            Me._filter = ControlFilter.CF_FROM
        ElseIf Me.txtFrom.Text = String.Empty AndAlso Me.txtTo.Text <> String.Empty Then
            Me._filter = ControlFilter.CF_TO
        Else
            ' When both boxes are empty, _filter is reset only if the call came from a date
            ' box; any other sender keeps the previous value.
            If sender Is Me.txtFrom Or sender Is Me.txtTo Then
                Me._filter = ControlFilter.CF_NONE
            End If
        End If

        'l'update visualizza anche i valori NULL
        Me._filter2 = ControlFilter.CF_NONE

        If Me.rdbInclusoNull.Checked Then
            Me._filter2 = ControlFilter.CF_IS_NULL
        Else
            Me._filter2 = ControlFilter.CF_IS_NOT_NULL
        End If
    End Sub

    ''' <summary>
    ''' Bounds are inclusive. An empty range gives "" when NULLs are included, so there is no
    ''' filter, and "column IS NOT NULL" when they are excluded. A range with NULLs included is
    ''' wrapped as "((range) OR (column IS NULL))".
    ''' </summary>
    Public Overrides Function FdGetSQLFilter() As String
        Dim stringQuery As String = ""
        Dim stringQuery2 As String = ""

        Dim formatoDellaData As String = FdFormatoDellaDataPerQuerySulDatabase
        If FdShowTime Then formatoDellaData = FdFormatoDellaDataOraPerQuerySulDatabase

        Select Case Me._filter
            Case ControlFilter.CF_FROM
                stringQuery = " " & Me.FdColumnName & " >= '" & FdGetDataOraFormattati(txtFrom.FdValue, formatoDellaData) & "'"
            Case ControlFilter.CF_TO
                stringQuery = " " & Me.FdColumnName & " <= '" & FdGetDataOraFormattati(txtTo.FdValue, formatoDellaData) & "'"
            Case ControlFilter.CF_BETWEEN
                stringQuery = "( " & Me.FdColumnName & " >= '" & FdGetDataOraFormattati(txtFrom.FdValue, formatoDellaData) & "' AND " & Me.FdColumnName & " <= '" & FdGetDataOraFormattati(txtTo.FdValue, formatoDellaData) & "')"
            Case ControlFilter.CF_EQUAL
                stringQuery = " " & Me.FdColumnName & " = '" & FdGetDataOraFormattati(txtFrom.FdValue, formatoDellaData) & "'"
            Case Else
                stringQuery = String.Empty
        End Select

        'Questo controllo è messo qui perché se metto l'apostrofo nella selezione vuol dire
        'che devo fare la ricerca in generale sulle date che devono restituire anche i valori nulli
        'di conseguenza la penultima condizione non viene mai presa in considerazione. Altrimenti
        'se scrivo #-mom è preferibile che la subquery se intera non contenga l'apostrofo quindi faccio la
        'sostituzione se richiesto
        If Me.FdDateCharacterDelimiterOnSearch <> "'" Then 'diverso dall'apostrofo
            ' Runs before the NULL wrapping, so only the range part gets the other delimiter.
            stringQuery = stringQuery.Replace("'", Me.FdDateCharacterDelimiterOnSearch)
        End If

        If stringQuery = "" Then
            If Me._filter2 = ControlFilter.CF_IS_NULL Then
                Return ""
            Else
                Return " " & Me.FdColumnName & " IS NOT NULL "
            End If
        Else
            If Me._filter2 = ControlFilter.CF_IS_NULL Then
                Return " (( " & stringQuery & " ) OR ( " & Me.FdColumnName & " IS NULL )) "
            Else
                Return stringQuery
            End If
        End If
    End Function

    ''' <summary>
    ''' In a .NET format string ":" stands for the culture's time separator, which may be ".";
    ''' for example "HH:mm" can give "14.30", which becomes "14:30" here. Every "." in the
    ''' result is replaced, including any in the date part.
    ''' </summary>
    Public Function FdGetDataOraFormattati(ByVal dataOra As DateTime, ByVal formato As String) As String

        Dim risultato As String = dataOra.ToString(formato)
        If formato.IndexOf(":") <> -1 Then
            risultato = risultato.Replace(".", ":")
        End If
        Return risultato

    End Function

    Public Overrides Sub FdClear()
        ' Clearing each box fires TextChanged with the box as sender, which is what brings
        ' _filter back to CF_NONE. The FdUpdateUI(Me) call below would not reset it on its
        ' own.
        Me.txtFrom.Text = String.Empty
        Me.txtTo.Text = String.Empty
        Me.rdbInclusoNull.Checked = True 'default

        Me.FdUpdateUI(Me)
    End Sub

#Region "Controlli di validazione"
    '''<summary>
    ''' Esegue la validazione di un campo passato come parametro e restituisce il valore
    ''' sotto forma di data.
    ''' Se il valore non e`corretto visualizza un messaggio di errore e restituisce false.
    ''' </summary>
    Private Function FdValidate(ByVal txt As TextBox) As Boolean

        Dim txtTitlePass As String
        Dim valueToControl As String

        If txt Is Me.txtFrom Then
            txtTitlePass = Traduci("Data non corretta per il campo di ricerca") & " " & Me.lblDescription.Text & " - " & Me.lblFrom.Text
        Else
            txtTitlePass = Traduci("Data non corretta per il campo di ricerca") & " " & Me.lblDescription.Text & " - " & Me.lblTo.Text
        End If

        If txt.Text <> String.Empty Then
            ' An unparsable entry comes back empty. A valid one is written back in its
            ' normalized form, so later comparisons and FdValue see the standard text.
            valueToControl = txt.Text.FdParseDate(FdShowTime)

            'Se l'utente ha inserito una data scorretta allora deve uscire un messaggio di errore
            'valueToControl mantiene lo stringa probabilmente erronea, e il valore è scartato
            If txt.Text.ToUpper <> "NULL" AndAlso txt.Text.ToUpper <> "!NULL" Then
                If valueToControl = String.Empty Then
                    txt.Text = String.Empty
                    MsgBox_Fatto.Warning(Nothing, txtTitlePass, False)
                    txt.Focus()
                    ' This shared flag is set here but never cleared by this control.
                    Base.searchControlErroriDuranteValidateCampiDiRicerca = True
                    Return False
                Else
                    If Me.FdShowTime Then
                        txt.Text = valueToControl
                    Else
                        txt.Text = valueToControl
                    End If
                End If
            End If
        End If
        Return True
    End Function
#End Region

    '''<summary>
    ''' Ogni volta che cambio l`intervallo di date devo invalidare me stesso e tutti i miei controlli
    ''' che sono legati ad esempio per validazione esterna. Cioè se io ho seleziona una data
    ''' dopo il 1/1/2000, vuol dire che eseguirò delle ricerche con questo intervallo di date.
    ''' mentre l`altro controllo di ricerca collegato (es. intervallo di date) ha già una ricerca eseguita
    ''' ma non e` aggiornato.
    '''</summary>
    Private Sub rdb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbEsclusoNull.CheckedChanged, rdbInclusoNull.CheckedChanged
        ' CheckedChanged fires on both radio buttons when the choice switches, so this body
        ' runs twice per click.
        If Not Me.disabilitaTextChanged Then
            'elimino i risultati dall`altro control filter
            Me.FdClearLinkedSearchControl()

            Me.MemorizzaSuggerimenti()

            Me.FdUpdateUI(sender)
        End If
    End Sub

    '''<summary>
    ''' Ogni volta che cambio l`intervallo di date devo invalidare me stesso e tutti i miei controlli
    ''' che sono legati ad esempio per validazione esterna. Cioè se io ho seleziona una data
    ''' dopo il 1/1/2000, vuol dire che eseguirò delle ricerche con questo intervallo di date.
    ''' mentre l`altro controllo di ricerca collegato (es. intervallo di date) ha già una ricerca eseguita
    ''' ma non e` aggiornato.
    '''</summary>
    Private Sub txtFrom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFrom.TextChanged
        If Not Me.disabilitaTextChanged Then
            'elimino i risultati dall`altro control filter
            Me.FdClearLinkedSearchControl()

            Me.MemorizzaSuggerimenti()

            Me.FdUpdateUI(sender)
        End If
    End Sub

    '''<summary>
    ''' Controlla che la data immessa sia valida.
    ''' Trasforma se c'e` bisogno il valore immesso per standardizzarlo nelle ricerche al database.
    ''' Verifica se si deve trasformare questo campo in una equal.
    '''</summary>
    '''<history>
    ''' </history>
    Private Sub txtFrom_Validating(ByVal sender As System.Object, ByVal e As CancelEventArgs) Handles txtFrom.Validating
        If Me.txtFrom.Text <> String.Empty Then
            If FdValidate(Me.txtFrom) Then
                'Se txtTo è vuoto allora significa che è una search con =, quindi copio anche
                'il campo qui.
                If Me.txtTo.Text = "" Then
                    Me.txtTo.Text = Me.txtFrom.Text
                ElseIf Me.txtFrom.FdValue > Me.txtTo.FdValue Then
                    Me.txtTo.Text = Me.txtFrom.Text
                End If
            Else
                ' il cancel della validation mi interrompe anche autosettoppate
                e.Cancel = True 'abilitare per bloccare
            End If
        End If
    End Sub

    Private Sub txtFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrom.GotFocus
        Me.txtFrom.BackColor = SystemColors.Info
    End Sub
    Private Sub txtFrom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrom.LostFocus
        Me.txtFrom.BackColor = SystemColors.Window
    End Sub

    '''<summary>
    ''' Ogni volta che cambio l`intervallo di date devo invalidare me stesso e tutti i miei controlli
    ''' che sono legati ad esempio per validazione esterna. Cioè se io ho seleziona una data
    ''' dopo il 1/1/2000, vuol dire che eseguirò delle ricerche con questo intervallo di date.
    ''' mentre l`altro controllo di ricerca collegato (es. intervallo di date) ha già una ricerca eseguita
    ''' ma non e` aggiornato.
    '''</summary>
    Private Sub txtTo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTo.TextChanged
        If Not Me.disabilitaTextChanged Then
            'elimino i risultati dall`altro control filter
            Me.FdClearLinkedSearchControl()

            Me.MemorizzaSuggerimenti()

            Me.FdUpdateUI(sender)
        End If
    End Sub


    '''<summary>
    ''' Controlla che la data immessa sia valida.
    ''' Trasforma se c'e` bisogno il valore immesso per standardizzarlo nelle ricerche al database.
    ''' Verifica se si deve trasformare questo campo in una equal.
    '''</summary>
    '''<history>
    ''' </history>
    Private Sub txtTo_Validating(ByVal sender As System.Object, ByVal e As CancelEventArgs) Handles txtTo.Validating
        ' Typing "=" copies the start into the end before validation, so the copy is validated
        ' too. With an empty start the end becomes empty.
        If Me.txtTo.Text = "=" Then
            Me.txtTo.Text = Me.txtFrom.Text
        End If

        If Not FdValidate(Me.txtTo) Then
            e.Cancel = True 'abilitare per bloccare
        Else
            If Me.txtTo.Text.ToUpper = "NULL" Or Me.txtTo.Text.ToUpper = "!NULL" Then
                Me.txtFrom.Text = Me.txtTo.Text
            ElseIf Me.txtFrom.Text.ToUpper = "NULL" Or Me.txtFrom.Text.ToUpper = "!NULL" Then
                ' A NULL keyword in txtFrom overwrites a non-empty txtTo, but an empty txtTo
                ' stays empty.
                If Me.txtTo.Text <> String.Empty Then
                    Me.txtTo.Text = Me.txtFrom.Text
                End If
            End If
        End If
    End Sub

    Private Sub txtTo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTo.GotFocus
        Me.txtTo.BackColor = SystemColors.Info
    End Sub
    Private Sub txtTo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTo.LostFocus
        Me.txtTo.BackColor = SystemColors.Window
    End Sub

    '''<summary>
    ''' Ogni volta che clicco due volte sulla casella di testo appare il dattilo-mensile.
    '''</summary>
    Private Sub EditControls_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFrom.DoubleClick, txtTo.DoubleClick
        Me.FdChooseValue(CType(sender, Control))
    End Sub

    'inserisce la tastiera touchscreen
    Private Sub txtFrom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrom.Click
        If FdLinkedSearchControl.FdShowTouchKeyboardOnSearchFields Then
            ' Validation is run only when ApriCalcolatrice returns True, so a value entered
            ' this way goes through the same Validating rules as a typed one.
            If FdSearchTouchScreenClass.ApriCalcolatrice(Me.txtFrom, Me.lblDescription.Text & " - " & lblFrom.Text, "", 0) Then
                Me.txtFrom.FdPerformValidating()
            End If
        End If
    End Sub

    'inserisce la tastiera touchscreen
    Private Sub txtTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTo.Click
        If FdLinkedSearchControl.FdShowTouchKeyboardOnSearchFields Then
            If FdSearchTouchScreenClass.ApriCalcolatrice(Me.txtTo, Me.lblDescription.Text & " - " & lblTo.Text, "", 0) Then
                Me.txtTo.FdPerformValidating()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The saved text is "description##from##to##includeNull##excludeNull", the layout
    ''' MemorizzaSuggerimenti writes. With fewer than five parts, as when only the description
    ''' was saved, the include-NULL default is used.
    ''' </summary>
    Friend Overrides Sub AttualizzaSuggerimenti(ByVal testo As String)
        Me.disabilitaTextChanged = True
        'tengo separato il testo da visualizzare sui campi
        Me.FdValoriDaSuggerire = Split(testo, "##")

        Try
            'Il primo campo è sempre la descrizione del filtro
            Me.Text = Me.FdValoriDaSuggerire(0)

            If Me.FdValoriDaSuggerire.Length > 4 Then
                Me.txtFrom.Text = Me.FdValoriDaSuggerire(1)
                Me.txtTo.Text = Me.FdValoriDaSuggerire(2)

                If Me.FdValoriDaSuggerire(3) = System.Boolean.TrueString Then
                    Me.rdbInclusoNull.Checked = True
                    Me.FdUpdateUI(Me.rdbInclusoNull)
                End If
                If Me.FdValoriDaSuggerire(4) = System.Boolean.TrueString Then
                    Me.rdbEsclusoNull.Checked = True
                    Me.FdUpdateUI(Me.rdbEsclusoNull)
                End If
            Else
                'Valore di default NULL incluso
                Me.rdbInclusoNull.Checked = True
                Me.FdUpdateUI(Me.rdbInclusoNull)
            End If

            If Me.txtFrom.Text <> "" Then
                Me.FdUpdateUI(Me.txtFrom)
            End If
            If Me.txtTo.Text <> "" Then
                Me.FdUpdateUI(Me.txtTo)
            End If

            ' The handlers were suppressed during the restore, so the saved text is rebuilt
            ' here once from the restored fields.
            MemorizzaSuggerimenti()

        Catch ex As Exception
            ' nessuna descrizione nell'impostazione dei testi
        End Try

        ' Reached even when restoring fails, because the Try above catches every exception, so
        ' the handlers are never left disabled.
        Me.disabilitaTextChanged = False
    End Sub

    ''' <summary>
    ''' Field order here must match what AttualizzaSuggerimenti reads back. With
    ''' FdDontSaveSearchFieldContents only the description is kept.
    ''' </summary>
    Friend Overrides Sub MemorizzaSuggerimenti()
        FdTestoDaSalvareInXML = Me.Text
        If FdDontSaveSearchFieldContents Then
            Return
        End If
        FdTestoDaSalvareInXML &= "##"

        ' il testo da salvare e` composto dalle date piu il valore dei radiobottom
        FdTestoDaSalvareInXML &= Me.txtFrom.Text & "##"
        FdTestoDaSalvareInXML &= Me.txtTo.Text & "##"
        FdTestoDaSalvareInXML &= Me.rdbInclusoNull.Checked.ToString() & "##"
        FdTestoDaSalvareInXML &= Me.rdbEsclusoNull.Checked.ToString()
    End Sub


End Class
