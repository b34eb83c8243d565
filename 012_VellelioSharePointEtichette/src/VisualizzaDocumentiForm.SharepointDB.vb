' Shows the attachments of one document in a search grid and lets the user open, add, re-describe
' and delete them. The caller's TabellaAllegati holds the rows, and Load copies it into the
' private dataset _dstQuery that the grid reads. AttachmentsTableFill, run at each FdSearchBegin,
' reloads that copy from TabellaAllegati. Adding, deleting and changing a description each call
' ArchiviazioneClass first, and only when that call returns True do they edit TabellaAllegati and
' re-run the search. Every attachment path is resolved against the folder of NomeFileDocumento,
' kept in _pathSharepoint, and the grid layout is read at Load and written back on close under the
' same keys.
#Region "Option and Import"

Option Explicit On
Imports Vellelio.Configuration
Imports Vellelio.Configuration.Env
Imports Vellelio.MailFax.SharepointWebServiceClass
Imports Vellelio.UI.Common.Base
Imports Vellelio.Utilities
Imports System.ComponentModel
Imports System.IO

#End Region

Partial Public Class VisualizzaDocumentiForm

#Region " Event Handlers "

  ''' <summary>
  ''' Runs on every activation: a fictitious parent gets series and number as its title, any other
  ''' document gets table and folder.
  ''' </summary>
  Private Sub SharepointViewDocumentsSimpleForm_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
    If Tabella = StruttureClass.DocumentoStrutturaEnum.GenericoConPadreFittizio.ToString Then
      Me.Text = _serie & " " & _numero
    Else
      Me.Text = _tabella & " " & _cartella
    End If
  End Sub

  Private Sub SharepointViewDocumentsSimpleForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' Mono widens the designed 1208 pixels by its font's width (AutoScaleBaseSize), past a 1280 screen: the form is
    ' kept within the screen's working area, with its right-anchored Visualizza and Chiudi.
    Dim area As Rectangle = Screen.GetWorkingArea(Me)
    If Width > area.Width Then Bounds = New Rectangle(area.Left, Top, area.Width, Height)
    ' Fictitious-parent documents get no top panel; the same test drives the title and the cleanup
    ' in btnChiudi_Click.
    If Tabella = StruttureClass.DocumentoStrutturaEnum.GenericoConPadreFittizio.ToString() Then
      pnlTop.Visible = False
    End If


    txtDocumento.TabStop = False
    ' Only the name is shown; btnVisualizza_Click rebuilds the full path from this text, so
    ' C:\A\doc.pdf shows as doc.pdf and reopens as C:\A\doc.pdf.
    txtDocumento.Text = Path.GetFileName(_nomeFileDocumento)

    'percorso dove le tabelle sono contenute
    _pathSharepoint = Path.GetDirectoryName(_nomeFileDocumento)


    ' The grid gets no database and reads only the in-memory dataset built below.
    cntSearchDocumenti.FdDatabase = Nothing
    _dstQuery = New DataSet

    ' Must run before FdDataset is assigned, so the dataset already holds the copy of the
    ' attachments table.
    AttachmentsTableInitialize()

    cntSearchDocumenti.FdDataset = _dstQuery
    cntSearchDocumenti.FdTableName = AttachmentsTableName

    cntSearchDocumenti.FdShowAllColumnsAtFirstVisualizationAdaptedInWidthAndHeader = True
    cntSearchDocumenti.FdAllowFieldsSelection = False
    cntSearchDocumenti.FdAllowFindOnStart = False
    cntSearchDocumenti.FdAllowQueryMaxSelection = False
    cntSearchDocumenti.FdAllowHistoryVisualization = False
    cntSearchDocumenti.FdSingleRecordAutoModified = False
    cntSearchDocumenti.FdShowClearFieldsButton = False
    cntSearchDocumenti.FdAddRecordMenuSeparator()
    cntSearchDocumenti.FdAddRecordMenuItem("Modifica descrizione", AddressOf ModificaDescrizione)
    cntSearchDocumenti.FdAddRecordMenuItem("Apri", AddressOf OpenDocument)

    ' Reads the saved grid layout keyed by table name and contesto; VisualizzaDocumentiForm_Closed
    ' writes it back with the same keys.
    cntSearchDocumenti.FdConfiguration = ReadFromDocumentsAndSettings(cntSearchDocumenti.FdTableName, contesto, "", ProfonditaDiLetturaXMLEnum.Sviluppatore, True, False)

    Me.cntSearchDocumenti.Visible = True

    ' The grid is filled through the search, without the extra flags.
    cntSearchDocumenti.FdPerformSearch(False, False)

  End Sub

  Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
    ' Only a fictitious-parent document is removed from the database on Chiudi, identified by
    ' serie and numero.
    If Me._tabella = StruttureClass.DocumentoStrutturaEnum.GenericoConPadreFittizio.ToString Then
      ArchiviazioneClass.CancellaFilePadreFittizioDaDb(Me._dbSystemConnectionString, Env.User.CurrentExecutionEnvironment.Name, _serie, _numero, False, "")
    End If
  End Sub

  Private Sub VisualizzaDocumentiForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
    ' Saves the grid layout under the keys Load reads, so the column setup carries over to the
    ' next opening.
    WriteToDocumentsAndSettings(Me.cntSearchDocumenti, Me.cntSearchDocumenti.FdTableName, contesto, "", False, False)
  End Sub

  Private Sub cntSerchDocumenti_FdSearchBegin(sender As Object, e As EventArgs) Handles cntSearchDocumenti.FdSearchBegin
    ' Rebuilds the grid's copy from TabellaAllegati before each search, so edits made in place by
    ' the add, delete and description handlers show up.
    AttachmentsTableFill()
    Me.cntSearchDocumenti.Refresh()
  End Sub

  Private Sub cntSearchDocumenti_FdDeleteBefore(sender As Object, e As CancelEventArgs) Handles cntSearchDocumenti.FdDeleteBefore

    ' Two confirmations are asked; only two Yes answers reach CancellaAllegato.
    If MsgBox.Question(Me, "Sei sicuro di voler cancellare questo documento allegato?") = Windows.Forms.DialogResult.Yes Then

      If MsgBox.Question(Me, "ATTENZIONE! Rispondendo si il documento allegato sarà cancellato definitivamente" & Shortcut.CrLfDoppio & "Sei proprio sicuro?") = Windows.Forms.DialogResult.Yes Then

        CancellaAllegato(Nothing, Nothing)

      End If

    End If

    'importante non cancellare con il metodo standard della searchcontrol
    e.Cancel = True

  End Sub

  Private Sub cntSearchDocumenti_FdRowDoubleClick(sender As Object, e As UI.FdRowClickEventArgs) Handles cntSearchDocumenti.FdRowDoubleClick

    OpenDocument(Nothing, Nothing)

  End Sub

  Private Sub OpenDocument(sender As Object, e As EventArgs)
    ' Uses the first selected row. When the stored path is rooted, Path.Combine returns it
    ' unchanged, so full paths added by btnAllega_Click and bare names both resolve: a.pdf under
    ' C:\A becomes C:\A\a.pdf.
    If Me.cntSearchDocumenti.FdSelectedRowsCount > 0 Then
      Vellelio.MailFax.SharepointWebServiceClass.OpenDocument(Path.Combine(_pathSharepoint, cntSearchDocumenti.FdSelectedRowAt(0)(ColumnNameArchiviationPath).ToString), False)
    Else
      MsgBox.Warning(Me, "Non è stato selezionato nessun allegato.", False)
    End If
  End Sub

  ''' <summary>
  ''' Loops while the description dialog returns Retry, with pathRipristino and
  ''' descrizioneRipristino carrying the last file and description into the next round. Any other
  ''' result ends the loop, including OK when AllegaDocumento fails.
  ''' </summary>
  Private Sub btnAllega_Click(sender As Object, e As EventArgs) Handles btnAllega.Click
    Dim percorsoArchiviazione As String = ""
    Dim retryCorrente As DialogResult = Windows.Forms.DialogResult.Retry
    Dim pathRipristino As String = ""
    Dim descrizioneRipristino As String = ""

    Do Until retryCorrente <> Windows.Forms.DialogResult.Retry
      Dim ofdAllega As New OpenFileDialog

      With ofdAllega
        .CheckFileExists = True
        .Multiselect = False
        .Title = "Selezionare il file da allegare"
        .FileName = pathRipristino
        ' Cancelling the file dialog leaves at once, before anything is archived.
        If .ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then ofdAllega.Dispose() : Exit Sub
        pathRipristino = ofdAllega.FileName
      End With

      Dim frmDescrizioneAllegato As New DescrizioneAllegatoForm()

      With frmDescrizioneAllegato
        .FdDescrizione = descrizioneRipristino
        .FdNomeFileAllegato = ofdAllega.FileName
        .FdOperazione = DescrizioneAllegatoForm.FdOperazioneEnum.Inserisci
        ' The delete-original check box is shown only when FdCancellaFileOriginale is True.
        .chkCancellaFileOriginale.Visible = _cancellaFileOriginale
        retryCorrente = .ShowDialog(Me)
        descrizioneRipristino = .FdDescrizione
      End With


      Select Case retryCorrente
        Case Windows.Forms.DialogResult.OK
          ' The table is touched only when the archive call returns True.
          If ArchiviazioneClass.AllegaDocumento(_dbSystemConnectionString, Env.User.CurrentExecutionEnvironment.Name, _serie, _numero, pathRipristino, descrizioneRipristino, _utilizzaSharepoint, frmDescrizioneAllegato.chkCancellaFileOriginale.Checked, False, percorsoArchiviazione) Then
            'sostituisco l'eventuale record già presente nella tabelle, qui non serve la documento struttura poichè devo aggiorare direttamente la tabella sulla quale agisce la Search
            Dim trovato As Boolean = False
            Dim i As Integer
            ' Walks backwards so a removal leaves the lower indices still to visit in place: with
            ' rows 0 to 2 and a match at 1, row 0 is checked next. An earlier row with the same
            ' file name gives way to the new one.
            For i = _tabellaAllegati.Rows.Count - 1 To 0 Step -1
              'alternativa modificare il nome ma dovrebbe restare tracci della modifica
              If _tabellaAllegati.Rows(i)(ColumnNameFileName).ToString = Path.GetFileName(ofdAllega.FileName) Then
                trovato = True
                _tabellaAllegati.Rows.Remove(_tabellaAllegati.Rows(i))
              End If
            Next

            Dim dblrRecord As DataRow = _tabellaAllegati.NewRow
            ' Stores the archived copy's path: AllegaDocumento puts it beside the main document,
            ' under its own file name.
            dblrRecord(_tabellaAllegati.Columns(ColumnNameArchiviationPath).ColumnName) = Path.Combine(_pathSharepoint, Path.GetFileName(ofdAllega.FileName))
            dblrRecord(_tabellaAllegati.Columns(ColumnNameFileName).ColumnName) = Path.GetFileName(ofdAllega.FileName)
            dblrRecord(_tabellaAllegati.Columns(ColumnNameDescription).ColumnName) = descrizioneRipristino
            dblrRecord(_tabellaAllegati.Columns(ColumnNameCreationUser).ColumnName) = Env.User.Name
            dblrRecord(_tabellaAllegati.Columns(ColumnNameCreationDate).ColumnName) = Now
            _tabellaAllegati.Rows.Add(dblrRecord)

            ' Re-runs the search so the grid's copy picks up the new row.
            cntSearchDocumenti.FdPerformSearch(False, False)

          End If
        Case Windows.Forms.DialogResult.Retry

        Case Windows.Forms.DialogResult.Cancel

      End Select

      ' Both dialogs are disposed every round, before a retry creates new ones.
      ofdAllega.Dispose()
      ofdAllega = Nothing
      frmDescrizioneAllegato.Dispose()
      frmDescrizioneAllegato = Nothing

    Loop
  End Sub

  ''' <summary>
  ''' Works on the first selected row and is called only from cntSearchDocumenti_FdDeleteBefore,
  ''' after two Yes answers.
  ''' </summary>
  Private Sub CancellaAllegato(sender As Object, e As EventArgs)
    ' Holds the full path of the archived file, resolved as in OpenDocument, and this is what
    ' CancellaFile receives.
    Dim description As String = Path.Combine(_pathSharepoint, cntSearchDocumenti.FdSelectedRowAt(0)(ColumnNameArchiviationPath).ToString)
    Dim percorsoArchiviazione As String = ""

    If ArchiviazioneClass.CancellaFile(_dbSystemConnectionString, Env.User.CurrentExecutionEnvironment.Name, _serie, _numero, description, _utilizzaSharepoint, False, percorsoArchiviazione) Then

      'sostituisco record  nella documento struttura 
      Dim i As Integer
      ' Removes every row with the selected file name, the same key btnAllega_Click replaces by.
      For i = _tabellaAllegati.Rows.Count - 1 To 0 Step -1
        If _tabellaAllegati.Rows(i)(ColumnNameFileName).ToString = cntSearchDocumenti.FdSelectedRowAt(0)(ColumnNameFileName).ToString Then
          _tabellaAllegati.Rows.Remove(_tabellaAllegati.Rows(i))
        End If
      Next


      cntSearchDocumenti.FdPerformSearch(False, False)

    End If
  End Sub

  ''' <summary>
  ''' Reached from the grid's record menu; edits the first selected row's description, looping while
  ''' the dialog returns Retry. Unlike btnAllega_Click, each round starts again from the row's
  ''' stored description, not from the text typed before.
  ''' </summary>
  Private Sub ModificaDescrizione(sender As Object, e As EventArgs)
    Dim retryCorrente As DialogResult = Windows.Forms.DialogResult.Retry
    Dim pathFileName As String

    ' Resolved once before the loop, because the selected row stays the same while the dialog
    ' repeats.
    pathFileName = Path.Combine(Me._pathSharepoint, cntSearchDocumenti.FdSelectedRowAt(0)(ColumnNameArchiviationPath).ToString)

    Dim percorsoArchiviazione As String = ""
    Dim descrizioneRipristino As String = ""

    Do Until retryCorrente <> Windows.Forms.DialogResult.Retry

      Dim frmDescrizioneAllegato As New DescrizioneAllegatoForm()

      With frmDescrizioneAllegato
        .FdDescrizione = cntSearchDocumenti.FdSelectedRowAt(0)(ColumnNameDescription).ToString
        .FdNomeFileAllegato = cntSearchDocumenti.FdSelectedRowAt(0)(ColumnNameFileName).ToString
        .FdOperazione = DescrizioneAllegatoForm.FdOperazioneEnum.Modifica
        retryCorrente = .ShowDialog(Me)
        descrizioneRipristino = .FdDescrizione


        Select Case retryCorrente

          Case Windows.Forms.DialogResult.OK

            ' Only on success are the descriptions of the matching rows changed in TabellaAllegati
            ' and the search re-run.
            If ArchiviazioneClass.ModificaDescrizione(_dbSystemConnectionString, Env.User.CurrentExecutionEnvironment.Name, _serie, _numero, pathFileName, descrizioneRipristino, _utilizzaSharepoint, False, False, percorsoArchiviazione) Then


              Dim i As Integer
              For i = _tabellaAllegati.Rows.Count - 1 To 0 Step -1
                If _tabellaAllegati.Rows(i)(ColumnNameFileName).ToString = cntSearchDocumenti.FdSelectedRowAt(0)(ColumnNameFileName).ToString Then
                  _tabellaAllegati.Rows(i)(ColumnNameDescription) = descrizioneRipristino
                End If
              Next

              Me.cntSearchDocumenti.FdPerformSearch(False, False)

            End If

          Case Windows.Forms.DialogResult.Retry

          Case Windows.Forms.DialogResult.Cancel

        End Select

      End With

      frmDescrizioneAllegato.Dispose()
      frmDescrizioneAllegato = Nothing
    Loop
    
  End Sub

  Private Sub btnVisualizza_Click(sender As Object, e As EventArgs) Handles btnVisualizza.Click
    Vellelio.MailFax.SharepointWebServiceClass.OpenDocument(Path.Combine(_pathSharepoint, txtDocumento.Text), False)
  End Sub

  ''' <summary>
  ''' Builds type, campaign, underscore and contract, so V, X and 12 give VX_12; no form state is
  ''' used.
  ''' </summary>
  Public Function SetSerie(ByVal campagna As String, ByVal tipoV_A As String, ByVal contratto As String) As String
    Return (tipoV_A & campagna & "_" & contratto)
  End Function

  Private Sub AttachmentsTableInitialize()

    ' The grid reads this copy, not TabellaAllegati; Copy keeps the table name, which the Merge in
    ' AttachmentsTableFill matches on.
    _dstQuery.Tables.Add(_tabellaAllegati.Copy)

  End Sub

  Private Sub AttachmentsTableFill()

    ' Clearing first matters: with no primary key Merge appends rows, so without this each search
    ' would duplicate every attachment.
    Me._dstQuery.Tables(0).Clear()

    Me._dstQuery.Merge(_tabellaAllegati)

    cntSearchDocumenti.FdQuerySuDatasetInternoEseguita = True


  End Sub

#End Region

End Class
