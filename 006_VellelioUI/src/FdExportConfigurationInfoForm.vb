''' <summary>
''' A dialog for editing the export settings held by the FdSearchConfiguration given through
''' FdConfiguration, which must be set before the form loads because Load and the OK handler use it
''' directly. On load it copies an existing ExportInfo into the controls, or, when
''' ExportInfo.IsNull, only suggests a temporary folder. OK replaces ExportInfo with a new
''' ExportFormat built from the path, file name and three check boxes, then closes with
''' DialogResult.OK. Cancel closes without touching the configuration.
''' </summary>
Public Class FdExportConfigurationInfoForm


#Region "Costructors"
  Public Sub New()
    MyBase.New()

    'Chiamata richiesta da Progettazione Windows Form.
    InitializeComponent()

  End Sub


#End Region

#Region " CFG "
  Private _cfg As FdSearchConfiguration
  <System.ComponentModel.Browsable(False)> _
  Public Property FdConfiguration() As FdSearchConfiguration
    Get
      Return _cfg
    End Get
    Set(ByVal value As FdSearchConfiguration)
      _cfg = value
    End Set
  End Property


#End Region

#Region " Page events "
  Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
    ' The whole ExportInfo is replaced, so every setting comes from the controls as they stand.
    _cfg.ExportInfo = New FdSearchConfiguration.ExportFormat(Me.txtPath.Text, Me.txtFileName.Text, _
                                                chkLancioApplicazioneAssociata.Checked, chkImponiIlPunto.Checked, chkExcel2000EPrecedenti.Checked)

    Me.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub btnBrowsePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePath.Click
    ' Seeds the browser with the typed path so it opens there.
    fbdMain.SelectedPath = txtPath.Text

    If fbdMain.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
      txtPath.Text = fbdMain.SelectedPath
    End If
  End Sub

  Private Sub chkLancioApplicazioneAssociata_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLancioApplicazioneAssociata.CheckedChanged
    If Me.chkLancioApplicazioneAssociata.Checked Then
      ' Defaults are filled only when both fields are empty; if either has text, neither changes.
      If Me.txtPath.Text = "" And Me.txtFileName.Text = "" Then
        Me.txtPath.Text = "C:\Temp"
        Me.txtFileName.Text = "Temp"
      End If

    End If
  End Sub

  Private Sub FdExportConfigurationInfoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    'Impostiamo la directory di esportazione suggerita: la Temp
    If _cfg.ExportInfo.IsNull Then
      Dim strPath As String = System.IO.Path.GetTempPath

      ' With a temp path such as C:\Users\x\AppData\Local\Temp\, the root is C:\, so the
      ' candidates are C:\Tmp, then C:\Temp.
      strPath = System.IO.Path.GetPathRoot(strPath)

      If System.IO.Directory.Exists(strPath & "Tmp") Then
        txtPath.Text = strPath & "Tmp"

      ElseIf System.IO.Directory.Exists(strPath & "Temp") Then
        txtPath.Text = strPath & "Temp"

      Else
        ' Falls back to the TMP variable; the file name stays blank in this branch.
        txtPath.Text = System.Environment.GetEnvironmentVariable("TMP")

      End If


    Else
      txtPath.Text = _cfg.ExportInfo.Path
      txtFileName.Text = _cfg.ExportInfo.FileName
      chkLancioApplicazioneAssociata.Checked = _cfg.ExportInfo.AutoExecuteLinkedApplication
      chkImponiIlPunto.Checked = _cfg.ExportInfo.PointAsDecimal
      chkExcel2000EPrecedenti.Checked = _cfg.ExportInfo.Excel2000

    End If
  End Sub



#End Region

End Class
