' Embeds a WordPad process inside this form and moves rich text in and out of it through the
' clipboard. On load, WordPad is started and its main window is reparented into pnlWordpad and
' maximized there. Then DescrizioneRichText is pasted into its rich edit child. Confirm copies the
' editor contents back into DescrizioneRichText before closing, and closing kills the process.
' Each clipboard transfer is wrapped in ClipboardSave and ClipboardRestore so the user's own RTF
' or text clipboard content survives.
Imports Vellelio.UI
Imports System.Runtime.InteropServices
Imports System.Threading

Public Class RichTextForm
    Inherits FdExtensionBaseForm

    ''' <summary>
    ''' Carries text both ways: the caller's RTF is pasted into WordPad on load, and it is replaced
    ''' by the editor's RTF only when Confirm finds RTF on the clipboard.
    ''' </summary>
    Public DescrizioneRichText As String

    Dim _currentFormWindowState As FormWindowState

    'Variables used to save current clipboard
    Private _clipboardDataFormat As String
    Private _clipboardData As String = ""

    Private _process As System.Diagnostics.Process

#Region " API Wrappers and constants used "

    ' Required constants 
    Const RICH_EDIT_CLASS As String = "RICHEDIT50W"
    Const EDIT_CLASS As String = "Edit"

    Const WM_SYSCOMMAND As Integer = &H112
    Const WM_PASTE As Integer = &H302
    Const WM_COPY As Integer = &H301
    Const WM_SETTEXT As Integer = &HC
    Const WM_KEYDOWN As Integer = &H100

    Const VK_BACK As Integer = &H8

    Const SC_MAXIMIZE As Integer = 61488

    Const EM_SETSEL As Integer = &HB1

    ''' <summary>
    ''' With hWnd2 as 0, the search returns the first child of hWnd1 whose class matches lpsz1.
    ''' </summary>
    Private Declare Function FindWindowEx Lib "user32.dll" Alias "FindWindowExA" (ByVal hWnd1 As IntPtr, ByVal hWnd2 As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpsz1 As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpsz2 As String) As IntPtr

    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto)> _
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Int32, ByVal wParam As Integer, ByVal lParam As String) As IntPtr
    End Function
    <DllImport("user32.dll", SetLastError:=True, CharSet:=CharSet.Auto)> _
    Public Shared Function SetParent(ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr
    End Function
    <DllImport("user32.dll", SetLastError:=True, CharSet:=CharSet.Auto)> _
    Public Shared Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
    End Function

#End Region


    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


#Region "Gestione activate"


    Private Sub RichTextForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ApriWordPad()
    End Sub

    Private Sub VellelioDescrizioniRichTextEditorForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Errors from checking or killing the process are swallowed so that Dispose and clearing
        ' the field still run.
        If Not (_process Is Nothing) Then
            Try
                If Not _process.HasExited Then
                    _process.Kill()
                End If
            Catch ex As Exception

            End Try
            _process.Dispose()
            _process = Nothing
        End If


    End Sub
#End Region

    Private Sub ApriWordPad()


        Dim waitClass As New WaitClass
        waitClass.Show(Me, "Avvio in corso", "Avvio editor di testo in corso...", False, False)
        Try

        ' An existing Process object is reused, and only its start info is set again.
        If _process Is Nothing Then
            _process = New System.Diagnostics.Process()
        End If

        _process.StartInfo.FileName = "wordpad.exe"
        _process.StartInfo.CreateNoWindow = True
        _process.StartInfo.WindowStyle = ProcessWindowStyle.Minimized
        _process.Start()

        ' Waiting for input idle lets the main window exist before MainWindowHandle is reparented.
        _process.WaitForInputIdle()
        SetWordpadMaximazed()
        Thread.Sleep(500)
        Finally
            waitClass.Close()
        End Try

        SpostaDaRichTextBoxInWordPad()

    End Sub

    ''' <summary>
    ''' Maximizing again after each resize keeps WordPad filling the resized panel.
    ''' </summary>
    Private Sub pnlWordPad_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlWordpad.Resize

        If Not (_process Is Nothing) Then
            SetWordpadMaximazed()
        End If

    End Sub

    ''' <summary>
    ''' Reparents WordPad into the panel, maximizes it inside its new parent and retitles it, with
    ''' the panel hidden during these steps.
    ''' </summary>
    Private Sub SetWordpadMaximazed()
        pnlWordpad.Visible = False
        SetParent(_process.MainWindowHandle, pnlWordpad.Handle)
        SendMessage(_process.MainWindowHandle, WM_SYSCOMMAND, SC_MAXIMIZE, SC_MAXIMIZE.ToString)
        SendMessage(_process.MainWindowHandle, WM_SETTEXT, 0, "Inserimento descrizione formattata")
        pnlWordpad.Visible = True
    End Sub

    Private Sub VellelioDescrizioniRichTextEditorForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Not _currentFormWindowState = WindowState Then

        End If

    End Sub

    ''' <summary>
    ''' Riprende il testo dell editor e lo copia nella textBox
    ''' </summary>
    Private Sub SpostaDaWordPadInRichTextBox()

        ClipboardSave()


        Dim wHnd As IntPtr = _process.MainWindowHandle

        ' We will use win32 functions in order to get the text cut up.
        ' Perform the select all.
        Dim rtfwHnd As IntPtr

        rtfwHnd = FindWindowEx(wHnd, 0, RICH_EDIT_CLASS, Nothing)

        ' Selection is set before WM_COPY so the copy covers the chosen range, and the start is
        ' reset to 0 afterwards.
        SendMessage(rtfwHnd, EM_SETSEL, 0, (-1).ToString)

        SendMessage(rtfwHnd, WM_COPY, 0, Nothing)

        SendMessage(rtfwHnd, EM_SETSEL, 0, Nothing)

        Dim Errore As Int32 = 0
        Dim dataObject As IDataObject

        ' Up to 10 clipboard reads are tried. Failures 1 to 9 each sleep 100 ms, and the 10th
        ' exits, so at most 900 ms is waited before giving up.
        Do
            Try
                dataObject = Clipboard.GetDataObject

                If dataObject.GetDataPresent(DataFormats.Rtf) Then
                    DescrizioneRichText = dataObject.GetData(DataFormats.Rtf).ToString.TrimEnd
                End If
                Exit Do
            Catch ex As Exception
                Errore = Errore + 1
                If Errore < 10 Then
                    Thread.Sleep(100)
                Else
                    Exit Do
                End If
            End Try
        Loop
        ' Runs on success and after repeated failures alike, so the user's clipboard is put back
        ' either way.
        ClipboardRestore()


    End Sub

#Region "Clipboard Support"
    Private Sub SpostaDaRichTextBoxInWordPad()

        If _process Is Nothing Then
            Exit Sub
        End If
        ClipboardSave()

        Dim dataObject As New DataObject

        ' For empty text, an empty Text entry is placed on the clipboard so the paste inserts
        ' nothing rather than whatever the user had copied.
        If Not DescrizioneRichText = "" Then
            dataObject.SetData(DataFormats.Rtf, False, DescrizioneRichText)
            Clipboard.SetDataObject(dataObject)
        Else
            dataObject.SetData(DataFormats.Text, "")
            Clipboard.SetDataObject(dataObject)
        End If

        Dim wHnd As IntPtr = _process.MainWindowHandle
        Dim rtfwHnd As IntPtr

        ' Locates WordPad's rich edit child by class name; the paste targets that control, not the
        ' frame window.
        rtfwHnd = FindWindowEx(wHnd, 0, RICH_EDIT_CLASS, Nothing)

        SendMessage(rtfwHnd, EM_SETSEL, 0, (-1).ToString)

        SendMessage(rtfwHnd, WM_PASTE, 0, Nothing)

        SendMessage(rtfwHnd, WM_KEYDOWN, VK_BACK, 0.ToString)

        ClipboardRestore()

    End Sub

    Private Sub ClipboardSave()

        Dim clipboardObject As IDataObject


        clipboardObject = Clipboard.GetDataObject

        ' RTF is preferred over plain text. With neither present, the format is cleared and
        ' ClipboardRestore writes nothing, leaving the transfer data on the clipboard.
        If clipboardObject.GetDataPresent(DataFormats.Rtf) Then
            _clipboardDataFormat = DataFormats.Rtf
            _clipboardData = clipboardObject.GetData(DataFormats.Rtf).ToString.TrimEnd
        ElseIf (clipboardObject.GetDataPresent(DataFormats.Text)) Then
            _clipboardDataFormat = DataFormats.Text
            _clipboardData = clipboardObject.GetData(DataFormats.Text).ToString.TrimEnd
        Else
            _clipboardDataFormat = Nothing
        End If

    End Sub

    Private Sub ClipboardRestore()

        Dim dataObject As New DataObject

        ' Restores only the single format captured by ClipboardSave, with trailing whitespace
        ' already trimmed by TrimEnd.
        If _clipboardDataFormat = DataFormats.Rtf Then
            dataObject.SetData(DataFormats.Rtf, False, _clipboardData)
            Clipboard.SetDataObject(dataObject)
        ElseIf _clipboardDataFormat = DataFormats.Text Then

            dataObject.SetData(DataFormats.Text, False, _clipboardData)
            Clipboard.SetDataObject(dataObject)
        End If

    End Sub
#End Region

    Private Sub btnConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConferma.Click
        ' The editor text must be read before Close, because the Closing handler kills the WordPad
        ' process.
        SpostaDaWordPadInRichTextBox()
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' Closes without reading WordPad, so DescrizioneRichText keeps the value the caller
        ' supplied.
        Me.Close()
    End Sub
End Class
