' Shows a Crystal report in a viewer form that the caller can abort (DialogResult Abort) or
' continue (OK). The caller sets FdVisualizzazionePersonalizzata before showing the form, because
' OnLoad reads it to choose the bounds, title, TopMost and whether Continua closes the form. The
' zoom is persisted through FdSaveFormData, keyed by a placeholder FdExtensionBaseForm that
' carries this form's name. Visualizza exports the report to a temporary PDF and opens it in an
' external process. Continua, a new export and closing the form each kill that process and delete
' the file.
Imports CrystalDecisions.Shared
Imports System.IO
Imports Vellelio.UI.Common
Imports System.Diagnostics
Imports System.Threading

Public Class Visualizzatore

    Public VisualizzatoreReport As CrystalDecisions.CrystalReports.Engine.ReportClass

    Public FdVisualizzazionePersonalizzata As GestioneSpoolImmediato.FdVisualizzazionePersonalizzataStructure

    Private _originalTopMost As Boolean = False
    ''' <summary>
    ''' Tracks the viewer's ViewZoom events and is what Salva zoom stores. It is 2 until a saved
    ''' value is read.
    ''' </summary>
    Private _currentZoom As Integer = 2
    ''' <summary>
    ''' Exists only to give FdSaveFormData a name and type to look up. It is created in OnLoad and
    ''' disposed by Interrompi or Continua.
    ''' </summary>
    Private _fintaExtensionBaseForm As UI.FdExtensionBaseForm
    ''' <summary>
    ''' The latest external PDF viewer process and its exported file, so the next export or close
    ''' can stop the process and remove the file.
    ''' </summary>
    Private _processoPdf As Process

    Private _pathEFile As String

    Public Sub New(ByVal NomeReport As CrystalDecisions.CrystalReports.Engine.ReportClass, Optional ByVal hideExportButton As Boolean = False, Optional ByVal hideContinuaButton As Boolean = False, Optional hideNavigation As Boolean = True, Optional interrompiButtonText As String = "Interrompi")
        InitializeComponent()
        ' Mono scales (AutoScaleBaseSize) the controls of a minimized form but not its size, which leaves the
        ' right-anchored buttons outside it once maximized: the form starts Normal, OnLoad sets its state.
        WindowState = FormWindowState.Normal

        ' TopMost is forced on while the form opens. The previous value is kept so OnLoad can
        ' restore it when the display is not personalized.
        _originalTopMost = TopMost
        TopMost = True

        VisualizzatoreReport = NomeReport

        Me.btnInterrompi.Text = interrompiButtonText
        If hideExportButton Then
            cntCrystalReportViewer.ShowExportButton = False
        Else
            cntCrystalReportViewer.ShowExportButton = True
        End If

        ' Navigation appears only when hideNavigation is False: the group tree button is shown
        ' while the side tool panel stays closed.
        If Not hideNavigation Then
            Me.cntCrystalReportViewer.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
            Me.cntCrystalReportViewer.ShowGroupTreeButton = True
        End If

        If hideContinuaButton Then
            Me.btnContinua.Visible = False
        End If

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' Custom bounds apply only when both height and width are nonzero. A default structure,
        ' with both at 0, makes the form fill the screen's working area.
        If Not FdVisualizzazionePersonalizzata.height = 0 And Not FdVisualizzazionePersonalizzata.width = 0 Then
            WindowState = FormWindowState.Normal

            Me.Top = FdVisualizzazionePersonalizzata.top
            Me.Left = FdVisualizzazionePersonalizzata.left
            Me.Height = FdVisualizzazionePersonalizzata.height
            Me.Width = FdVisualizzazionePersonalizzata.width
        Else
            ' Mono's maximize is a request to the window manager, which one without it (twm, none) ignores.
            Bounds = Screen.GetWorkingArea(Me)
            WindowState = FormWindowState.Maximized
        End If

        ' An empty formText keeps the title set in the designer.
        If FdVisualizzazionePersonalizzata.formText <> "" Then Text = FdVisualizzazionePersonalizzata.formText

        ' In personalized mode the form shows in the taskbar and takes TopMost from the structure.
        ' When it is topmost, Continua is relabelled and widened by 60 pixels to the left, so its
        ' right edge stays put.
        If FdVisualizzazionePersonalizzata.personalizzata Then
            TopMost = FdVisualizzazionePersonalizzata.topMost
            ShowInTaskbar = True
            If FdVisualizzazionePersonalizzata.topMost Then
                btnContinua.Text = "Togli dal primo piano"
                btnContinua.Left = btnContinua.Left - 60
                btnContinua.Width = btnContinua.Width + 60
                btnContinua.Visible = True
            End If

            Me.FdBringWindowToTop()

        Else
            TopMost = _originalTopMost
            Me.FdBringWindowToTop()
        End If

        ' Must exist before ReadZoomValue, which reads the saved record through it.
        _fintaExtensionBaseForm = New UI.FdExtensionBaseForm
        _fintaExtensionBaseForm.Name = Me.Name
        ReadZoomValue()

    End Sub

    Private Sub btnInterrompi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInterrompi.Click
        If _fintaExtensionBaseForm IsNot Nothing Then
            _fintaExtensionBaseForm.Dispose()
        End If
        _fintaExtensionBaseForm = Nothing

        DialogResult = System.Windows.Forms.DialogResult.Abort
        Close()
    End Sub

    ''' <summary>
    ''' Continua always stops the PDF viewer. In personalized mode the form stays open and only
    ''' drops TopMost, and Salva zoom is disabled because the placeholder form is now gone.
    ''' </summary>
    Private Sub btnContinua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinua.Click
        InterrompiProcessoPdf()
        _fintaExtensionBaseForm.Dispose()
        _fintaExtensionBaseForm = Nothing

        If FdVisualizzazionePersonalizzata.personalizzata Then
            TopMost = False
            btnContinua.Visible = False
            btnSalvaZoom.Enabled = False
        Else
            DialogResult = System.Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub

    Private Sub cntCrystalReportViewer_ViewZoom(ByVal source As System.Object, ByVal e As CrystalDecisions.Windows.Forms.ZoomEventArgs) Handles cntCrystalReportViewer.ViewZoom
        _currentZoom = e.NewZoomFactor
    End Sub

    Private Sub btnSalvaZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvaZoom.Click

        ' The record is keyed by this form's name and the placeholder's type. Its single "Zoom"
        ' entry holds the zoom as text, which ReadZoomValue reads back as Controls(0).
        Dim saveFormData As New UI.FdSaveFormData(Me.Name, _fintaExtensionBaseForm.GetType.FullName, "")
        Dim fdSaveFormDataControlStructure As New UI.FdSaveFormDataControlStructure("Zoom", "Integer", "Visualizzatore", _currentZoom.ToString)
        saveFormData.Controls.Add(fdSaveFormDataControlStructure)
        UI.FdSaveFormData.SaveToDatabase(saveFormData, False)

    End Sub

    Private Sub ReadZoomValue()
        ' Without an initialized configuration no zoom is stored, so the save button is hidden.
        ' Any read failure skips applying the zoom.
        If Configuration.Env.IsInitialized Then
            Try
                Dim saveFormData = UI.FdSaveFormData.ReadFromDatabase(_fintaExtensionBaseForm)
                If Not saveFormData Is Nothing Then
                    _currentZoom = CInt(saveFormData.Controls(0).Data)
                End If
                cntCrystalReportViewer.Zoom(_currentZoom)
            Catch ex As Exception
            End Try
        Else
            btnSalvaZoom.Visible = False
        End If
    End Sub

    Private Sub btnVisualizza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualizza.Click

        InterrompiProcessoPdf()

        ' A Vellelio\Temp folder under the user's application data, created on first use.
        _pathEFile = System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData), "Vellelio\Temp")

        If Not System.IO.Directory.Exists(_pathEFile) Then System.IO.Directory.CreateDirectory(_pathEFile)

        ' Each click exports to a new file named by the current ticks. The previous export and its
        ' viewer are removed first, so _pathEFile only needs to keep the latest one.
        _pathEFile = System.IO.Path.Combine(_pathEFile, Now.Ticks.ToString & ".Pdf")

        ' If a file with this name already exists and cannot be deleted, the export is abandoned
        ' with a warning.
        If System.IO.File.Exists(_pathEFile) Then
            Try
                System.IO.File.Delete(_pathEFile)
            Catch ex As Exception
                MsgBox.Warning(Me, "File in uso", False)
                Exit Sub
            End Try
        End If

        VisualizzatoreReport.ExportToDisk(ExportFormatType.PortableDocFormat, _pathEFile)

        ' A PDF path opens in whatever program the desktop associates with .pdf (xdg-open under Mono).
        _processoPdf = UI.Common.Base.FdShellOpen(_pathEFile)

    End Sub

    ''' <summary>
    ''' Kills the viewer, polls HasExited every 200 ms and waits 200 ms more before deleting the
    ''' PDF. Errors from killing or deleting are ignored.
    ''' </summary>
    Private Sub InterrompiProcessoPdf()
        If Not _processoPdf Is Nothing Then
            Try
                _processoPdf.Kill()
                While Not _processoPdf.HasExited
                    Thread.Sleep(200)
                End While
            Catch ex As Exception
            End Try
            Thread.Sleep(200)
            _processoPdf = Nothing
        End If
        Try
            If System.IO.File.Exists(_pathEFile) Then System.IO.File.Delete(_pathEFile)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Whatever way the form closes, the external viewer and its temporary PDF are removed.
    ''' </summary>
    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        InterrompiProcessoPdf()
        MyBase.OnFormClosed(e)
    End Sub

End Class
