' Checks the mail form before a send and provides two small editing helpers for the body text.
' ControlliComuni first checks the attachments, either as files picked one by one or as rows
' imported from Excel with their addresses. For the Excel rows it asks the user to confirm,
' listing unusable rows through SetAddressesAndAttachementsList. It then requires the server,
' credential, sender, subject and body fields in a fixed order, stopping at the first failure. The
' helpers replace an address placeholder in the text and insert it at the caret.
Partial Public Class CompilazioneMailForm
    Inherits Vellelio.UI.FdExtensionBaseForm

#Region " Automatic generated Controls "
#End Region

    ''' <summary>
    ''' Selects which attachment list ControlliComuni checks.
    ''' </summary>
    Public Enum OrigineAllegatiEnum
        Excel = 0
        [File] = 1
    End Enum

    ''' <summary>
    ''' Returns True only when every check passes. Each failure shows one warning and returns False
    ''' at once, so later fields are not checked. If _statoAllegati matches neither enum value, the
    ''' attachment checks are skipped and only the shared fields are checked.
    ''' </summary>
    Private Function ControlliComuni() As Boolean
        If _statoAllegati = OrigineAllegatiEnum.File Then
            For i As Integer = 0 To lsvAllegati.Items.Count - 1
                ' Column 1 of each row holds the attachment path, and a single missing file
                ' rejects the whole send.
                If Not IO.File.Exists(lsvAllegati.Items(i).SubItems(1).Text.ToString) Then
                    MsgBox.Warning(Me, "L'allegato" & Shortcut.CrLf() & Shortcut.TraApici(lsvAllegati.Items(i).SubItems(1).Text, "'", "'", True) & Shortcut.CrLf() & "non esiste", False)
                    Return False
                End If
            Next i
            ' 'To' is required only for file attachments, because in Excel mode the addresses come
            ' from the imported rows.
            If txtTo.Text = "" Then
                MsgBox.Warning(Me, "Il campo 'To' non può essere vuoto", False)
                txtTo.Focus()
                Return False
            End If

        ElseIf _statoAllegati = OrigineAllegatiEnum.Excel Then

            Dim listaIndiceAllegatiError As Integer()
            listaIndiceAllegatiError = New Integer() {}

            ' Missing files do not stop the check here; their row indexes are collected so the
            ' user can still send to the remaining rows.
            For i As Integer = 0 To lsvAllegatiEDestinatariDaExcel.Items.Count - 1
                If Not IO.File.Exists(lsvAllegatiEDestinatariDaExcel.Items(i).SubItems(1).Text.ToString) Then
                    ' ReDim Preserve grows the array by one element each time: length 2 becomes 3,
                    ' and the new slot, index 2, receives i.
                    ReDim Preserve listaIndiceAllegatiError(listaIndiceAllegatiError.Length)
                    listaIndiceAllegatiError(listaIndiceAllegatiError.Length - 1) = i
                End If
            Next i

            Dim messaggio As String

            ' With no bad rows, only the row count changes the question. An empty imported list
            ' also lands here, in the plural branch, and asks about 0 addresses.
            If listaIndiceAllegatiError.Length = 0 Then

                If lsvAllegatiEDestinatariDaExcel.Items.Count = 1 Then
                    messaggio = "Vuoi inviare l'e-mail all'indirizzo importato da Excel?"
                Else
                    messaggio = "Vuoi inviare l'e-mail ai " & lsvAllegatiEDestinatariDaExcel.Items.Count & " indirizzi importati da Excel?"
                End If

            Else
                Dim listaAllegatiGoodToGo As String
                listaAllegatiGoodToGo = ""
                listaAllegatiGoodToGo = SetAddressesAndAttachementsList(listaIndiceAllegatiError)

                Dim tempAllegatiGoodToGoLenght As Integer


                ' Usable rows are all rows minus the bad ones, e.g. 5 imported rows with 2 missing
                ' files leaves 3 addresses to mail.
                tempAllegatiGoodToGoLenght = lsvAllegatiEDestinatariDaExcel.Items.Count - listaIndiceAllegatiError.Length

                ' When every row is bad there is nothing to confirm, so the user only gets a
                ' warning and the send is refused.
                If tempAllegatiGoodToGoLenght = 0 Then
                    messaggio = "Non è presente nessun allegato valido:" & Shortcut.CrLfDoppio()
                    messaggio = messaggio & listaAllegatiGoodToGo & Shortcut.CrLf()
                    messaggio = messaggio & "Non verrà inviata nessuna e-mail."
                    MsgBox.AutoSize = True
                    MsgBox.Warning(Me, messaggio, False)
                    Return False
                End If

                If listaIndiceAllegatiError.Length = 1 Then
                    messaggio = "E' presente un un allegato non valido:" & Shortcut.CrLfDoppio()
                    messaggio = messaggio & listaAllegatiGoodToGo & Shortcut.CrLf()
                    messaggio = messaggio & "A tale indirizzo non verrà inviata alcuna e-mail." & Shortcut.CrLfDoppio()
                Else
                    messaggio = "Sono presenti " & listaIndiceAllegatiError.Length & " allegati non validi:" & Shortcut.CrLfDoppio()
                    messaggio = messaggio & listaAllegatiGoodToGo & Shortcut.CrLf()
                    messaggio = messaggio & "A tali indirizzi non verrà inviata alcuna e-mail." & Shortcut.CrLfDoppio()
                End If

                If tempAllegatiGoodToGoLenght = 1 Then
                    messaggio = messaggio & "Vuoi inviare la e-mail al restante indirizzo?"
                Else
                    messaggio = messaggio & "Vuoi inviare le e-mail ai restanti " & tempAllegatiGoodToGoLenght.ToString & " indirizzi?"
                End If

            End If

            ' Both branches end at the same Yes/No question, and answering No cancels before the
            ' common fields are checked.
            MsgBox.AutoSize = True
            MsgBox.MessageFlatStyle = FlatStyle.System
            If MsgBox.Question(Me, messaggio) = DialogResult.No Then
                Return False
            End If
        End If

        ' These checks run for either attachment source, in this order, and the first empty box
        ' gets the focus.
        If txtMailServerNome.Text = "" Then
            MsgBox.Warning(Me, "Il campo 'MailServerNome' non può essere vuoto", False)
            txtMailServerNome.Focus()
            Return False
        End If

        If txtMailAutenticazioneTipo.Text = "" Then
            MsgBox.Warning(Me, "Il campo 'MailAutenticazioneTipo' non può essere vuoto", False)
            txtMailAutenticazioneTipo.Focus()
            Return False
        End If

        If txtMailUtente.Text = "" Then
            MsgBox.Warning(Me, "Il campo 'MailUtente' non può essere vuoto", False)
            txtMailUtente.Focus()
            Return False
        End If

        If txtMailPassword.Text = "" Then
            MsgBox.Warning(Me, "Il campo 'MailPassword' non può essere vuoto", False)
            txtMailPassword.Focus()
            Return False
        End If

        If txtMailMittente.Text = "" Then
            MsgBox.Warning(Me, "Il campo 'E-mailMittente' non può essere vuoto", False)
            txtMailMittente.Focus()
            Return False
        End If

        If txtOggetto.Text = "" Then
            MsgBox.Warning(Me, "Il campo 'Oggetto' non può essere vuoto", False)
            txtOggetto.Focus()
            Return False
        End If

        If txtTesto.Text = "" Then
            MsgBox.Warning(Me, "Il campo 'Testo' non può essere vuoto", False)
            txtTesto.Focus()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Builds a two-column text of address and attachment path for the given row indexes, one row
    ''' per line. The address column is as wide as the longest of those addresses or the header,
    ''' plus four spaces: with addresses of 5 and 12 characters the width is max(9, 12) + 4 = 16.
    ''' The headers only set the minimum width and are not added to the result.
    ''' </summary>
    Public Function SetAddressesAndAttachementsList(ByVal elencoIndiceAllegati As Integer()) As String
        Dim lunghezzaColonna As Integer
        Dim varTemp As String
        Dim intestazione1 As String
        Dim intestazione2 As String
        Dim spaziTraColonne As Integer
        Dim listaDestinatarieAllegati As String

        spaziTraColonne = 4
        listaDestinatarieAllegati = ""

        intestazione1 = "INDIRIZZO"
        intestazione2 = "ALLEGATO"

        ' Switches the shared message box to a fixed-width font so the padded columns line up; the
        ' setting stays in place for later messages.
        Dim font As New Drawing.Font("Lucida console", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        MsgBox.DefaultMessageFont = font

        MsgBox.MessageFlatStyle = FlatStyle.System

        lunghezzaColonna = intestazione1.Length
        For i As Integer = 0 To elencoIndiceAllegati.Length - 1
            If lunghezzaColonna < (lsvAllegatiEDestinatariDaExcel.Items(elencoIndiceAllegati(i)).Text.Length) Then
                lunghezzaColonna = lsvAllegatiEDestinatariDaExcel.Items(elencoIndiceAllegati(i)).Text.Length
            End If
        Next i

        lunghezzaColonna = lunghezzaColonna + spaziTraColonne
        intestazione1 = intestazione1.PadRight(lunghezzaColonna)

        For i As Integer = 0 To elencoIndiceAllegati.Length - 1
            varTemp = lsvAllegatiEDestinatariDaExcel.Items(elencoIndiceAllegati(i)).Text
            ' Pads each address with spaces up to the column width, so every path starts in the
            ' same column.
            While varTemp.Length < intestazione1.Length
                varTemp = varTemp & " "
            End While

            listaDestinatarieAllegati = listaDestinatarieAllegati & varTemp & lsvAllegatiEDestinatariDaExcel.Items(elencoIndiceAllegati(i)).SubItems(1).Text & Shortcut.CrLf()
        Next i

        Return listaDestinatarieAllegati

    End Function

    ''' <summary>
    ''' In simple mode the sender address doubles as the login user and is copied whenever the
    ''' sender box is validated.
    ''' </summary>
    Private Sub txtMailMittente_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMailMittente.Validating
        If _simpleMode Then
            txtMailUtente.Text = txtMailMittente.Text
        End If
    End Sub

    ''' <summary>
    ''' Replaces the placeholder in its exact, all-upper and all-lower spellings, while other
    ''' mixed-case spellings are left unchanged.
    ''' </summary>
    Private Function ModificaTesto(ByVal testo As String, ByVal destinatari As String) As String
        testo = testo.Replace(IndirizzoMailGenerico, destinatari)

        testo = testo.Replace(IndirizzoMailGenerico.ToUpper, destinatari)

        testo = testo.Replace(IndirizzoMailGenerico.ToLower, destinatari)

        Return testo
    End Function

    ''' <summary>
    ''' The caret position is saved first because reassigning Text resets the selection, and it is
    ''' then moved to just after the inserted placeholder.
    ''' </summary>
    Private Sub btnInserisciCostante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInserisciCostante.Click
        Dim cursorPosition As Integer = txtTesto.SelectionStart
        txtTesto.Text = txtTesto.Text.Insert(txtTesto.SelectionStart, txtCostanteIndirizzoMail.Text)
        txtTesto.Focus()
        txtTesto.Select(cursorPosition + txtCostanteIndirizzoMail.Text.Length, 0)
    End Sub

End Class
