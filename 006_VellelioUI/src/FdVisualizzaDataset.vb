Public Class FdVisualizzaDataset
    Inherits FdExtensionBaseForm

#Region "Membri privati"

    Private Shared dsInterno As DataSet
    ' Dichiaro un membro shared del form che mi permette di reggere la variabile statica che gestisce lo show e 
    ' tutte le chiamate interne
    Private Shared frm As FdVisualizzaDataset
    ''' <summary>
    ''' Set to False at each showing and by Chiudi, to True only by Avanti. It is the value returned by every
    ''' Visualizza overload.
    ''' </summary>
    Private Shared avanti As Boolean = False

#End Region

#Region "Metodi statici"

    ''' <summary>
    ''' The first table whose name matches exactly is shown. If none matches, only a warning is
    ''' shown and no dialog opens.
    ''' </summary>
    Public Shared Function Visualizza(ByVal ds As DataSet, ByVal nomeTabella As String) As Boolean

        Dim i As Integer

        For i = 0 To ds.Tables.Count - 1
            ' Se trovo la tabella con il nome specificato col metodo precedente di visualizzazione
            ' passo i parametri e ritorno True, altrimenti, dopo il ciclo emetto un messaggio
            ' e rilascio il valore di default (false)
            If ds.Tables(i).TableName = nomeTabella Then
                Visualizza(ds, i)
                Return (True)
            End If
        Next

        MsgBox_Fatto.Warning(frm, Shortcut.Traduci("La tabella") & Shortcut.TraApici(nomeTabella, "'", "'", True) & _
                             Shortcut.Traduci("non esiste nel dataset"), False)

        Return (False)

    End Function

    Public Shared Function Visualizza(ByVal ds As DataSet, ByVal tabella As Integer) As Boolean

        If tabella < 0 Or tabella > ds.Tables.Count - 1 Then
            MsgBox_Fatto.Stop(frm, Shortcut.Traduci("Chiamata della videata 'Visualizza tabella' con numero di tabella non valida"), True)
        End If

        dsInterno = ds

        ' Each call builds a new form, so the combo starts empty and is filled once.
        frm = New FdVisualizzaDataset()

        ' Popolo il combo delle tabelle con il dataset ricevuto come parametro
        FillComboNomiTabelle(ds)

        ' Setto il valore del numero di tabella
        frm.txtTabella.FdValue = tabella

        ' Aggiorno il selected item del combo in base al valore
        ' precedentemente impostato per la tabella da visualizzare
        AggiornaSelectedItemDelCombo()

        ' Inserisco nella Datagrid la tabella da visualizzare
        frm.dgrMain.DataSource = ds.Tables(tabella)

        ' This blocks until the dialog closes, so the flag read next holds the button the user
        ' pressed; a close by any other way than Avanti leaves it False.
        avanti = False
        frm.ShowDialog() ' visualizzo il form in modo modale

        Return (avanti)

    End Function

    Public Shared Function Visualizza(ByVal tabella As DataTable) As Boolean

        ' The copy leaves the caller's table untouched, and a DataTable can belong to only one
        ' DataSet, so the original could not be added here.
        Dim dtCopia As DataTable = tabella.Copy
        dsInterno = New DataSet

        dsInterno.Tables.Add(dtCopia)
        Visualizza(dsInterno, 0)

        ' The result comes from the shared flag set by the buttons during the inner call.
        Return (avanti)

    End Function

    Public Shared Sub FillComboNomiTabelle(ByVal ds As DataSet)
        'Evito che la chiamata al metodo possa ripopolare il combo ad ogni modifica di valore
        If frm.cmbNomeTabelle.Items.Count = 0 Then
            Dim i As Integer
            For i = 0 To ds.Tables.Count - 1
                frm.cmbNomeTabelle.Items.Add(ds.Tables(i).TableName)
            Next
        End If
    End Sub

#End Region

#Region "Metodi privati"

    Private Sub VisualizzaTabella()

        ' A combo selection takes priority. With no selection (-1), the number typed in txtTabella
        ' is used instead.
        If cmbNomeTabelle.SelectedIndex > -1 Then
            frm.dgrMain.DataSource = Nothing
            frm.dgrMain.DataSource = dsInterno.Tables(frm.cmbNomeTabelle.SelectedItem.ToString)
            txtQuantiRecord.FdValue = dsInterno.Tables(frm.cmbNomeTabelle.SelectedItem.ToString).Rows.Count
        Else
            If txtTabella.FdValue >= 0 AndAlso txtTabella.FdValue <= dsInterno.Tables.Count - 1 Then
                frm.dgrMain.DataSource = Nothing
                frm.dgrMain.DataSource = dsInterno.Tables(CInt(frm.txtTabella.FdValue))
                txtQuantiRecord.FdValue = dsInterno.Tables(CInt(frm.txtTabella.FdValue)).Rows.Count
            Else
                ' For an out-of-range number the grid is emptied and the row count is set to 0.
                frm.dgrMain.DataSource = Nothing
                MsgBox_Fatto.Information(frm, Shortcut.Traduci("La tabella indicata non esiste nel dataset"))
                txtQuantiRecord.FdValue = 0
            End If
        End If

    End Sub

    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click

        avanti = True
        Close()

    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click

        avanti = False
        Close()

    End Sub

    Private Sub cmbNomeTabelle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNomeTabelle.SelectedIndexChanged

        ' Writing the text does not re-enter this handler, because the box only syncs the combo on
        ' Validating.
        txtTabella.Text = cmbNomeTabelle.SelectedIndex.ToString
        VisualizzaTabella()

    End Sub

    Private Sub txtTabella_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTabella.Validating

        AggiornaSelectedItemDelCombo()

    End Sub

    ' New per gestire la chiamata in fase di creazione della videata e per evitare loop
    Private Shared Sub AggiornaSelectedItemDelCombo()

        ' Non-numeric or out-of-range input clears the combo selection. If the index actually
        ' changes, the handler above writes "-1" into the box and the grid is emptied.
        If IsNumeric(frm.txtTabella.Text) Then
            If CInt(frm.txtTabella.Text) > -1 AndAlso CInt(frm.txtTabella.Text) <= (dsInterno.Tables.Count - 1) Then
                frm.cmbNomeTabelle.SelectedIndex = CInt(frm.txtTabella.Text)
            Else
                frm.cmbNomeTabelle.SelectedIndex = -1
            End If
        Else
            frm.cmbNomeTabelle.SelectedIndex = -1
        End If

    End Sub

    Private Sub btnEsportaTabella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsportaTabella.Click

        If txtTabella.FdValue < 0 OrElse txtTabella.FdValue > dsInterno.Tables.Count - 1 Then
            MsgBox_Fatto.Information(Me, Shortcut.Traduci("La tabella indicata non esiste nel dataset"))
            Return
        End If

        Dim saveDialog1 As New SaveFileDialog
        saveDialog1.InitialDirectory = "C:\Temp"
        saveDialog1.OverwritePrompt = False
        If saveDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Return
        End If

        Dim ConvXls As New ConvertitoreXls()
        ConvXls.ShowExcelTableBorder = True
        ' The table is chosen by the number in txtTabella, not by the combo.
        ConvXls.Convert(dsInterno.Tables(CInt(txtTabella.FdValue)), System.IO.Path.GetDirectoryName(saveDialog1.FileName), _
                        System.IO.Path.GetFileName(saveDialog1.FileName), False)
        ConvXls = Nothing

        MsgBox_Fatto.Information(Me, Shortcut.Traduci("Operazione completata"))

    End Sub

    Private Sub btnEsportaDataset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsportaDataset.Click

        FdEsportaDatasetClass.CreaFileXLSInFormatoXML(dsInterno, "", "", True, Nothing, False, False, True, False, Nothing)

    End Sub

    Private Sub btnAdattaLarghezzaColonne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdattaLarghezzaColonne.Click

        ' With no table selected in the combo the grid is empty and there is nothing to fit.
        If cmbNomeTabelle.SelectedIndex = -1 Then
            Return
        End If

        Dim g As Graphics
        g = dgrMain.CreateGraphics
        Dim lunghezzaMassima As Integer
        ' Creo uno stile datagrid e lo aggiungo nella proprietà 'TableStyles' della datagrid
        ' il datagridtablestyle mi permette di modificare il datagrid a livello di programmazione
        Dim dgridstyle As New DataGridTableStyle
        ' The style only applies to the table whose name matches MappingName, so it is taken from
        ' the combo text.
        dgridstyle.MappingName = cmbNomeTabelle.Text
        dgrMain.TableStyles.Clear()
        ' The grid stays hidden while the columns are resized, so it redraws once at the end.
        dgrMain.Visible = False
        dgrMain.TableStyles.Add(dgridstyle)
        Dim i As Integer
        For i = 0 To dsInterno.Tables(cmbNomeTabelle.Text).Columns.Count - 1
            lunghezzaMassima = CampoPiuLungo(g, dsInterno, cmbNomeTabelle.Text, i)
            dgrMain.TableStyles(0).GridColumnStyles(i).Width = lunghezzaMassima
        Next
        dgrMain.Visible = True
        g.Dispose()
        g = Nothing
        dgridstyle.Dispose()
        dgridstyle = Nothing

    End Sub

    Private Function CampoPiuLungo(ByVal g As Graphics, ByVal ds As DataSet, _
    ByVal nomeTabella As String, ByVal numeroColonna As Integer) As Integer
        Dim rigaCorrente As Integer
        Dim larghezzaMax As Integer = 0
        g = dgrMain.CreateGraphics
        ' One space width is added as padding to the widest cell. For example, a widest cell of
        ' 87.2 px rounds to 88, and a space of 3.4 px rounds to 4, giving a width of 92. A table
        ' with no rows gets only the space width.
        Dim larghezzaSpazio As Integer = Convert.ToInt32(Math.Ceiling(g.MeasureString(" ", dgrMain.Font).Width))
        Dim parziale As Integer
        ' Verifico la larghezza di tutti i campi della colonna passata come parametro
        For rigaCorrente = 0 To ds.Tables(nomeTabella).Rows.Count - 1
            Dim contenuto As String = ds.Tables(nomeTabella).Rows.Item(rigaCorrente).Item(numeroColonna).ToString
            Dim size As SizeF = g.MeasureString(contenuto, dgrMain.Font)
            ' Ricavo la larghezza del singolo campo
            parziale = Convert.ToInt32(Math.Ceiling(size.Width))
            ' Verifico in quale riga è contenuto il campo col contenuto più lungo della colonna e ne ricavo
            ' le proprietà
            If parziale > larghezzaMax Then
                larghezzaMax = parziale
            End If
        Next
        ' Restituisco la lunghezza massima della colonna
        Return larghezzaMax + larghezzaSpazio
    End Function

#End Region

End Class
