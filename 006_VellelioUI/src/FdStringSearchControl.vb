Imports Vellelio.Shortcut

Public Class FdStringSearchControl
    Inherits FdSearchControlBase
    Implements IFdSearchControl

    Public Sub New()
        InitializeComponent()
        txtContains.FdDisableDoubleClickExtension = True
        txtBegin.FdDisableDoubleClickExtension = True
        txtEqual.FdDisableDoubleClickExtension = True
    End Sub

#Region " Funzioni per la search interface "

    ''' <summary>funzione esibita dall'interface IFdSearchControl.</summary>
    ''' <remarks>da implementare nelle classi figlie, in quanto per ogni controllo
    ''' possono essere previste diverse check per la validita&agrave; dei dati.</remarks>
    Public Function FdVerifySearchCondition() As Boolean Implements IFdSearchControl.FdVerifySearchCondition
        Return True
    End Function

#End Region

    ''' <summary>aggiorna interfaccia quando valore modificato nella 
    ''' casella testo iniziale.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 13/07/2007</description></item>
    ''' </list></remarks>
    Private Sub txtBegin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBegin.TextChanged
        FdClearLinkedSearchControl()
        MemorizzaSuggerimenti()
        FdUpdateUI(sender)
    End Sub

    ''' <summary>evidenzia la casella di testo con colore giallo quando
    ''' la casella viene selezionata.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 17/04/2007</description></item>
    ''' </list></remarks>
    Private Sub txtBegin_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBegin.GotFocus
        txtBegin.BackColor = SystemColors.Info
    End Sub

    ''' <summary>riporta la casella testo allo stato
    ''' iniziale quando lascia il focus.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 17/04/2007</description></item>
    ''' </list></remarks>
    Private Sub txtBegin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBegin.LostFocus
        txtBegin.BackColor = SystemColors.Window
    End Sub

    ''' <summary>aggiorna interfaccia quando valore modificato nella
    ''' casella testo contenente.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 13/07/2007</description></item>
    ''' </list></remarks>
    Private Sub txtContains_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContains.TextChanged
        FdClearLinkedSearchControl()
        MemorizzaSuggerimenti()
        FdUpdateUI(sender)
    End Sub

    ''' <summary>evidenzia la casella di testo con colore giallo quando
    ''' la casella viene selezionata.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 17/04/2007</description></item>
    ''' </list></remarks>
    Private Sub txtContains_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContains.GotFocus
        txtContains.BackColor = SystemColors.Info
    End Sub

    ''' <summary>riporta la casella testo allo stato
    ''' iniziale quando lascia il focus.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 17/04/2007</description></item>
    ''' </list></remarks>
    Private Sub txtContains_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContains.LostFocus
        txtContains.BackColor = SystemColors.Window
    End Sub

    ''' <summary>aggiorna interfaccia quando valore modificato
    ''' nella casella testo uguale.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 13/07/2007</description></item>
    ''' </list></remarks>
    Private Sub txtEqual_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEqual.TextChanged
        FdClearLinkedSearchControl()
        MemorizzaSuggerimenti()
        FdUpdateUI(sender)
    End Sub

    ''' <summary>evidenzia la casella di testo con colore giallo quando
    ''' la casella viene selezionata.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 17/04/2007</description></item>
    ''' </list></remarks>
    Private Sub txtEqual_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEqual.GotFocus
        txtEqual.BackColor = SystemColors.Info
    End Sub

    ''' <summary>riporta la casella testo allo stato
    ''' iniziale quando lascia il focus.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 17/04/2007</description></item>
    ''' </list></remarks>
    Private Sub txtEqual_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEqual.LostFocus
        txtEqual.BackColor = SystemColors.Window
    End Sub

    ''' <summary>evento scatenato in caso di ridimensionamento del controllo.(FdModify -- 19/02/2007)</summary>
    Private Sub FdStringSearchControl_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        FdUpdateUI(sender)

    End Sub

    ''' <summary>gestisce il devoce doppio click sulle caselle di testo per
    ''' la scelta dei valori distinti.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 24/04/2007</description></item>
    ''' </list></remarks>
    Private Sub EditControls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBegin.DoubleClick, txtContains.DoubleClick, txtEqual.DoubleClick
        FdChooseValue(sender)
    End Sub

    ''' <summary>aggiorna l'interfaccia abbinata alla singola search condition.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 12/03/2007</description></item>
    ''' </list></remarks>
    Protected Overrides Sub FdUpdateUI(ByVal sender As Object)

        MyBase.FdUpdateUI(sender)

        'Calcolo lunghezze minime di default per i 3 controlli
        Dim lunghDefault As Integer
        Dim lunghContDefault As Integer

        Dim margine As Integer

        lunghDefault = (Me.Width - lblDescription.Width) / 3
        lunghContDefault = Me.Width - lblDescription.Width

        'Gestione casella UGUALE A
        If sender Is txtEqual AndAlso txtEqual.Text <> String.Empty Then
            txtBegin.Text = ""
            txtContains.Text = ""

            'Nascondo le altre caselle
            txtContains.Visible = False
            txtBegin.Visible = False
            'Visualizzo quella attuale
            txtEqual.Visible = True

            lblContains.Visible = False
            lblBegin.Visible = False
            lblEqual.Visible = True

            txtEqual.Width = lunghContDefault - lblEqual.Width + 4
            txtEqual.Left = lblDescription.Width + lblEqual.Width - 4

            lblEqual.Left = lblDescription.Width - 9

            If txtEqual.Text.ToUpper = "NULL" Then
                    _filter = ControlFilter.CF_IS_NULL
            ElseIf txtEqual.Text.ToUpper = "!NULL" Then
                    _filter = ControlFilter.CF_IS_NOT_NULL
            ElseIf txtEqual.Text.StartsWith("!!") AndAlso txtEqual.Text.Length > 2 Then
                _filter = ControlFilter.CF_NOT_EQUAL_WithNULL
            ElseIf txtEqual.Text.StartsWith("!") AndAlso txtEqual.Text.Length > 1 Then
                _filter = ControlFilter.CF_NOT_EQUAL
            ElseIf txtEqual.Text.StartsWith("'") AndAlso txtEqual.Text.Length > 1 Then
                _filter = ControlFilter.CF_EQUAL
            Else
                _filter = ControlFilter.CF_NONE
            End If

        ElseIf sender Is txtBegin AndAlso txtBegin.Text <> String.Empty Then
            'Gestione casella INIZIA PER
            txtEqual.Text = ""
            txtContains.Text = ""

            'Nascondo le altre caselle
            txtBegin.Visible = True
            txtContains.Visible = False
            'Visualizzo quella attuale
            txtEqual.Visible = False

            lblBegin.Visible = True
            lblContains.Visible = False
            lblEqual.Visible = False

            txtBegin.Width = lunghContDefault - lblBegin.Width + 4
            txtBegin.Left = lblDescription.Width + lblBegin.Width - 4

            lblBegin.Left = lblDescription.Width - 7

                If txtBegin.Text.StartsWith("!!") AndAlso txtBegin.Text.Length > 2 Then
                    _filter = ControlFilter.CF_NOT_BEGIN_WithNULL
                ElseIf txtBegin.Text.StartsWith("!") AndAlso txtBegin.Text.Length > 1 Then
                    _filter = ControlFilter.CF_NOT_BEGIN
                Else
                _filter = ControlFilter.CF_BEGIN

                End If
        Else

            'Gestione casella CONTIENE
            If sender Is txtContains AndAlso txtContains.Text <> String.Empty Then
                txtEqual.Text = ""
                txtBegin.Text = ""

                'Nascondo le altre caselle
                txtBegin.Visible = False
                txtContains.Visible = True
                'Visualizzo quella attuale
                txtEqual.Visible = False

                lblContains.Visible = True
                lblBegin.Visible = False
                lblEqual.Visible = False

                txtContains.Width = lunghContDefault - lblContains.Width
                txtContains.Left = lblDescription.Width + lblContains.Width

                lblContains.Left = lblDescription.Width

                    If txtContains.Text.ToUpper = "!NULL" Then
                        _filter = ControlFilter.CF_CONTAINS
                    ElseIf txtContains.Text.StartsWith("!!") AndAlso txtContains.Text.Length > 2 Then
                        _filter = ControlFilter.CF_NOT_CONTAINS_WithNULL
                ElseIf txtContains.Text.StartsWith("!") AndAlso txtContains.Text.Length > 1 Then
                    _filter = ControlFilter.CF_NOT_CONTAINS
                    Else
                    _filter = ControlFilter.CF_CONTAINS
                    End If

            Else
                'Nessuna casella selezionata
                margine = 4

                txtContains.Visible = True
                txtBegin.Visible = True
                txtEqual.Visible = True

                lblContains.Visible = True
                lblBegin.Visible = True
                lblEqual.Visible = True

                txtContains.Width = lunghDefault - lblContains.Width
                txtContains.Left = lblDescription.Width + lblContains.Width

                txtBegin.Width = lunghDefault - lblBegin.Width
                txtBegin.Left = txtContains.Right + lblBegin.Width + margine

                txtEqual.Width = lunghDefault - lblEqual.Width
                txtEqual.Left = txtBegin.Right + lblEqual.Width + margine

                lblContains.Left = lblDescription.Width
                lblBegin.Left = txtContains.Right
                lblEqual.Left = txtBegin.Right

                If sender Is txtContains Or sender Is txtBegin Or sender Is txtEqual Then
                    _filter = ControlFilter.CF_NONE
                End If

            End If
        End If

    End Sub

    Private Function FdLikeOrAnd(ByRef ritorno As String) As Boolean
        Dim condizione As String
        Dim valInserito As String
        Dim cont1 As Integer
        Dim parolaAttuale As String

        condizione = ""

        'Settaggio della valore nell'instrazione di filtro
        valInserito = FdGetFormattedQueryString(txtContains.Text)

        If txtContains.Text.ToUpper.StartsWith("#SQL ") Then
            '************* Immissione di comando SQL
            ritorno = txtContains.Text.Substring(5)
            Return True
        ElseIf txtContains.Text.ToUpper.StartsWith("''") Then
            '************* Dalla riga X alla Y oppure ">x" oppure "<y"
            ritorno = txtContains.Text.Substring(2)

            If ritorno.StartsWith("-") Then
                '--> Dalla riga successiva fino all'ultima
                condizione = FdColumnName & " <= " & TraApici(ritorno.Substring(1) & "zzz", "'", "'", True)
            ElseIf ritorno.EndsWith("-") Then
                '-->Dalla prima riga fino a quella precedente
                condizione = FdColumnName & " >= " & TraApici(ritorno.Substring(0, ritorno.Length - 1), "'", "'", True)
            Else
                cont1 = ritorno.IndexOf("-")
                If cont1 <> -1 Then
                    '--> Dalla xxx alla yyy
                    condizione = FdColumnName & " >= " & TraApici(ritorno.Substring(0, cont1), "'", "'", True)
                    condizione = condizione & " AND " & FdColumnName & " <= " & TraApici(ritorno.Substring(cont1 + 1) & "zzz", "'", "'", True)
                Else
                    MsgBox_Fatto.Information(Nothing, Traduci("Comando di ricerca da-a senza il segno '-' di separazione"))
                    Return False
                End If
            End If

            ritorno = condizione
            Return True
        ElseIf txtContains.Text.ToUpper.StartsWith("'") Then
            '************* Ricerca stringa esatta
            ritorno = txtContains.Text.Substring(1)
            Return False
        ElseIf txtContains.Text.ToUpper.StartsWith("NULL") Then
            '************* Ricerca stringa NULL o NULL + stringa da cercare
            ritorno = FdColumnName & " IS NULL"

            If txtContains.Text.Substring(4) <> "" Then
                ritorno = "( " & ritorno & " OR " & FdColumnName & " LIKE '%" & FdGetFormattedQueryString(txtContains.Text.Substring(4).Trim) & "%' )"
            End If

            Return True
        ElseIf txtContains.Text.ToUpper.StartsWith("!NULL") Then
            '************* Ricerca stringa !NULL
            ritorno = " NOT " & FdColumnName & " IS NULL"
            Return True
        End If

        Do        '************* Stringa che contiene almeno una parola
            cont1 = valInserito.IndexOf(" ")

            If cont1 = -1 Then

                If valInserito.Length > 0 And condizione <> "" Then
                    'Aggiunta ultimo valore
                    condizione &= " OR " & FdColumnName & " LIKE '%" & valInserito & "%' "
                    Exit Do
                End If

                Exit Do

            Else
                'Aggiunta parola intermedia e prossimo confronto
                parolaAttuale = valInserito.Substring(0, cont1)
                valInserito = valInserito.Substring(cont1 + 1)

                If parolaAttuale = "" Then
                    'Parola vuota, nessuna condizione aggiunta
                ElseIf condizione = "" Then
                    condizione = FdColumnName & " LIKE '%" & parolaAttuale & "%' "
                Else
                    condizione &= " OR " & FdColumnName & " LIKE '%" & parolaAttuale & "%' "
                End If

            End If

        Loop

        If condizione <> "" Then
            'Esco con almeno un livello di valori completati
            ritorno = " ( " & condizione & " ) "

            Return (True)
        Else
            'Parola singola con +
            'ricomincio passando allo step successivo

            Do        '************* Stringa che contiene tutte le parole
                cont1 = valInserito.IndexOf("+")

                If cont1 = -1 Then    'Non ci sono caratteri '+'

                    If valInserito.Length > 0 And condizione <> "" Then
                        'Aggiunta ultimo valore
                        condizione &= " AND " & FdColumnName & " LIKE '%" & valInserito & "%' "
                        Exit Do 'Se la stringa ha più campi e non è stata gestita da LIKE INSTR, esco completando il LIKE presente
                    End If

                    Exit Do
                Else
                    'Aggiunta parola intermedia e prossimo confronto
                    parolaAttuale = valInserito.Substring(0, cont1)
                    valInserito = valInserito.Substring(cont1 + 1)

                    If condizione = "" Then
                        condizione = FdColumnName & " LIKE '%" & parolaAttuale & "%' "
                    Else
                        condizione &= " AND " & FdColumnName & " LIKE '%" & parolaAttuale & "%' "
                    End If

                End If

            Loop

            If condizione <> "" Then
                'Esco con almeno un livello di valori completati
                ritorno = condizione
            Else
                'Nessuna condizione LIKE gestita, ritorno falso
                Return (False)
            End If

        End If

        Return True
    End Function

#Region " Funzioni di get dati "

    ''' <summary>restituisce il filtro SQL applicato ai dati.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 12/03/2007</description></item>
    ''' </list></remarks>
    Public Overrides Function FdGetSQLFilter() As String
        Dim filtro As String
        Dim vetVal As String()
        Dim i As Integer

        'Settaggio della valore nell'instrazione di filtro
        Dim valInserito As String

        If _filter = ControlFilter.CF_NONE Then

            If txtEqual.Text <> String.Empty Then

                Do While txtEqual.Text.IndexOf("  ") <> -1
                    txtEqual.Text = txtEqual.Text.Replace("  ", " ")
                Loop

                filtro = ""
                vetVal = txtEqual.Text.ToString.Split(" ")
                For i = 0 To vetVal.Length - 1
                    filtro &= "'" & FdGetFormattedQueryString(vetVal(i)) & "'"
                    If vetVal.Length - 1 <> i Then
                        filtro &= ", "
                    End If
                Next

                If Not FdLinkedSearchControl.FdFieldsSearchCaseSensitive Then
                    filtro = filtro.ToUpper
                End If

                Return " " & FdColumnName & " IN ( " & filtro & " ) "
            End If

        ElseIf _filter = ControlFilter.CF_CONTAINS Then
            'Contiene
            If txtContains.Text = " " Then
                Return " " & FdColumnName & " LIKE '% %'"
            End If

            Dim ritorno As String
            ritorno = ""

            If FdLikeOrAnd(ritorno) Then

                If Not FdLinkedSearchControl.FdFieldsSearchCaseSensitive Then
                    ritorno = ritorno.ToUpper
                End If

                Return ritorno
            End If

            valInserito = txtContains.Text

            If valInserito.StartsWith("'") Then valInserito = valInserito.Substring(1)

            If Not FdLinkedSearchControl.FdFieldsSearchCaseSensitive Then
                valInserito = valInserito.ToUpper
            End If

            Return " " & FdColumnName & " LIKE '%" & FdGetFormattedQueryString(valInserito) & "%'"

        ElseIf _filter = ControlFilter.CF_NOT_CONTAINS Then
            'Non Contiene
            valInserito = FdGetFormattedQueryString(txtContains.Text.Substring(1))
            If Not FdLinkedSearchControl.FdFieldsSearchCaseSensitive Then
                valInserito = valInserito.ToUpper
            End If
            Return FdCostruzioneClausolaPuntoEsclamativo(valInserito)

        ElseIf _filter = ControlFilter.CF_NOT_CONTAINS_WithNULL Then
            'Non Contiene con NULL
            valInserito = FdGetFormattedQueryString(txtContains.Text.Substring(2))
            If Not FdLinkedSearchControl.FdFieldsSearchCaseSensitive Then
                valInserito = valInserito.ToUpper
            End If
            Return FdCostruzioneClausolaPuntoEsclamativo(valInserito)

        ElseIf _filter = ControlFilter.CF_BEGIN Then
            'Inizia per
            valInserito = FdGetFormattedQueryString(txtBegin.Text)
            If Not FdLinkedSearchControl.FdFieldsSearchCaseSensitive Then
                valInserito = valInserito.ToUpper
            End If
            Return " " & FdColumnName & " LIKE '" & valInserito & "%'"

        ElseIf _filter = ControlFilter.CF_NOT_BEGIN Then
            'Non Inizia Per
            valInserito = FdGetFormattedQueryString(txtBegin.Text.Substring(1))
            If Not FdLinkedSearchControl.FdFieldsSearchCaseSensitive Then
                valInserito = valInserito.ToUpper
            End If
            Return FdCostruzioneClausolaPuntoEsclamativo(valInserito)

        ElseIf _filter = ControlFilter.CF_NOT_BEGIN_WithNULL Then
            'Non Inizia Per
            valInserito = FdGetFormattedQueryString(txtBegin.Text.Substring(2))
            If Not FdLinkedSearchControl.FdFieldsSearchCaseSensitive Then
                valInserito = valInserito.ToUpper
            End If
            Return FdCostruzioneClausolaPuntoEsclamativo(valInserito)

        ElseIf _filter = ControlFilter.CF_EQUAL Then
            If txtEqual.Text.Substring(1) = " " Then
                Return " " & FdColumnName & " LIKE ' '"
            ElseIf txtEqual.Text.Substring(1) = "" Then
                Return " " & FdColumnName & " LIKE ''"
            Else
                'Clausola IN
                filtro = FdGetSplittedString(txtEqual.Text.Substring(1))
                If Not FdLinkedSearchControl.FdFieldsSearchCaseSensitive Then
                    filtro = filtro.ToUpper
                End If
                Return " " & FdColumnName & " IN " & filtro
            End If

        ElseIf _filter = ControlFilter.CF_NOT_EQUAL Then
            'Diverso
            If txtEqual.Text.Substring(1) = " " Then
                Return " " & FdColumnName & " <> ' '"
            ElseIf txtEqual.Text.Substring(1) = "" Then
                Return " " & FdColumnName & " <> ''"
            Else
                valInserito = FdGetFormattedQueryString(txtEqual.Text.Substring(1))
                If Not FdLinkedSearchControl.FdFieldsSearchCaseSensitive Then
                    valInserito = valInserito.ToUpper
                End If
                Return FdCostruzioneClausolaPuntoEsclamativo(valInserito)
            End If

        ElseIf _filter = ControlFilter.CF_NOT_EQUAL_WithNULL Then
            'Diverso con anche i NULL
            If txtEqual.Text.Substring(2) = " " Then
                Return " ( " & FdColumnName & " NOT LIKE ' ' OR " & FdColumnName & " IS NULL ) "
            ElseIf txtEqual.Text.Substring(2) = "" Then
                '*** Modifica 18 giugno 12
                Return " ( " & FdColumnName & " NOT LIKE '' OR " & FdColumnName & " IS NULL ) "
            Else
                valInserito = FdGetFormattedQueryString(txtEqual.Text.Substring(2))
                If Not FdLinkedSearchControl.FdFieldsSearchCaseSensitive Then
                    valInserito = valInserito.ToUpper
                End If
                Return FdCostruzioneClausolaPuntoEsclamativo(valInserito)
            End If

        ElseIf _filter = ControlFilter.CF_IS_NULL Then
            'Nullo
            Return " " & FdColumnName & " IS NULL"

        ElseIf _filter = ControlFilter.CF_IS_NOT_NULL Then
            'Non Nullo
            Return " NOT " & FdColumnName & " IS NULL"

        Else

            Return String.Empty
        End If

        Return ""
    End Function

    ''' <summary>costruisce il filtro ==> costruzione della clausola
    ''' WHERE con la presenza del cara tte re '!'.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 26/03/2008</description></item>
    ''' </list></remarks>
    ''' <param name="value">valore impostato nella search condition</param>
    Private Function FdCostruzioneClausolaPuntoEsclamativo(ByVal value As String) As String
        Dim ritorno As String
        Dim tagliaParole As String()

        tagliaParole = value.Split("!")

        If tagliaParole.Length > 1 Then
            Dim i As Integer
            For i = 0 To tagliaParole.Length - 1
                If tagliaParole(i).EndsWith(" ") Then
                    tagliaParole(i) = tagliaParole(i).Substring(0, tagliaParole(i).Length - 1)
                End If
            Next
        End If

        ritorno = ""
        Dim j As Integer
        For j = 0 To tagliaParole.Length - 1
            If ritorno = "" Then
                ritorno = " ( NOT ( "
            Else
                ritorno &= " OR "
            End If
            'ID RTL 214 - Gestione condizione 'LIKE' 'NOT LIKE' corretta nei casi contemplanti "!" nei filtri di ricerca
            If _filter = ControlFilter.CF_NOT_EQUAL Or _filter = ControlFilter.CF_NOT_EQUAL_WithNULL Then
                ritorno &= FdColumnName & " = '" & tagliaParole(j) & "' "
            Else
                If _filter = ControlFilter.CF_NOT_CONTAINS Or _filter = ControlFilter.CF_NOT_CONTAINS_WithNULL Then
                    ritorno &= FdColumnName & " LIKE '%" & tagliaParole(j) & "%' "
                Else
                    ritorno &= FdColumnName & " LIKE '" & tagliaParole(j) & "%' "
                End If
            End If
        Next
        'ID RTL 214 - FINE
        If ritorno <> "" Then ritorno &= " ) "

        'aggiunto il pezzo per gestire l'or is null che si forza sulle ricerche negate che ammettono i valori vuoti
        If _filter = ControlFilter.CF_NOT_BEGIN_WithNULL Or _filter = ControlFilter.CF_NOT_CONTAINS_WithNULL Or _filter = ControlFilter.CF_NOT_EQUAL_WithNULL Then
            ritorno &= " OR " & FdColumnName & " IS NULL ) "
        Else
            ritorno &= " ) "
        End If

        Return ritorno
    End Function

    ''' <summary>restituisce una stringa correttamente formattata
    ''' da includere nel filtro.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione ??/??/????</description></item>
    ''' </list></remarks>
    ''' <param name="value">stringa da formattare</param>
    Private Function FdGetFormattedQueryString(ByVal value As String) As String
        Return value.Replace("'", "''")
    End Function

    Private Function FdGetSplittedString(ByVal value As String) As String
        Dim vetVal As String() = value.Split(",")
        Dim ritorno As New System.Text.StringBuilder
        If vetVal.Length > 0 Then
            For Each str As String In vetVal
                ritorno.Append("'" & str.Replace("'", "''"))
                ritorno.Append("',")
            Next
            ritorno.Remove(ritorno.Length - 1, 1)
            ritorno.Insert(0, " (")
            ritorno.Append(")")
        End If

        Return ritorno.ToString
    End Function

#End Region

    ''' <summary>setta il focus sul primo controllo modificabile.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 23/04/2007</description></item>
    ''' </list></remarks>
    Protected Overrides Sub FdSetFocus()
        txtEqual.Focus()
    End Sub

    ''' <summary>pulisce tutti i valori inseriti ed esegue l&apos;update dei controlli</summary>
    Public Overrides Sub FdClear()
        txtEqual.Text = String.Empty
        txtContains.Text = String.Empty
        txtBegin.Text = String.Empty
        FdUpdateUI(Me)
    End Sub

    ''' <summary>apre il vocabolario tastiera al click nel controllo.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 20/01/2010</description></item>
    ''' </list></remarks>
    Private Sub txtContains_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContains.Click
        If FdLinkedSearchControl.FdShowTouchKeyboardOnSearchFields Then
            FdSearchTouchScreenClass.ApriTastiera(txtContains, txtContains.Text, _
                                                    lblDescription.Text & " - " & lblContains.Text)
        End If
    End Sub

    ''' <summary>apre il vocabolario tastiera al click nel controllo.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 20/01/2010</description></item>
    ''' </list></remarks>
    Private Sub txtBegin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBegin.Click
        If FdLinkedSearchControl.FdShowTouchKeyboardOnSearchFields Then
            FdSearchTouchScreenClass.ApriTastiera(txtBegin, txtBegin.Text, _
                                                    lblDescription.Text & " - " & lblBegin.Text)
        End If
    End Sub

    ''' <summary>apre il vocabolario tastiera al click nel controllo.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 20/01/2010</description></item>
    ''' </list></remarks>
    Private Sub txtEqual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEqual.Click
        If FdLinkedSearchControl.FdShowTouchKeyboardOnSearchFields Then
            FdSearchTouchScreenClass.ApriTastiera(txtEqual, txtEqual.Text, _
                                                    lblDescription.Text & " - " & lblEqual.Text)
        End If
    End Sub

    ''' <summary>assegna i valori di default.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 21/08/2009</description></item>
    ''' </list></remarks>
    ''' <param name="testo">valori da visualizzare</param>
    Friend Overrides Sub AttualizzaSuggerimenti(ByVal testo As String)
        FdValoriDaSuggerire = Split(testo, "##")

        Try
            ReDim Preserve FdValoriDaSuggerire(3)

            Me.Text = FdValoriDaSuggerire(0)

            If FdValoriDaSuggerire.Length = 4 Then
                txtContains.Text = FdValoriDaSuggerire(1)
                txtBegin.Text = FdValoriDaSuggerire(2)
                txtEqual.Text = FdValoriDaSuggerire(3)
            End If

            If txtContains.Text <> "" Then
                FdUpdateUI(txtContains)
            End If

            If txtBegin.Text <> "" Then
                FdUpdateUI(txtBegin)
            End If

            If txtEqual.Text <> "" Then
                FdUpdateUI(txtEqual)
            End If

            MemorizzaSuggerimenti()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>memorizza i suggerimenti sul file xml.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 21/08/2009</description></item>
    ''' </list></remarks>
    Friend Overrides Sub MemorizzaSuggerimenti()
        FdTestoDaSalvareInXML = Me.Text

        If FdDontSaveSearchFieldContents Then
            Exit Sub
        End If

        FdTestoDaSalvareInXML = FdTestoDaSalvareInXML & "##"
        FdTestoDaSalvareInXML = FdTestoDaSalvareInXML & txtContains.Text & "##"
        FdTestoDaSalvareInXML = FdTestoDaSalvareInXML & txtBegin.Text & "##"
        FdTestoDaSalvareInXML = FdTestoDaSalvareInXML & txtEqual.Text

    End Sub

    ''' <summary>visualizza descrizione testuale del controllo al passaggio del mouse.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 27/07/2009</description></item>
    ''' </list></remarks>
    Private Sub lblContains_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblContains.MouseHover
        lblContains.FdTooltipText = SetContainsInstruction()
        MyBase.OnMouseHover(e)
    End Sub

    ''' <summary>visualizza descrizione testuale del comando.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 01/07/2009</description></item>
    ''' </list></remarks>
    Private Sub lblContains_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblContains.DoubleClick
        MsgBox_Fatto.AutoSize = True
        MsgBox_Fatto.Information(Me, SetContainsInstruction())
    End Sub

    ''' <summary>carica le istruzioni da visualizzare in caso
    ''' di descrizione testuale del comando.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 27/07/2009</description></item>
    ''' </list></remarks>
    ''' <returns>
    ''' <para>valori da visualizzare</para>
    ''' </returns>
    Private Function SetContainsInstruction() As String
        Dim messaggio As String
        messaggio = "Istruzioni per il campo 'Contiene':" & CrLfDoppio()

        messaggio &= "xxx  --> Ricerca righe con valore xxx presente nel campo" & CrLf()
        messaggio &= "!xxx  --> Ricerca righe escludendo quelle con valore xxx presente nel campo (escludendo i NULL)" & CrLf()
        messaggio &= "!!xxx  --> Ricerca righe escludendo quelle con valore xxx presente nel campo (includendo i NULL)" & CrLf()
        messaggio &= "!xxx !yyy !zzz ecc. --> Ricerca righe escludendo quelle con valore xxx o yyy o zzz presente nel campo (escludendo i NULL)" & CrLf()
        messaggio &= "!!xxx !yyy !zzz ecc. --> Ricerca righe escludendo quelle con valore xxx o yyy o zzz presente nel campo (includendo i NULL)" & CrLf()
        messaggio &= "NULL  --> Ricerca righe con valore NULL nel campo" & CrLf()
        messaggio &= "!NULL  --> Ricerca righe con valore diverso da NULL nel campo" & CrLf()
        messaggio &= "''xxx-  --> Dalla riga con valore xxx in avanti (2 apostrofi)" & CrLf()
        messaggio &= "''-xxx  --> Fino alla riga con valore xxx (2 apostrofi)" & CrLf()
        messaggio &= "''xxx-yyy  --> Dalla riga  con valore xxx a quella con valore yyy (2 apostrofi)" & CrLf()
        messaggio &= "xx yy  --> Tutte le righe che contengono xx oppure yy" & CrLf()
        messaggio &= "xx+yy  --> Tutte le righe che contengono xx ed anche yy" & CrLf()
        messaggio &= "'frase esatta  --> Tutte le righe che contengono la stringa successiva all'apostrofo" & CrLf()
        messaggio &= "#SQL  --> Seguito da un comando di clausola WHERE (anche su campi diversi)" & CrLf()

        Return messaggio
    End Function

    ''' <summary>visualizza descrizione testuale del controllo al passaggio del mouse.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 27/07/2009</description></item>
    ''' </list></remarks>
    Private Sub lblEqual_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblEqual.MouseHover
        lblEqual.FdTooltipText = SetEqualInstruction()
        MyBase.OnMouseHover(e)
    End Sub

    ''' <summary>visualizza descrizione testuale del comando.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 01/07/2009</description></item>
    ''' </list></remarks>
    Private Sub lblEqual_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblEqual.DoubleClick
        MsgBox_Fatto.AutoSize = True
        MsgBox_Fatto.Information(Me, SetEqualInstruction())
    End Sub

    ''' <summary>carica le istruzioni da visualizzare in caso
    ''' di descrizione testuale del comando.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 27/07/2009</description></item>
    ''' </list></remarks>
    ''' <returns>
    ''' <para>valori da visualizzare</para>
    ''' </returns>
    Private Function SetEqualInstruction() As String
        Dim messaggio As String
        messaggio = "Istruzioni per il campo 'Uguale a':" & CrLfDoppio()

        messaggio &= "xxx  --> Ricerca righe con valore uguale a xxx" & CrLf()
        messaggio &= "xxx yyy  --> Tutti i record che hanno valore uguale a xxx oppure yyy" & CrLf()
        messaggio &= "!xxx --> Tutte le righe che hanno valore diverso da xxx (escludendo i NULL)" & CrLf()
        messaggio &= "!!xxx --> Tutte le righe che hanno valore diverso da xxx (includendo i NULL)" & CrLf()
        messaggio &= "!xxx !yyy !zzz ecc. --> Ricerca righe escludendo quelle con valore xxx o yyy o zzz presente nel campo (escludendo i NULL)" & CrLf()
        messaggio &= "!!xxx !yyy !zzz ecc. --> Ricerca righe escludendo quelle con valore xxx o yyy o zzz presente nel campo (includendo i NULL)" & CrLf()
        messaggio &= "'frase esatta  --> Tutte le righe che contengono la stringa successiva all'apostrofo" & CrLf()

        Return messaggio
    End Function

    ''' <summary>visualizza descrizione testuale del controllo al passaggio del mouse.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 27/07/2009</description></item>
    ''' </list></remarks>
    Private Sub lblBegin_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBegin.MouseHover
        lblBegin.FdTooltipText = SetBeginInstruction()
        MyBase.OnMouseHover(e)
    End Sub

    ''' <summary>visualizza descrizione testuale del comando.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 01/07/2009</description></item>
    ''' </list></remarks>
    Private Sub lblBegin_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBegin.DoubleClick
        MsgBox_Fatto.AutoSize = True
        MsgBox_Fatto.Information(Me, SetBeginInstruction())
    End Sub

    ''' <summary>carica le istruzioni da visualizzare in caso
    ''' di descrizione testuale del comando.</summary>
    ''' <remarks>
    ''' <list type="bullet">
    ''' <item><description>versione 27/07/2009</description></item>
    ''' </list></remarks>
    ''' <returns>
    ''' <para>valori da visualizzare</para>
    ''' </returns>
    Private Function SetBeginInstruction() As String
        Dim messaggio As String
        messaggio = "Istruzioni per il campo 'Uguale a':" & CrLfDoppio()

        messaggio &= "xxx  --> Ricerca righe con valore che inizia per xxx" & CrLf()
        messaggio &= "!xxx --> Tutte le righe che non iniziano per xxx (escludendo i NULL)" & CrLf()
        messaggio &= "!!xxx --> Tutte le righe che non iniziano per xxx (includendo i NULL)" & CrLf()
        messaggio &= "!xxx !yyy !zzz ecc. --> Ricerca righe escludendo quelle che non iniziano per xxx o yyy o zzz (escludendo i NULL)" & CrLf()
        messaggio &= "!!xxx !yyy !zzz ecc. --> Ricerca righe escludendo quelle che non iniziano per xxx o yyy o zzz (includendo i NULL)" & CrLf()
        Return messaggio
    End Function

End Class
