''' <summary>
''' A dialog that collects export settings (destination folder, file name, decimal point, fast Excel
''' and auto-open options) and is prefilled from the search control's configuration when it loads.
''' OK closes the dialog with an OK result only after the inputs pass validation. The defaults
''' button opens a configuration form and copies its choices back into this dialog. The report
''' button hands the search control to its report form and raises FdReportActivated. FdSearchControl
''' must be assigned before the form loads, because Load reads it without a null check.
''' </summary>
Public Class FdExportForm
  Inherits FdExtensionBaseForm
  Friend FdSearchControl As FdSearchControl

  Public Event FdReportActivated(ByVal sender As Object, ByVal e As EventArgs)

  Private Sub FdExportForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' Hiding the button when there is no report form also keeps btnReport_Click from dereferencing
    ' Nothing.
    If FdSearchControl.FdReportForm Is Nothing Then
      btnReport.Visible = False
    End If
    Dim exportInfo As FdSearchConfiguration.ExportFormat = Me.FdSearchControl.FdConfiguration.ExportInfo
    If exportInfo.IsNull Then
      'carico la directory temp di windows
      Dim strTempPath As String = System.IO.Path.GetTempPath
      ' Example: a temp path of C:\Users\x\AppData\Local\Temp\ gives the root C:\, so C:\Tmp is
      ' tried first, then C:\Temp, and otherwise the TMP variable is used. The root ends in a
      ' backslash, so plain concatenation forms a valid path.
      strTempPath = System.IO.Path.GetPathRoot(strTempPath)
      If System.IO.Directory.Exists(strTempPath & "Tmp") Then
        txtPath.Text = strTempPath & "Tmp"
      ElseIf System.IO.Directory.Exists(strTempPath & "Temp") Then
        txtPath.Text = strTempPath & "Temp"
      Else
        txtPath.Text = Environment.GetEnvironmentVariable("TMP")
      End If
    Else
      ' An empty stored path or file name leaves the value already in the text box.
      If Me.FdSearchControl.FdConfiguration.ExportInfo.Path <> "" Then
        txtPath.Text = Me.FdSearchControl.FdConfiguration.ExportInfo.Path
      End If
      If Me.FdSearchControl.FdConfiguration.ExportInfo.FileName <> "" Then
        txtFileName.Text = Me.FdSearchControl.FdConfiguration.ExportInfo.FileName
      End If
      chkLancioApplicazioneAssociata.Checked = Me.FdSearchControl.FdConfiguration.ExportInfo.AutoExecuteLinkedApplication
      chkPuntoDecimale.Checked = Me.FdSearchControl.FdConfiguration.ExportInfo.PointAsDecimal
      ' A false value never clears rdbExcelVeloce, so the radio buttons keep their previous state
      ' in that case.
      If Me.FdSearchControl.FdConfiguration.ExportInfo.Excel2000 Then
        rdbExcelVeloce.Checked = True
      End If
    End If
  End Sub

#Region " Buttons "
  Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
    ' The checks run in order, and the first one that fails shows its message and keeps the dialog
    ' open. Only the folder must exist, and the file itself is not checked.
    If txtFileName.Text = String.Empty Then
      MsgBox_Fatto.Information(Me, Shortcut.Traduci("Non è stato fornito il nome del file"))
    ElseIf txtPath.Text = String.Empty Then
      MsgBox_Fatto.Information(Me, Shortcut.Traduci("Non è stato fornito il path dove salvare il file"))
    ElseIf Not System.IO.Directory.Exists(txtPath.Text) Then
      MsgBox_Fatto.Information(Me, Shortcut.Traduci("Il path indicato non esiste"))
    Else
      DialogResult = System.Windows.Forms.DialogResult.OK
      Close()
    End If
  End Sub
  Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
    DialogResult = Windows.Forms.DialogResult.Cancel
    Close()
  End Sub
  Private Sub btnBrowsePath_Click(sender As Object, e As EventArgs) Handles btnBrowsePath.Click
    ' The browser opens at the current path, and cancelling it leaves the text unchanged.
    fbdMain.SelectedPath = txtPath.Text
    If fbdMain.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
      txtPath.Text = fbdMain.SelectedPath
    End If
  End Sub
  Private Sub chkLancioApplicazioneAssociata_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLancioApplicazioneAssociata.CheckedChanged
    If chkLancioApplicazioneAssociata.Checked Then
      ' The placeholders are filled only when both fields are empty, so a value the user has typed
      ' is never overwritten.
      If txtPath.Text = "" And txtFileName.Text = "" Then
        txtPath.Text = "C:\Temp"
        txtFileName.Text = "Temp"
      End If
    End If
  End Sub
  Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
    ' IsSubclassOf is false for a plain Form instance and true only for derived form types.
    If Not Me.FdSearchControl.FdReportForm.GetType.IsSubclassOf(GetType(Form)) Then
      MsgBox_Fatto.Stop(Me, Shortcut.Traduci("A questo pusante non è stata associata una videata di stampa"), False)
    Else
      ' The search control is assigned before the event is raised, so handlers can use it on the
      ' report form.
      Me.FdSearchControl.FdReportForm.FdSearchObject = Me.FdSearchControl
      RaiseEvent FdReportActivated(Me, New EventArgs)
    End If
  End Sub
  Private Sub rdbCampiVisibili_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbCampiVisibili.CheckedChanged
    If rdbCampiVisibili.Checked Then
      ' Database column ordering is only offered for all fields. This option and the last column
      ' option clear and disable it, while rdbCampiTutti re-enables it without checking it again.
      chkOrdinamentoColonneDaDatabase.Checked = False
      chkOrdinamentoColonneDaDatabase.Enabled = False
    End If
  End Sub
  Private Sub rdbCampiTutti_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbCampiTutti.CheckedChanged
    If rdbCampiTutti.Checked Then
      chkOrdinamentoColonneDaDatabase.Enabled = True
    End If
  End Sub
  Private Sub rdbCampiUltimaColonna_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbCampiUltimaColonna.CheckedChanged
    If rdbCampiUltimaColonna.Checked Then
      chkOrdinamentoColonneDaDatabase.Checked = False
      chkOrdinamentoColonneDaDatabase.Enabled = False
    End If
  End Sub
  Private Sub btnImpostazioniDiDefault_Click(sender As Object, e As EventArgs) Handles btnImpostazioniDiDefault.Click
    'Apertura nuovo form per il salvataggio delle impostazioni nel weblink aziendale
    Dim myForm As New FdExportConfigurationInfoForm
    ' Both forms share the same configuration object.
    myForm.FdConfiguration = FdSearchControl.FdConfiguration
    myForm.ShowDialog(Me)

    'Ricevo le confgurazioni che vengono inserite all'interno delle scelte possibili dell'utente
    txtFileName.Text = myForm.txtFileName.Text
    txtPath.Text = myForm.txtPath.Text
    If myForm.chkExcel2000EPrecedenti.Checked Then
      rdbExcelVeloce.Checked = True
    End If
    chkPuntoDecimale.Checked = myForm.chkImponiIlPunto.Checked
    chkLancioApplicazioneAssociata.Checked = myForm.chkLancioApplicazioneAssociata.Checked

    ' The controls are read before disposal, because reading them afterwards would use disposed
    ' controls.
    myForm.Dispose()
    myForm = Nothing
  End Sub
#End Region
End Class
