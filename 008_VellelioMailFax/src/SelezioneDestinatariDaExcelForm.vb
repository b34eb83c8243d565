Imports System.IO
Imports System.Data.OleDb
Imports Vellelio.UI


''' <summary>
''' Dialog that loads one Excel sheet into cntSearch and lets the user colour rows as To, Cc or Bcc.
''' On confirm, the coloured rows are added to the mail or fax recipient form, as chosen by Mail.
''' </summary>
Public Class SelezioneDestinatariDaExcelForm

#Region "Variabili care arrivano dai parametri o dal form"

  'Indica se è stato scelto un file
  Public statusScelta As Boolean = True

  'Indica se stiamo lavorando con delle Email o con i Fax
  Public Mail As Boolean = True

#End Region

#Region "Dichiarazione delle costanti"
  ''' <summary>
  ''' Gap in pixels between the groups and below their last control.
  ''' </summary>
  Private Const Spazio As Integer = 8
#End Region

#Region "Dichiarazione delle variabili locali (diverse dagli oggetti)"
  Dim _ds As DataSet
  Dim _nomeTabellaExcel As String
#End Region

#Region "Dichiarazione delle funzioni locali"

  Private Sub SelezioneDestinatariDaExcelForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    ' Runs before ImpostaStatoControls, then the file picker opens at once.
    If statusScelta Then
      btnCambiaFoglioExcel.PerformClick()
    End If
    ImpostaStatoControls()
    'Simuliamo il click dell'utente su "btnSfoglia"
    btnSfoglia.PerformClick()
  End Sub

  Private Sub FillListBox(ByVal listBox As ListBox, ByVal elencoFogli() As String)
    Dim i As Integer
    listBox.Items.Clear()
    For i = 0 To elencoFogli.Length - 1
      listBox.Items.Add(elencoFogli(i))
    Next
  End Sub

  Private Sub FillComboIndirizzi()
    Dim i As Integer

    'Combo che contine gli indirizzi Email/Fax
    cmbColonnaIndirizzi.Items.Clear()
    For i = 0 To cntSearch.FdConfiguration.VisibleColumnConfigs.Count - 1
      cmbColonnaIndirizzi.Items.Add(cntSearch.FdConfiguration.VisibleColumnConfigs(i).ColumnName)
    Next
    ' No column is preselected, so btnConferma makes the user choose explicitly.
    cmbColonnaIndirizzi.SelectedIndex = -1

    'Combo che contine il nome o la società
    cmbColonnaNomeOSocieta.Items.Clear()
    For i = 0 To cntSearch.FdConfiguration.VisibleColumnConfigs.Count - 1
      cmbColonnaNomeOSocieta.Items.Add(cntSearch.FdConfiguration.VisibleColumnConfigs(i).ColumnName)
    Next
    cmbColonnaNomeOSocieta.SelectedIndex = -1

  End Sub

  ''' <summary>
  ''' statusScelta True is the file-and-sheet phase; False is the row-marking phase. Each listed
  ''' control is enabled in exactly one of the two.
  ''' </summary>
  Private Sub ImpostaStatoControls()
    btnSfoglia.Enabled = statusScelta
    btnVisualizzaFile.Enabled = statusScelta
    lsbFogli.Enabled = statusScelta
    btnVisualizza.Enabled = statusScelta
   
    btnCambiaFoglioExcel.Enabled = Not statusScelta
    cmbColonnaIndirizzi.Enabled = Not statusScelta
    btnTo.Enabled = Not statusScelta
    btnCc.Enabled = Not statusScelta
    btnBcc.Enabled = Not statusScelta
    btnNessuno.Enabled = Not statusScelta
    btnConferma.Enabled = Not statusScelta

    If Not Me.Mail Then
      Me.lblColonnaIndirizziEmail.Text = "Colonna numeri FAX"
      btnCc.Visible = False
      btnBcc.Visible = False
      lblLegendaColoreCc.Visible = False
      lblLegendaColoreBcc.Visible = False
      btnTo.Text = "Imposta destinatari"

      ' In fax mode btnNessuno and the white legend move into the hidden Cc slot, and the group
      ' shrinks to btnCc.Bottom + Spazio = 52 + 23 + 8 = 83. These lines read only designer
      ' positions, so repeated calls give the same layout.
      btnNessuno.Top = btnCc.Top
      lblLegendaColoreBianco.Top = lblLegendaColoreCc.Top
      grbImpostazioneTipoDestinatari.Height = btnCc.Bottom + Spazio
    Else
      lblColonnaNomeOSocieta.Visible = False
      cmbColonnaNomeOSocieta.Visible = False

      ' Mail mode hides the name column, so the group ends under the address combo: 212 + 21 + 8 =
      ' 241.
      grbImpostazionFoglioExcel.Height = cmbColonnaIndirizzi.Bottom + Spazio
    End If
    ' The recipient group sits two gaps below: 241 + 16 = 257 in mail mode, 296 + 16 = 312 in fax
    ' mode.
    grbImpostazioneTipoDestinatari.Top = grbImpostazionFoglioExcel.Bottom + Spazio * 2
  End Sub

#End Region

#Region "Codici associati agli oggetti del form"

  ''' <summary>
  ''' Al click del bottone Annulla il form si chiude
  ''' </summary>
  Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
    If EsisteAlmenoUnaRigaColorata() Then
      If MsgBox.Question(Me, "Nessun indirizzo verrà aggiunto nell'elenco dei destinatari." & Shortcut.CrLfDoppio & "Sei sicuro di voler uscire?", MsgBox.QuestionBoxDefaultButton.No) = DialogResult.No Then
        ' None keeps the dialog open when the user declines to leave.
        Me.DialogResult = Windows.Forms.DialogResult.None
        Exit Sub
      End If
    End If
    Me.DialogResult = Windows.Forms.DialogResult.OK
  End Sub

  ''' <summary>
  ''' Al click del bottone Conferma il form controlla che siano stati selezionati o 
  ''' la colonna degli indirizzi email o la colonna dei numeri di fax, 
  ''' si ciclano le righe e si formattano per bene gli indirizzi 
  ''' </summary>
  Private Sub btnConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConferma.Click
    ' The column checks run only when some row is coloured. With none, the loops below add nothing
    ' and the dialog closes with OK.
    If EsisteAlmenoUnaRigaColorata() Then
      If Me.Mail Then
        If cmbColonnaIndirizzi.Text = "" Then
          MsgBox.Warning(Me, "Non è stata selezionata la colonna che contiene gli indirizzi email", False)
          cmbColonnaIndirizzi.Focus()
          Exit Sub
        End If
      Else
        If cmbColonnaIndirizzi.Text = "" Then
          MsgBox.Warning(Me, "Non è stata selezionata la colonna che contiene i numeri di fax", False)
          cmbColonnaIndirizzi.Focus()
          Exit Sub
        End If
        If cmbColonnaNomeOSocieta.Text = "" Then
          MsgBox.Warning(Me, "Non è stata selezionata la colonna che contiene i nomi o le società", False)
          cmbColonnaNomeOSocieta.Focus()
          Exit Sub
        End If
      End If
    End If

    ' Three passes add every Bcc row, then every Cc row, then every To row, so recipients arrive
    ' grouped by type rather than in sheet order.
    If Me.Mail Then
      Dim i As Integer
      For i = 0 To cntSearch.FdRowsCount - 1
        ' Colour is the only record of each row's recipient type. Color.Equals also compares
        ' named-colour state, so rows must be painted with the legend label's own BackColor value,
        ' as ColoraRighe does. An ARGB-equal colour built another way would not match. Index i
        ' addresses both the list items and FdRows, so both must keep the same row order.
        If cntSearch.lsvSearchResults.Items(i).BackColor.Equals(lblLegendaColoreBcc.BackColor) Then
          'Elementi di tipo BCC
          frmSelezioneDestinatariMail.AggiungiSoggetto(cntSearch.FdRows(i)(cmbColonnaIndirizzi.Text).ToString, InterfacciaMailFaxClass.TipoDestinatarioEnum.Bcc.ToString)
        End If
      Next
      For i = 0 To cntSearch.FdRowsCount - 1
        If cntSearch.lsvSearchResults.Items(i).BackColor.Equals(lblLegendaColoreCc.BackColor) Then
          'Elementi di tipo CC
          frmSelezioneDestinatariMail.AggiungiSoggetto(cntSearch.FdRows(i)(cmbColonnaIndirizzi.Text).ToString, InterfacciaMailFaxClass.TipoDestinatarioEnum.Cc.ToString)
        End If
      Next
      For i = 0 To cntSearch.FdRowsCount - 1
        If cntSearch.lsvSearchResults.Items(i).BackColor.Equals(lblLegendaColoreTo.BackColor) Then
          'Elementi di tipo TO
          frmSelezioneDestinatariMail.AggiungiSoggetto(cntSearch.FdRows(i)(cmbColonnaIndirizzi.Text).ToString, InterfacciaMailFaxClass.TipoDestinatarioEnum.To.ToString)
        End If
      Next

      'Mi rimetto sulla griglia principale
      frmSelezioneDestinatariMail.cntSearchElencoIndirizzi.FdPerformSearch(False, False)
    Else
      Dim i As Integer
      For i = 0 To cntSearch.FdRowsCount - 1
        If cntSearch.lsvSearchResults.Items(i).BackColor.Equals(lblLegendaColoreTo.BackColor) Then
          'Elementi di tipo TO
          frmSelezioneDestinatariFax.AggiungiSoggetto(cntSearch.FdRows(i)(cmbColonnaNomeOSocieta.Text).ToString, cntSearch.FdRows(i)(cmbColonnaIndirizzi.Text).ToString)
        End If
      Next

      'Mi rimetto sulla griglia principale
      frmSelezioneDestinatariFax.cntSearchElencoIndirizzi.FdPerformSearch(False, False)
    End If

    Me.DialogResult = Windows.Forms.DialogResult.OK
  End Sub

  ''' <summary>
  ''' Apre il file excel associato nella pathString specificata dentro al txtFile
  ''' </summary>
  Private Sub btnVisualizzaFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualizzaFile.Click
    Try
      If txtFile.Text <> "" Then
        Vellelio.UI.Common.Base.FdShellOpen(txtFile.Text)
      End If

    Catch ex As Exception
      MsgBox.Warning(Me, "E'stato rilevato il seguente errore:" & Shortcut.CrLfDoppio & ex.ToString, False)

    End Try
  End Sub

  ''' <summary>
  ''' Apre il foglio Excel associato nella pathString specificata dentro al txtFile
  ''' </summary>
  Private Sub btnVisualizza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualizza.Click
    If lsbFogli.SelectedItems.Count = 0 Then
      MsgBox.Information(Me, "Nessun foglio selezionato")
      Exit Sub
    End If

    ' _ds is replaced inside LeggiFoglioExcel. Clearing it first empties the old set, which the
    ' search control may still hold.
    If Not _ds Is Nothing Then
      _ds.Clear()
    End If
    cntSearch.FdResetToNothing()

    ' Set before LeggiFoglioExcel, which maps its result table to this name.
    _nomeTabellaExcel = lsbFogli.SelectedItem.ToString
    If Not LeggiFoglioExcel(txtFile.Text, _nomeTabellaExcel, _ds) Then
      Exit Sub
    End If
    cntSearch.FdDataset = _ds
    cntSearch.FdTableName = _nomeTabellaExcel
    'Bypassa eventuali rifacimenti della query sul dataset
    cntSearch.FdQuerySuDatasetInterno = FdSearchControl.FdQuerySuDatasetInternoEnum.AltreFonti
    cntSearch.FdQuerySuDatasetInternoEseguita = True
    cntSearch.FdShowAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader = True

    'Leggo la struttura da file XML
    cntSearch.FdConfiguration = Common.Base.ReadFromDocumentsAndSettings("FITTIZIA", _
    "FITTIZIA", "", Common.Base.ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)

    If Not cntSearch.Visible Then
      cntSearch.Visible = True
      cntSearch.FdRefresh(True)
    End If
    cntSearch.FdConfiguration.MaxRecords = -10000
    cntSearch.FdPerformSearch(False, False)

    ' The combos are filled only after the search has built the column configuration they read.
    statusScelta = False
    ImpostaStatoControls()
    FillComboIndirizzi()
  End Sub

  ''' <summary>
  ''' Al click del bottone Sfoglia l'utente seleziona il file excel e il path si memorizza dentro al txtFile
  ''' </summary>
  Private Sub btnSfoglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSfoglia.Click
    If Not _ds Is Nothing Then
      _ds.Clear()
    End If
    Dim dlgInputFile As New OpenFileDialog
    dlgInputFile.Filter = "Foglio di Excel|*.xls"
    If dlgInputFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
      Dim dir As String = dlgInputFile.FileName.Substring(0, dlgInputFile.FileName.LastIndexOf("\"))

      Dim elencoFogli() As String = {}
      If LeggiStrutturaFileExcel(dlgInputFile.FileName, True, elencoFogli) Then
        FillListBox(lsbFogli, elencoFogli)
        txtFile.Text = dlgInputFile.FileName
      Else
        txtFile.Text = ""
        lsbFogli.Items.Clear()
      End If
    Else
      'L'utente vuole annullare l'operazione
      dlgInputFile.Dispose()
      Exit Sub
    End If

    lsbFogli.Enabled = True
    btnVisualizzaFile.Enabled = True

    dlgInputFile.Dispose()
    dlgInputFile = Nothing

    ' The first sheet is selected and shown right away. With no sheets, nothing is shown.
    If lsbFogli.Items.Count > 0 Then
      lsbFogli.SelectedItem = lsbFogli.Items(0)

      'Simuliamo il click dell'utente su "btnVisualizza"
      btnVisualizza.PerformClick()

    End If
  End Sub

  ''' <summary>
  ''' Legge il file Excel e lo trasferisce in un DataSet
  ''' </summary>
  ''' <param name="pathFile">Path del file Excel da leggere </param>
  ''' <param name="foglio">Foglio da leggere </param>
  ''' <param name="ds">Dataset da riempire</param>
  ''' <returns>Ritorna true se legge senza errori</returns>
  Private Function LeggiFoglioExcel(ByVal pathFile As String, ByVal foglio As String, ByRef ds As DataSet) As Boolean
    Try
      ' The path sits inside single quotes in the connection string, so each apostrophe is
      ' doubled.
      pathFile = pathFile.Replace("'", "''")
      ds = New DataSet
      ' IMEX=1 asks Jet to read mixed-type columns as text.
      Dim cn As OleDb.OleDbConnection = New OleDb.OleDbConnection( _
    "provider=Microsoft.Jet.OLEDB.4.0; data source='" & pathFile & " '; " & _
    "Extended Properties=""Excel 8.0; IMEX=1;""")


      ' The sheet name arrives without its "$", so it is appended here: "Foglio1" gives "select *
      ' from [Foglio1$]".
      Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("select * from [" & foglio & "$]", cn)
      ' Maps the result to _nomeTabellaExcel, so the caller must set that field before calling.
      ' The loop below looks the table up by the same name.
      da.TableMappings.Add("Table", _nomeTabellaExcel)
      da.Fill(ds)
      cn.Close()

      For i As Integer = 0 To ds.Tables(_nomeTabellaExcel).Columns.Count - 1
        ' Spaces in headers become underscores, so "Ragione sociale" becomes "Ragione_sociale".
        ' The combo names and the FdRows lookups in btnConferma use these renamed columns.
        ds.Tables(_nomeTabellaExcel).Columns(i).ColumnName = ds.Tables(_nomeTabellaExcel).Columns(i).ToString.Replace(" ", "_")
      Next

    Catch ex As Exception
      MsgBox.Warning(Nothing, "Mancata lettura del file Excel: " & vbNewLine & ex.Message, "Attenzione", False)
      Return False
    End Try
    Return True
  End Function

  ''' <summary>
  ''' Legge il file Excel e valorizza l'array di ritorno con la struttura 
  ''' </summary>
  ''' <param name="pathFile">Path del file Excel da verificare</param>
  ''' <param name="ignoraFogliDiSistema">Se True ignora gli eventuali fogli di sistema</param>
  ''' <param name="elencoFogli">Elenco dei fogli da restituire</param>
  ''' <returns>Ritorna True se legge senza errori</returns>
  Public Shared Function LeggiStrutturaFileExcel(ByVal pathFile As String, ByVal ignoraFogliDiSistema As Boolean, ByRef elencoFogli() As String) As Boolean
    Try
      ' Same apostrophe doubling as in LeggiFoglioExcel.
      pathFile = pathFile.Replace("'", "''")

      ' create a connection to the file
      Dim cn As OleDbConnection = New OleDbConnection( _
            "provider=Microsoft.Jet.OLEDB.4.0; " & _
            "data source='" & pathFile & " '; " & _
            "Extended Properties=Excel 8.0;")

      Dim dt As DataTable = New DataTable
      ' open the connection
      cn.Open()
      dt = cn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, Nothing)
      cn.Close()

      Dim s As String
      For Each dr As DataRow In dt.Rows
        s = dr("TABLE_NAME").ToString
        ' Jet quotes names containing spaces and ends sheet names with "$". This stripping turns
        ' "'Foglio 1$'" into "Foglio 1", which LeggiFoglioExcel turns back into "[Foglio 1$]".
        If s.StartsWith("'") Then
          s = s.Substring(1)
        End If
        If s.EndsWith("'") Then
          s = s.Substring(0, s.Length - 1)
        End If
        If s.EndsWith("$") Then
          s = s.Substring(0, s.Length - 1)
        End If
        dr("TABLE_NAME") = s
      Next

      Dim k As Integer = -1
      ' ReDim to -1 yields an empty array, so a workbook with no usable sheets returns True with
      ' no names.
      ReDim elencoFogli(k)
      For i As Integer = 0 To dt.Rows.Count - 1
        Dim ignoraQuestoFoglio As Boolean = False

        If ignoraFogliDiSistema Then
          ' Names are checked after the quotes and trailing "$" were stripped. A plain sheet such
          ' as "'Foglio 1$'" becomes "Foglio 1" and is kept, while any name still holding "$" or
          ' starting with EXCEL_BUILTIN__ is dropped. With ignoraFogliDiSistema False every entry
          ' is kept.
          If Not (dt.Rows(i)("TABLE_NAME").ToString.IndexOf("$") = -1 AndAlso _
          Not dt.Rows(i)("TABLE_NAME").ToString.ToUpper.StartsWith("EXCEL_BUILTIN__")) Then
            'Ignora questo foglio, in quanto risulta essere di Ssistema,
            'come ad esempio un filtro attivo sulla tabella
            ignoraQuestoFoglio = True
          End If
        End If

        If Not ignoraQuestoFoglio Then
          k += 1
          ReDim Preserve elencoFogli(k)
          elencoFogli(k) = dt.Rows(i)("TABLE_NAME")
        End If
      Next
      Return True

    Catch ex1 As Exception
      MsgBox.Warning(Nothing, "Si è verificato il seguente errore durante la lettura del file Excel: " & Shortcut.CrLf & "(forse il nome è composto anche da caratteri speciali)" & Shortcut.CrLfDoppio & ex1.Message, False)
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Al click del bottone Cambia Foglio Excel fa ripartire l'import 
  ''' </summary>
  Private Sub btnCambiaFoglioExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiaFoglioExcel.Click
    If EsisteAlmenoUnaRigaColorata() Then
      If MsgBox.Question(Me, "Tutte le selezioni fatte andranno perse." & Shortcut.CrLfDoppio & "Sei sicuro di voler proseguire?", MsgBox.QuestionBoxDefaultButton.No) = DialogResult.No Then
        Exit Sub
      End If
    End If

    cntSearch.FdResetToNothing()
    cmbColonnaIndirizzi.Items.Clear()
    cmbColonnaNomeOSocieta.Items.Clear()

    ' Returns to the file-and-sheet phase. The file and the sheet list stay, so another sheet of
    ' the same workbook can be shown.
    statusScelta = True
    ImpostaStatoControls()
  End Sub

  ''' <summary>
  ''' Data la colonna che contiene gli indirizzi Email , si evidenziano in grassetto
  ''' tutte le celle presenti nella griglia, di quella colonna (ed in tutte le altre)
  ''' </summary>
  Private Sub cmbColonnaIndirizzi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbColonnaIndirizzi.SelectedIndexChanged
    Dim i, j As Integer
    For j = 0 To cntSearch.FdConfiguration.VisibleColumnConfigs.Count - 1
      If j = cmbColonnaIndirizzi.SelectedIndex Then
        For i = 0 To cntSearch.FdRowsCount - 1
          cntSearch.lsvSearchResults.Items(i).SubItems(j).Font = New Font(cntSearch.lsvSearchResults.Items(i).SubItems(j).Font, FontStyle.Bold)
        Next
      Else
        For i = 0 To cntSearch.FdRowsCount - 1
          ' Leaves the name column's bold italic in place, so picking the address column does not
          ' erase the other highlight.
          If j <> cmbColonnaNomeOSocieta.SelectedIndex Then
            cntSearch.lsvSearchResults.Items(i).SubItems(j).Font = New Font(cntSearch.lsvSearchResults.Items(i).SubItems(j).Font, FontStyle.Regular)
          End If
        Next
      End If
    Next
  End Sub

  ''' <summary>
  ''' Data la colonna che contiene il nome o la società, si evidenziano in grassetto corsivo
  ''' tutte le celle presenti nella griglia, di quella colonna (ed in tutte le altre)
  ''' </summary>
  Private Sub cmbColonnaNomeOSocieta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbColonnaNomeOSocieta.SelectedIndexChanged
    Dim i, j As Integer
    For j = 0 To cntSearch.FdConfiguration.VisibleColumnConfigs.Count - 1
      If j = cmbColonnaNomeOSocieta.SelectedIndex Then
        For i = 0 To cntSearch.FdRowsCount - 1
          cntSearch.lsvSearchResults.Items(i).SubItems(j).Font = New Font(cntSearch.lsvSearchResults.Items(i).SubItems(j).Font, FontStyle.Bold Or FontStyle.Italic)
        Next
      Else
        For i = 0 To cntSearch.FdRowsCount - 1
          ' Leaves the address column's bold in place for the same reason.
          If j <> cmbColonnaIndirizzi.SelectedIndex Then
            cntSearch.lsvSearchResults.Items(i).SubItems(j).Font = New Font(cntSearch.lsvSearchResults.Items(i).SubItems(j).Font, FontStyle.Regular)
          End If
        Next
      End If
    Next
  End Sub

  ''' <summary>
  ''' Colora di LightGreen tutte le righe 
  ''' </summary>
  Private Sub btnTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTo.Click
    ColoraRighe(lblLegendaColoreTo.BackColor)
  End Sub

  ''' <summary>
  ''' Colora di Giallo tutte le righe 
  ''' </summary>
  Private Sub btnCc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCc.Click
    ColoraRighe(lblLegendaColoreCc.BackColor)
  End Sub

  ''' <summary>
  ''' Colora di SkyBlue tutte le righe 
  ''' </summary>
  Private Sub btnBcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBcc.Click
    ColoraRighe(lblLegendaColoreBcc.BackColor)
  End Sub

  ''' <summary>
  ''' Colora di Bianco tutte le righe 
  ''' </summary>
  Private Sub btnNessuno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNessuno.Click
    ColoraRighe(lblLegendaColoreBianco.BackColor)
  End Sub

  ''' <summary>
  ''' Cicla le righe selezionate e le colora con il colore scelto
  ''' </summary>
  ''' <param name="labelColore">Colore scelto</param>
  Private Sub ColoraRighe(ByVal labelColore As Color)
    cntSearch.lsvSearchResults.BeginUpdate()
    Dim i As Integer
    For i = 0 To cntSearch.FdRowsCount - 1
      ' Only rows for which FdGetSelectedRowAt returns a row are painted, across all visible
      ' columns. Other rows keep their colour.
      Dim dr As DataRow = cntSearch.FdGetSelectedRowAt(i)
      If Not dr Is Nothing Then
        cntSearch.FdCellColor(i, i, 0, cntSearch.FdConfiguration.VisibleColumnConfigs.Count - 1, labelColore, False)
      End If
    Next
    cntSearch.lsvSearchResults.EndUpdate()
    ' The selection is cleared so the next colour button acts on a fresh selection.
    cntSearch.FdUnselectAll()
  End Sub

  ''' <summary>
  ''' Controlla se esiste per lo meno una riga colorata
  ''' </summary>
  ''' <returns>Ritorna True se trova almeno una riga colorata</returns>
  Private Function EsisteAlmenoUnaRigaColorata() As Boolean
    Dim i As Integer
    For i = 0 To cntSearch.FdRowsCount - 1
      ' Only the To, Cc and Bcc colours count. Rows painted white by btnNessuno count as unmarked.
      If cntSearch.lsvSearchResults.Items(i).BackColor.Equals(lblLegendaColoreBcc.BackColor) OrElse _
      cntSearch.lsvSearchResults.Items(i).BackColor.Equals(lblLegendaColoreCc.BackColor) OrElse _
      cntSearch.lsvSearchResults.Items(i).BackColor.Equals(lblLegendaColoreTo.BackColor) Then
        Return True
      End If
    Next
    Return False
  End Function

#End Region


  Private Sub cntSearch_FdColumnHeaderClickAfter(ByVal sender As System.Object, ByVal e As Vellelio.UI.FdColumnHeaderClickEventArgs) Handles cntSearch.FdColumnHeaderClickAfter

  End Sub

  ''' <summary>
  ''' Reapplies both column highlights after every search, since the fonts are set on the current
  ''' list items.
  ''' </summary>
  Private Sub cntSearch_FdSearchEnd(sender As System.Object, e As System.EventArgs) Handles cntSearch.FdSearchEnd
    cmbColonnaIndirizzi_SelectedIndexChanged(Nothing, Nothing)
    cmbColonnaNomeOSocieta_SelectedIndexChanged(Nothing, Nothing)
  End Sub
End Class
