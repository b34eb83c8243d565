' Embeds a WordPad process inside a panel of this form so the user can edit a formatted
' description, and previews that description through a Crystal report. Text moves between WordPad
' and txtDescrizioneRichText only through the clipboard: the current clipboard content is saved,
' WordPad's rich edit child is fully selected, text is copied or pasted with window messages, and
' the saved content is put back. The caller sets Descrizione before loading; loading starts
' WordPad and pastes Descrizione into it. Confirming copies the edited text back into Descrizione,
' and closing kills the process and disposes the last preview report.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Crystaldecisions.CrystalReports.Engine
Imports Crystaldecisions.Shared


Imports Vellelio.Framework
Imports VellelioCommerce.DB
Imports Vellelio.Spool

Imports System.Runtime.InteropServices
Imports CrystalDecisions.Windows.Forms
Public Class DescrizioniRichTextForm
    Inherits Vellelio.UI.FdExtensionBaseForm

    ''' <summary>
    ''' Current split orientation toggled by btnInverti_Click; True means pnlCrystal and the
    ''' splitter are docked at the top.
    ''' </summary>
    Private orizzontale As Boolean = True
    ''' <summary>
    ''' Input and output of the form: RTF loaded into WordPad when the form opens, and overwritten
    ''' by btnConferma_Click with the edited RTF, or "" when the editor holds no text.
    ''' </summary>
    Public Descrizione As String

#Region " New "

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        'Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent()
    End Sub

#End Region 'New

#Region " Form Event "

    Private Sub VellelioDescrizioniRichTextEditorForm_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
    ) Handles MyBase.Load
        ' Preview refreshes stay disabled until WordPad has been started and filled, so a printer
        ' change raised during startup does not rebuild the preview.
        ApriWordPad()
        _enableAnteprima = True
    End Sub

    Private Sub VellelioDescrizioniRichTextEditorForm_Closing( _
        ByVal sender As Object, _
        ByVal e As System.ComponentModel.CancelEventArgs _
    ) Handles MyBase.Closing
        ' Kill sits in a Try because the process may exit between the HasExited check and the
        ' call. Clearing the field stops pnlWordPad_Resize from touching a disposed process.
        If Not (_process Is Nothing) Then
            Try
                If Not (_process.HasExited) Then
                    _process.Kill()
                End If
            Catch ex As Exception
            End Try

            _process.Dispose()
            _process = Nothing
        End If
    End Sub

    ''' <summary>
    ''' MyBase.OnLoad raises Load, so the Load handler that starts WordPad has already run when
    ''' these flags are set.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _currentFormWindowState = MyBase.WindowState
        _enableAnteprima = True
        _initialized = True

    End Sub

    Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)
        MyBase.OnClosed(e)
        ' The viewer is detached before the report is disposed, so it never holds a closed
        ' document.
        Dim lastReport As ReportDocument = TryCast(crvAnteprima.ReportSource, ReportDocument)
        If Not (lastReport Is Nothing) Then
            crvAnteprima.ReportSource = Nothing
            lastReport.Close()
            lastReport.Dispose()
        End If
    End Sub

#End Region 'Form Event

#Region " Controls Event "

    Private Sub btnAggiornaAnteprima_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
    ) Handles btnAggiornaAnteprima.Click
        ' WordPad content is copied out first so the preview shows the latest edits rather than
        ' the last synced text.
        SpostaDaWordPadInRichTextBox()
        Anteprima()
    End Sub

    Private Sub btnAggiornaEditor_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
    )
        SpostaDaRichTextBoxInWordPad()
    End Sub

    ''' <summary>
    ''' Builds a one-row dataset holding the description, binds it to a new preview report and shows
    ''' it in crvAnteprima.
    ''' </summary>
    Private Sub Anteprima()

        Dim objDataset As New DescrizioniRichTextAnteprimaDataset

        objDataset.Clear()

        Dim rptReport As CrystalDecisions.CrystalReports.Engine.ReportClass

        Dim objRigaDescrizioneRichTextAnteprima As DescrizioniRichTextAnteprimaDataset.TabellaRow = objDataset.Tabella.NewTabellaRow
        ' An empty box stores "" rather than the RTF header that Rtf returns even for no text, the
        ' same rule btnConferma_Click uses.
        If txtDescrizioneRichText.Text = "" Then
            objRigaDescrizioneRichTextAnteprima.Descrizione = txtDescrizioneRichText.Text
        Else
            objRigaDescrizioneRichTextAnteprima.Descrizione = txtDescrizioneRichText.Rtf
        End If

        objDataset.Tabella.Rows.Add(objRigaDescrizioneRichTextAnteprima)

        rptReport = New DescrizioniRichTextAnteprimaReport

        ' The printer picked in cntSpoolPrint becomes the default only while the report is set up
        ' and refreshed. Finally restores the previous default even when the report throws.
        Dim old As String = Vellelio.Spool.FunzioniSharedClass.GetPrinterDefault(True)
        Vellelio.Spool.FunzioniSharedClass.SetPrinterDefault(cntSpoolPrint.FdPrinterName, True)
        Try
            rptReport.PrintOptions.PrinterName = cntSpoolPrint.FdPrinterName
            rptReport.SetDataSource(objDataset)
            rptReport.Refresh()
        Finally
            Vellelio.Spool.FunzioniSharedClass.SetPrinterDefault(old, True)
        End Try

        ' The new report is assigned before the old one is closed and disposed, so the viewer
        ' never points at a disposed document.
        Dim oldReport As ReportDocument = TryCast(crvAnteprima.ReportSource, ReportDocument)
        crvAnteprima.ReportSource = rptReport
        If Not (oldReport Is Nothing) Then
            oldReport.Close()
            oldReport.Dispose()
        End If
    End Sub

    Private Sub cntSpoolPrint_FdPrinterNameChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cntSpoolPrint.FdPrinterNameChanged
        ' PerformClick goes through the button handler, so a printer change also pulls the latest
        ' text out of WordPad before previewing.
        If _enableAnteprima Then
            btnAggiornaAnteprima.PerformClick()
        End If
    End Sub

    Private Sub crvAnteprima_ViewZoom(ByVal source As Object, ByVal e As CrystalDecisions.Windows.Forms.ZoomEventArgs) Handles crvAnteprima.ViewZoom
        ' The zoom chosen in the viewer, starting at 100, is remembered here and reapplied on
        ' every paint, so a newly assigned report keeps it.
        _zoomFactor = e.NewZoomFactor
    End Sub

    Private Sub crvAnteprima_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles crvAnteprima.Paint
        crvAnteprima.Zoom(_zoomFactor)
    End Sub

#End Region 'Controls Event



#Region " Variables "


    Private _refreshOwnerOnRecordChangedIndex As Boolean
    Private _currentFormWindowState As FormWindowState
    Private _initialized As Boolean
    Private _enableAnteprima As Boolean
    Private _wait As New Vellelio.UI.WaitClass
    Private _zoomFactor As Integer = 100


    ''' <summary>
    ''' Format captured by ClipboardSave and read by ClipboardRestore; Nothing when the clipboard
    ''' held neither RTF nor text.
    ''' </summary>
    Private _clipboardDataFormat As String
    Private _clipboardData As String = ""
    Private _process As System.Diagnostics.Process

    ''' <summary>
    ''' Class name FindWindowEx looks for among WordPad's child windows to reach its rich edit
    ''' control.
    ''' </summary>
    Private Const RICH_EDIT_CLASS As String = "RICHEDIT50W"
    Private Const EDIT_CLASS As String = "Edit"

    Private Const WM_SYSCOMMAND As Integer = &H112
    Private Const WM_PASTE As Integer = &H302
    Private Const WM_COPY As Integer = &H301
    Private Const WM_SETTEXT As Integer = &HC
    Private Const WM_KEYDOWN As Integer = &H100
    Private Const VK_BACK As Integer = 8
    Private Const SC_MAXIMIZE As Integer = &HF030
    Private Const EM_SETSEL As Integer = &HB1

    ''' <summary>
    ''' Passing 0 as hWnd2 starts the search at the first child of hWnd1.
    ''' </summary>
    Private Declare Ansi Function FindWindowEx Lib "user32.dll" Alias "FindWindowExA" (ByVal hWnd1 As IntPtr, ByVal hWnd2 As Integer, ByVal lpsz1 As String, ByVal lpsz2 As String) As IntPtr

    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto)> _
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As String) As IntPtr
    End Function

    Public Declare Auto Function SetParent Lib "user32.dll" (ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr
    Public Declare Auto Function SetForegroundWindow Lib "user32.dll" (ByVal hWnd As IntPtr) As Boolean

#End Region 'Variables

#Region " Private Methods "


    ''' <summary>
    ''' Starts WordPad minimized, waits until it accepts input, embeds it in pnlWordpad, then loads
    ''' Descrizione into it. The wait dialog is closed in Finally even when the start fails.
    ''' </summary>
    Private Sub ApriWordPad()
        Dim waiter As New Vellelio.UI.WaitClass
        waiter.Show(Me, "Avvio in corso", "Avvio editor di testo in corso...", False, False)
        Try

        If _process Is Nothing Then
            _process = New Process
        End If

        _process.StartInfo.FileName = "wordpad.exe"
        _process.StartInfo.CreateNoWindow = True
        _process.StartInfo.WindowStyle = ProcessWindowStyle.Minimized
        _process.Start()
        ' Waiting for input idle gives the process a main window, so MainWindowHandle is usable by
        ' the reparenting that follows.
        _process.WaitForInputIdle()

        SetWordpadMaximazed()

        System.Threading.Thread.Sleep(500)
        Finally
            waiter.Close()
        End Try

        ' The rich text box is the staging buffer in both directions: Descrizione enters it as RTF
        ' and is then pasted into WordPad.
        txtDescrizioneRichText.Rtf = Descrizione
        SpostaDaRichTextBoxInWordPad()
    End Sub

    Private Sub pnlWordPad_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlWordpad.Resize
        ' Resize can fire before WordPad is started or after it is disposed on closing, hence the
        ' check.
        If Not (_process Is Nothing) Then
            SetWordpadMaximazed()
        End If
    End Sub

    ''' <summary>
    ''' Reparents WordPad's main window into pnlWordpad, maximizes it inside the panel and sets its
    ''' title. It runs again on every panel resize, so the window keeps filling the panel.
    ''' </summary>
    Private Sub SetWordpadMaximazed()
        pnlWordpad.Visible = False
        SetParent(_process.MainWindowHandle, pnlWordpad.Handle)
        SendMessage(_process.MainWindowHandle, WM_SYSCOMMAND, SC_MAXIMIZE, SC_MAXIMIZE.ToString)
        SendMessage(_process.MainWindowHandle, WM_SETTEXT, 0, "Inserimento descrizione formattata")
        pnlWordpad.Visible = True
    End Sub

    Private Sub VellelioDescrizioniRichTextEditorForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Not (_currentFormWindowState = Me.WindowState) Then
        End If

    End Sub

    ''' <summary>
    ''' Selects all in the rich edit control, sends WM_COPY, collapses the selection, then reads the
    ''' RTF from the clipboard into the box.
    ''' </summary>
    Private Sub SpostaDaWordPadInRichTextBox()

        ClipboardSave()

        Dim hWndWordpad As IntPtr
        hWndWordpad = _process.MainWindowHandle

        Dim hWndRichEdit As IntPtr
        hWndRichEdit = FindWindowEx(hWndWordpad, 0, RICH_EDIT_CLASS, vbNullString)

        SendMessage(hWndRichEdit, EM_SETSEL, 0, (-1).ToString)
        SendMessage(hWndRichEdit, WM_COPY, 0, Nothing)
        SendMessage(hWndRichEdit, EM_SETSEL, 0, Nothing)

        ' Clipboard access throws while another process holds it. The loop retries up to 10
        ' attempts with 100 ms pauses, about 900 ms in all. After that it gives up and leaves the
        ' box unchanged.
        Dim waitCount As Integer = 0

        Do
            Try

                Dim iData As IDataObject = Clipboard.GetDataObject

                ' Only RTF is taken; when none is present the box keeps its previous content.
                If iData.GetDataPresent(DataFormats.Rtf) Then
                    txtDescrizioneRichText.Rtf = iData.GetData(DataFormats.Rtf).ToString.TrimEnd
                End If

                Exit Do

            Catch ex As Exception
                waitCount += 1
                If waitCount < 10 Then
                    System.Threading.Thread.Sleep(100)
                Else
                    Exit Do
                End If
            End Try
        Loop

        ClipboardRestore()

    End Sub

    ''' <summary>
    ''' Replaces all of WordPad's text with the box content: select all, paste from the clipboard,
    ''' then a Backspace keydown. It does nothing until the process exists.
    ''' </summary>
    Private Sub SpostaDaRichTextBoxInWordPad()

        If Not (_process Is Nothing) Then
            ClipboardSave()

            Dim da As New System.Windows.Forms.DataObject

            ' With no text, an empty plain-text item is placed on the clipboard, so the paste
            ' replaces WordPad's content with nothing.
            If Not (txtDescrizioneRichText.Text = "") Then
                da.SetData(DataFormats.Rtf, False, txtDescrizioneRichText.Rtf)
                Clipboard.SetDataObject(da)
            Else
                da.SetData(DataFormats.Text, "")
                Clipboard.SetDataObject(da)
            End If

            Dim hWndWordpad As IntPtr
            hWndWordpad = _process.MainWindowHandle

            Dim hWndRichEdit As IntPtr
            hWndRichEdit = FindWindowEx(hWndWordpad, 0, RICH_EDIT_CLASS, vbNullString)

            SendMessage(hWndRichEdit, EM_SETSEL, 0, (-1).ToString)

            SendMessage(hWndRichEdit, WM_PASTE, 0, Nothing)
            SendMessage(hWndRichEdit, WM_KEYDOWN, VK_BACK, (0).ToString)

            ClipboardRestore()
        End If
    End Sub

    ''' <summary>
    ''' Only RTF or plain text is saved. When the clipboard holds neither, nothing is saved and
    ''' nothing is restored.
    ''' </summary>
    Private Sub ClipboardSave()
        ' save clipboard
        Dim iData As IDataObject = Clipboard.GetDataObject
        If iData.GetDataPresent(DataFormats.Rtf) Then
            _clipboardDataFormat = DataFormats.Rtf
            _clipboardData = iData.GetData(DataFormats.Rtf).ToString.TrimEnd
        ElseIf iData.GetDataPresent(DataFormats.Text) Then
            _clipboardDataFormat = DataFormats.Text
            _clipboardData = iData.GetData(DataFormats.Text).ToString.TrimEnd
        Else
            _clipboardDataFormat = Nothing
        End If
    End Sub

    ''' <summary>
    ''' A new DataObject replaces the whole clipboard. Only the one saved format comes back, trimmed
    ''' at the end as ClipboardSave stored it.
    ''' </summary>
    Private Sub ClipboardRestore()
        Dim datao As New System.Windows.Forms.DataObject

        If _clipboardDataFormat = DataFormats.Rtf Then
            datao.SetData(DataFormats.Rtf, False, _clipboardData)
            Clipboard.SetDataObject(datao)
        ElseIf _clipboardDataFormat = DataFormats.Text Then
            datao.SetData(DataFormats.Text, False, _clipboardData)
            Clipboard.SetDataObject(datao)
        End If
    End Sub

#End Region 'Private Methods

    ''' <summary>
    ''' Swaps the preview between top and right docking and gives pnlCrystal half of pnlDestra. For
    ''' example, a width of 801 gives CInt(400.5), which is 400 because CInt rounds halves to even.
    ''' </summary>
    Private Sub btnInverti_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If orizzontale Then
            Splitter1.Dock = DockStyle.Right
            pnlCrystal.Dock = DockStyle.Right
            pnlCrystal.Width = CInt(pnlDestra.Width / 2)
            orizzontale = False
        Else
            Splitter1.Dock = DockStyle.Top
            pnlCrystal.Dock = DockStyle.Top
            pnlCrystal.Height = CInt(pnlDestra.Height / 2)
            orizzontale = True

        End If

    End Sub

    ''' <summary>
    ''' Pulls the current WordPad content into the box first, so Descrizione reflects the edits; an
    ''' editor with no text yields "" rather than an RTF header.
    ''' </summary>
    Private Sub btnConferma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConferma.Click
        SpostaDaWordPadInRichTextBox()
        If txtDescrizioneRichText.Text = "" Then
            Descrizione = ""
        Else
            Descrizione = txtDescrizioneRichText.Rtf
        End If
    End Sub

End Class
