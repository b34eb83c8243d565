Imports Vellelio
Imports Vellelio.UI.Common
Imports System.ComponentModel
Imports System.Globalization

Public Class FdDecimalSearchControl
    Inherits FdSearchControlBase
    Implements IFdSearchControl

    Public Sub New()
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

#Region " Funzioni di validazione dei valori dei campi della form "
    ''' <summary>
    ''' An empty box always passes. NULL and !NULL pass in any letter case. Anything else must
    ''' satisfy IsNumeric, otherwise focus returns to the box and the error flag is raised. The
    ''' message text is built only for txtFrom and txtTo.
    ''' </summary>
    Private Function FdValidateTextBox(ByVal txt As TextBox) As Boolean
        Dim fdStr As String = ""

        If txt Is txtFrom Then
            fdStr = Traduci("Il campo di ricerca") & TraApici(Me.lblDescription.Text) & " - " & TraApici(Me.lblFrom.Text) & Traduci("può soltanto contenere valori numerici o le stringhe 'NULL' o '!NULL'")
        ElseIf txt Is txtTo Then
            fdStr = Traduci("Il campo di ricerca") & TraApici(Me.lblDescription.Text) & " - " & TraApici(Me.lblTo.Text) & Traduci("può soltanto contenere valori numerici o le stringhe 'NULL' o '!NULL'")
        End If

        If txt.Text <> String.Empty Then
            If Not (txt.Text.ToUpper = "NULL" OrElse txt.Text.ToUpper = "!NULL") Then
                If Not IsNumeric(txt.Text) Then
                    txt.Focus()
                    MsgBox_Fatto.Warning(Nothing, fdStr)
                    searchControlErroriDuranteValidateCampiDiRicerca = True
                    Return False
                End If
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Reads the box after the Validating handler has trimmed and uppercased it. A lone "!" is
    ''' rejected. Otherwise only spaces, minus signs, dots, commas and digits are allowed, and empty
    ''' text passes.
    ''' </summary>
    Private Function FdValidateTextBoxScattered() As Boolean
        Dim s As String = txtScattered.Text

        If s.Trim(" ").ToUpper = "!" Then
            MsgBox_Fatto.Information(Nothing, Traduci("Il campo 'Valori sparsi' non accetta il carattere '!' da solo"))
            searchControlErroriDuranteValidateCampiDiRicerca = True
            Return False
        End If

        If txtScattered.Text.Trim(" ").ToUpper = "NULL" Then
            Return True
        End If

        If txtScattered.Text.Trim(" ").ToUpper = "!NULL" Then
            Return True
        End If

        If txtScattered.Text.Trim(" ").ToUpper.StartsWith("!") Then
            Dim idx As Integer
            ' The check starts at index 1 to skip the leading "!".
            For idx = 1 To txtScattered.Text.Length - 1
                If Not (txtScattered.Text.Substring(idx, 1) = " " Or _
                        txtScattered.Text.Substring(idx, 1) = "-" Or _
                        txtScattered.Text.Substring(idx, 1) = "." Or _
                        txtScattered.Text.Substring(idx, 1) = "," Or _
                        (txtScattered.Text.Substring(idx, 1) >= "0" And txtScattered.Text.Substring(idx, 1) <= "9")) Then
                    MsgBox_Fatto.Information(Nothing, Traduci("Il campo 'Valori sparsi' per il valore 'diverso da' accetta solo spazi e numeri"))
                    searchControlErroriDuranteValidateCampiDiRicerca = True
                    Return False
                End If
            Next
        Else
            Dim idx As Integer
            For idx = 0 To txtScattered.Text.Length - 1
                If Not (txtScattered.Text.Substring(idx, 1) = " " Or _
                        txtScattered.Text.Substring(idx, 1) = "-" Or _
                        txtScattered.Text.Substring(idx, 1) = "." Or _
                        txtScattered.Text.Substring(idx, 1) = "," Or _
                        (txtScattered.Text.Substring(idx, 1) >= "0" And txtScattered.Text.Substring(idx, 1) <= "9")) Then
                    MsgBox_Fatto.Information(Nothing, Traduci("Il campo 'Valori sparsi' accetta solo spazi e numeri"))
                    searchControlErroriDuranteValidateCampiDiRicerca = True
                    Return False
                End If
            Next
        End If
        Return True
    End Function
    Public Function FdVerifySearchCondition() As Boolean Implements IFdSearchControl.FdVerifySearchCondition
        If Not FdValidateTextBox(Me.txtFrom) Then
            Return False
        End If
        If Not FdValidateTextBox(Me.txtTo) Then
            Return False
        End If

        ' NULL and !NULL must appear in both range boxes. From wins when both boxes hold one.
        If Me.txtFrom.Text.ToUpper = "NULL" OrElse Me.txtFrom.Text.ToUpper = "!NULL" Then
            txtTo.Text = txtFrom.Text
        ElseIf Me.txtTo.Text.ToUpper = "NULL" OrElse Me.txtTo.Text.ToUpper = "!NULL" Then
            txtFrom.Text = txtTo.Text
        End If

        Return True
    End Function
#End Region

#Region " Eventi per la gestione della ricerca dal campo 'Da:' "
    Private Sub txtFrom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFrom.TextChanged
        FdClearLinkedSearchControl()
        MemorizzaSuggerimenti()
        FdUpdateUI(sender)
    End Sub
    Private Sub txtFrom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFrom.Validating
        Dim isValidCampo As Boolean

        'These lines just need to appear immediately before the start of the
        'validating code block.
        'If search must not be performed then do not validate the fields
        searchControlErroriDuranteValidateCampiDiRicerca = False
        ' Both skip flags are cleared here so they affect only this one validation.
        If FdDontPerformSearch = True OrElse MessageEscInKeyPressEventOccurred = True Then
            FdDontPerformSearch = False
            MessageEscInKeyPressEventOccurred = False
            Exit Sub
        End If

        isValidCampo = FdValidateTextBox(txtFrom)

        If isValidCampo = False Then
            e.Cancel = True
        Else
            ' A valid From value is copied into To. A single typed value therefore becomes an
            ' equality search until To is edited.
            txtTo.Text = txtFrom.Text
        End If
    End Sub
    Private Sub txtFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrom.GotFocus
        txtFrom.BackColor = System.Drawing.SystemColors.Info
    End Sub
    Private Sub txtFrom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrom.LostFocus
        txtFrom.BackColor = System.Drawing.SystemColors.Window
    End Sub
#End Region

#Region " Eventi per la gestione della ricerca del campo 'A:' "
    Private Sub txtTo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTo.TextChanged
        FdClearLinkedSearchControl()
        MemorizzaSuggerimenti()
        FdUpdateUI(sender)
    End Sub
    Private Sub txtTo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTo.Validating
        Dim isValidCampo As Boolean

        'These lines just need to appear immediately before the start of the
        'validating code block.
        'If search must not be performed then do not validate the fields
        searchControlErroriDuranteValidateCampiDiRicerca = False
        If FdDontPerformSearch = True OrElse MessageEscInKeyPressEventOccurred = True Then
            FdDontPerformSearch = False
            MessageEscInKeyPressEventOccurred = False
            Exit Sub
        End If

        isValidCampo = FdValidateTextBox(txtTo)

        If isValidCampo = False Then
            e.Cancel = True
        Else
            ' NULL or !NULL in To always overwrites From. NULL in From is copied to To only when
            ' To is not empty.
            If Me.txtTo.Text.ToUpper = "NULL" OrElse Me.txtTo.Text.ToUpper = "!NULL" Then
                txtFrom.Text = txtTo.Text
            ElseIf Me.txtFrom.Text.ToUpper = "NULL" OrElse Me.txtFrom.Text.ToUpper = "!NULL" Then
                If Me.txtTo.Text <> String.Empty Then txtTo.Text = txtFrom.Text
            End If
        End If
    End Sub
    Private Sub txtTo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTo.GotFocus
        txtTo.BackColor = System.Drawing.SystemColors.Info
    End Sub
    Private Sub txtTo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTo.LostFocus
        txtTo.BackColor = System.Drawing.SystemColors.Window
    End Sub
#End Region

#Region " Eventi per la gestione della ricerca del campo 'Sparsi' "
    Private Sub txtScattered_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScattered.TextChanged
        FdClearLinkedSearchControl()
        MemorizzaSuggerimenti()
        FdUpdateUI(sender)
    End Sub
    Private Sub txtScattered_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtScattered.Validating
        Dim isValidCampo As Boolean

        'These lines just need to appear immediately before the start of the
        'validating code block.
        'If search must not be performed then do not validate the fields
        searchControlErroriDuranteValidateCampiDiRicerca = False
        If FdDontPerformSearch = True OrElse MessageEscInKeyPressEventOccurred = True Then
            FdDontPerformSearch = False
            MessageEscInKeyPressEventOccurred = False
            Exit Sub
        End If

        ' Trimmed and uppercased before checking, so "null" is treated as "NULL".
        txtScattered.Text = txtScattered.Text.Trim(" ").ToUpper
        isValidCampo = FdValidateTextBoxScattered()

        If isValidCampo = False Then
            e.Cancel = True
        Else
            'Se è stato inserito un valore nel campo 'Valori sparsi' ripulisco i campi 'Da - Al'
            If txtScattered.Text <> "" Then
                If txtFrom.Text <> "" OrElse txtTo.Text <> "" Then
                    MsgBox_Fatto.Information(Nothing, Traduci("Ricerca per 'Valori sparsi' i campi 'Dal-Al' vengono ripuliti"))
                    txtFrom.Text = ""
                    txtTo.Text = ""
                End If
            End If
        End If
    End Sub
    Private Sub txtScattered_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScattered.GotFocus
        txtScattered.BackColor = System.Drawing.SystemColors.Info
    End Sub
    Private Sub txtScattered_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScattered.LostFocus
        txtScattered.BackColor = System.Drawing.SystemColors.Window
    End Sub
#End Region

#Region " Eventi che gestiscono l'aspetto del search control "
    Private Sub FdDecimalSearchControl_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Overrides the Right alignment set in the designer on every resize.
        txtFrom.TextAlign = HorizontalAlignment.Left
        txtTo.TextAlign = HorizontalAlignment.Left
        FdUpdateUI(sender)
    End Sub
#End Region

    Private Sub EditControls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtFrom.DoubleClick, txtTo.DoubleClick
        ' The validation result is ignored, so the value chooser opens even after a warning.
        If sender.Name = txtFrom.Name Then
            Me.FdValidateTextBox(Me.txtFrom)
        ElseIf sender.Name = txtTo.Name Then
            Me.FdValidateTextBox(Me.txtTo)
        ElseIf sender.Name = txtScattered.Name Then
            Me.FdValidateTextBox(Me.txtScattered)
        End If

        FdChooseValue(sender)
    End Sub

    Protected Overrides Sub FdUpdateUI(ByVal sender As Object)
        MyBase.FdUpdateUI(sender)

        ' Each range box gets a quarter of the space right of the description and the scattered
        ' box gets half. For example, with Width 448 and a 200-wide description, width is 62, so
        ' txtFrom is 14 wide, txtTo is 46 and txtScattered is 60.
        Dim width As Integer = CInt((Me.Width - lblDescription.Width) / 4)

        txtFrom.Width = width - lblFrom.Width
        txtFrom.Left = lblDescription.Width + lblFrom.Width

        txtTo.Width = width - lblTo.Width
        txtTo.Left = txtFrom.Right + lblTo.Width + 4

        txtScattered.Width = width * 2 - lblScattered.Width
        txtScattered.Left = txtTo.Right + lblScattered.Width

        lblFrom.Left = lblDescription.Width
        lblTo.Left = txtFrom.Right
        lblScattered.Left = txtTo.Right

        ' The filter follows the range text, compared as strings, so "1" and "1.0" give CF_BETWEEN
        ' rather than CF_EQUAL. When both boxes are empty, the filter is reset.
        If txtFrom.Text <> String.Empty AndAlso txtTo.Text <> String.Empty Then
            If txtFrom.Text = txtTo.Text Then
                _filter = ControlFilter.CF_EQUAL
            Else
                _filter = ControlFilter.CF_BETWEEN
            End If
        ElseIf txtFrom.Text <> String.Empty AndAlso txtTo.Text = String.Empty Then
            _filter = ControlFilter.CF_FROM
        ElseIf txtFrom.Text = String.Empty AndAlso txtTo.Text <> String.Empty Then
            _filter = ControlFilter.CF_TO
        Else
            _filter = ControlFilter.CF_NONE
        End If
    End Sub

    ''' <summary>
    ''' Scattered text takes precedence over the range. Range values are parsed with CDec in the
    ''' current culture and written with the invariant culture, so "1,5" under a comma-decimal
    ''' culture becomes "1.5".
    ''' </summary>
    Public Overrides Function FdGetSQLFilter() As String
        Dim select_from, select_to As String
        Dim idx As Integer
        Dim negazione As String
        Dim testo As String

        ' Warnings appear when the range boxes hold text but no range filter was derived from it.
        If _filter = ControlFilter.CF_NONE AndAlso (txtFrom.Text <> String.Empty OrElse txtTo.Text <> String.Empty) Then
            MsgBox_Fatto.Warning(Nothing, Traduci("Il campo 'Da' contiene un valore non valido e varrà ignorato (valori ammessi: numeri)"))
        End If
        If _filter = ControlFilter.CF_NONE AndAlso (txtFrom.Text <> String.Empty OrElse txtTo.Text <> String.Empty) Then
            MsgBox_Fatto.Warning(Nothing, Traduci("Il campo 'A' contiene un valore non valido e varrà ignorato (valori ammessi: numeri)"))
        End If

        select_from = ""
        select_to = ""
        If txtFrom.Text.ToUpper = "NULL" Then
            _filter = ControlFilter.CF_IS_NULL
        ElseIf txtFrom.Text.ToUpper = "!NULL" Then
            _filter = ControlFilter.CF_IS_NOT_NULL
        ElseIf txtFrom.Text <> String.Empty Then
            Dim val As Decimal = CDec(txtFrom.Text)
            select_from = val.ToString(CultureInfo.InvariantCulture)
        End If
        If txtTo.Text.ToUpper = "NULL" Then
            _filter = ControlFilter.CF_IS_NULL
        ElseIf txtTo.Text.ToUpper = "!NULL" Then
            _filter = ControlFilter.CF_IS_NOT_NULL
        ElseIf txtTo.Text <> String.Empty Then
            Dim val As Decimal = CDec(txtTo.Text)
            select_to = val.ToString(CultureInfo.InvariantCulture)
        End If

        If txtScattered.Text <> String.Empty Then
            ' Commas are turned into dots in the box itself, so the user sees the normalized text
            ' afterwards.
            txtScattered.Text = txtScattered.Text.Replace(",", ".")
            If txtScattered.Text.ToUpper = "NULL" Then
                _filter = ControlFilter.CF_IS_NULL
            ElseIf txtScattered.Text.ToUpper = "!NULL" Then
                _filter = ControlFilter.CF_IS_NOT_NULL
            Else
                negazione = ""
                testo = txtScattered.Text.Trim
                ' A leading "!" negates the whole list. For example, "!3 4,5  7" gives " col  NOT
                ' IN ( 3, 4.5, 7 ) ".
                If testo.ToUpper.StartsWith("!") Then
                    negazione = " NOT "
                    testo = testo.Substring(1)
                End If
                Do While testo.IndexOf("  ") <> -1
                    testo = testo.Replace("  ", " ")
                Loop
                Dim strNumbers As String = ""
                Dim Splittaggio() As String = testo.ToString().Split(" ")
                Dim valore As Decimal
                For idx = 0 To Splittaggio.Length - 1
                    ' Tokens that do not parse as invariant decimals are skipped without a
                    ' message. Empty tokens, such as the one left after "! 3", are dropped the
                    ' same way.
                    If Decimal.TryParse(Splittaggio(idx), NumberStyles.Number, CultureInfo.InvariantCulture, valore) Then
                        If strNumbers <> "" Then
                            strNumbers = strNumbers & ", "
                        End If
                        strNumbers = strNumbers & valore.ToString(CultureInfo.InvariantCulture)
                    End If
                Next
                If strNumbers <> "" Then
                    Return " " & FdColumnName & " " & negazione & " IN ( " & strNumbers & " ) "
                End If
            End If
        End If

        If _filter = ControlFilter.CF_FROM Then
            Return " " & FdColumnName & " >= " & select_from
        ElseIf _filter = ControlFilter.CF_TO Then
            Return " " & FdColumnName & " <=" & select_to
        ElseIf _filter = ControlFilter.CF_BETWEEN Then
            Return "( " & FdColumnName & " >= " & select_from & " AND " & FdColumnName & " <= " & select_to & ")"
        ElseIf _filter = ControlFilter.CF_EQUAL Then
            Return " " & FdColumnName & " = " & select_from
        ElseIf _filter = ControlFilter.CF_IS_NULL Then
            Return " " & FdColumnName & " IS NULL"
        ElseIf _filter = ControlFilter.CF_IS_NOT_NULL Then
            Return "NOT " & FdColumnName & " IS NULL"
        End If
        ' CF_NONE with no scattered text yields an empty condition.
        Return String.Empty
    End Function
    Public Overrides Sub FdClear()
        txtFrom.Text = String.Empty
        txtTo.Text = String.Empty
        txtScattered.Text = String.Empty
        FdUpdateUI(Me)
    End Sub

#Region "ApriCalcolatrice"
    Private Sub txtFrom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrom.Click
        ' The on-screen calculator and keyboard open only when the linked control enables touch
        ' input.
        If FdLinkedSearchControl.FdShowTouchKeyboardOnSearchFields = False Then Exit Sub
        FdSearchTouchScreenClass.ApriCalcolatrice(Me.txtFrom, Me.lblDescription.Text & " - " & Me.lblFrom.Text, Me.txtFrom.Text, 0)
    End Sub

    Private Sub txtTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTo.Click
        If FdLinkedSearchControl.FdShowTouchKeyboardOnSearchFields = False Then Exit Sub
        FdSearchTouchScreenClass.ApriCalcolatrice(Me.txtTo, Me.lblDescription.Text & " - " & Me.lblTo.Text, Me.txtTo.Text, 0)
    End Sub

    Private Sub txtScattered_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScattered.Click
        If FdLinkedSearchControl.FdShowTouchKeyboardOnSearchFields = False Then Exit Sub
        FdSearchTouchScreenClass.ApriTastiera(Me.txtScattered, Me.txtScattered.Text, Me.lblDescription.Text & " - " & Me.lblScattered.Text)
    End Sub
#End Region

    ''' <summary>
    ''' Restores a saved entry of the form "Text##From##To##Scattered". For example,
    ''' "Price##10##20##" gives From 10, To 20 and an empty scattered list.
    ''' </summary>
    Friend Overrides Sub AttualizzaSuggerimenti(ByVal testo As String)
        FdValoriDaSuggerire = Split(testo, "##")
        Try
            ' ReDim Preserve always leaves four elements. It pads a short entry with Nothing and
            ' drops any extra parts, so an older or shorter entry still loads.
            ReDim Preserve FdValoriDaSuggerire(3)
            Me.Text = FdValoriDaSuggerire(0)
            If FdValoriDaSuggerire.Length = 4 Then
                ' Setting the boxes raises their TextChanged handlers, so linked controls are
                ' cleared and the entry is stored again.
                txtFrom.Text = FdValoriDaSuggerire(1)
                txtTo.Text = FdValoriDaSuggerire(2)
                txtScattered.Text = FdValoriDaSuggerire(3)
            End If
            If txtFrom.Text <> "" Then FdUpdateUI(txtFrom)
            If txtTo.Text <> "" Then FdUpdateUI(txtTo)
            If txtScattered.Text <> "" Then FdUpdateUI(txtScattered)

            MemorizzaSuggerimenti()
        Catch e As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds the string that AttualizzaSuggerimenti reads back. When contents must not be saved,
    ''' only Me.Text is kept, with no "##" separators.
    ''' </summary>
    Friend Overrides Sub MemorizzaSuggerimenti()
        FdTestoDaSalvareInXML = Me.Text
        If FdDontSaveSearchFieldContents Then Exit Sub
        FdTestoDaSalvareInXML = FdTestoDaSalvareInXML & "##"
        FdTestoDaSalvareInXML = FdTestoDaSalvareInXML & txtFrom.Text & "##"
        FdTestoDaSalvareInXML = FdTestoDaSalvareInXML & txtTo.Text & "##"
        FdTestoDaSalvareInXML = FdTestoDaSalvareInXML & txtScattered.Text
    End Sub

    Private Sub lblScattered_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblScattered.MouseHover
        If Me.DesignMode Then Exit Sub

        ' The tooltip is created on the first hover and bound to the label, so later hovers are
        ' handled by the ToolTip itself. It appears after 150 ms and stays for 20 seconds.
        If tooltipScattered Is Nothing Then
            tooltipScattered = New ToolTip()
            tooltipScattered.SetToolTip(lblScattered, Traduci(Me.SetScatteredInstruction))
            tooltipScattered.InitialDelay = 150
            tooltipScattered.AutoPopDelay = 20000
        End If
    End Sub

    Private Sub lblScattered_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblScattered.DoubleClick
        MsgBox_Fatto.AutoSize = True
        MsgBox_Fatto.Information(Me, Me.SetScatteredInstruction)
    End Sub
    ''' <summary>
    ''' Describes the syntax that FdGetSQLFilter parses: space-separated values, with an optional
    ''' leading "!" for "not in".
    ''' </summary>
    Private Function SetScatteredInstruction() As String
        Dim messaggio As String = "Istruzioni per il campo 'Valori sparsi':" & Vellelio.CrLfDoppio
        messaggio = messaggio & "NULL  --> Ricerca righe con valore NULL nel campo" & Vellelio.CrLf
        messaggio = messaggio & "!NULL  --> Ricerca righe con valore diverso da NULL nel campo" & Vellelio.CrLf
        messaggio = messaggio & "xx yy  --> Tutte le righe che hanno valore uguale a xx oppure yy" & Vellelio.CrLf
        messaggio = messaggio & "!xx --> Tutte le righe che hanno valore diverso da xx" & Vellelio.CrLf
        Return messaggio
    End Function

End Class
