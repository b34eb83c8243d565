' Displays a text trace in a form and lets the user save it to a file, copy it or print it.
' Activation moves the caret to the end of the trace. Printing is paged through a shared character
' offset: BeginPrint resets it, and each PrintPage call draws the remaining text from it and
' advances it. Save and print errors are shown with FdMsgBox.ErrorWarning.
Namespace UI
Friend Class FdLogForm
    Inherits FdForm

#Region "CTR"
    Public Sub New()

        Me.InitializeComponent()

    End Sub
#End Region


#Region "EVENTS"
    Private Sub AdLogOutput_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated can fire while the form is hidden, so the caret is moved only when it is
        ' shown.
        If Not (Me.Visible) Then Exit Sub
        'porto il cursore a fine traccia
        If txtOutput.Text <> String.Empty Then
            ' The empty-text check skips moving the caret when there is no trace.
            txtOutput.SelectionStart = txtOutput.Text.Length
            txtOutput.SelectionLength = 0
        End If
        txtOutput.Focus()
        ' Focus comes first so that ScrollToCaret brings the end of the trace into view.
        txtOutput.ScrollToCaret()
    End Sub
#End Region

#Region "TOOLBAR"
    Private Sub tlbMain_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlbMain.ButtonClick

        If e.Button Is tbbSave Then
            'salvo il file
            If sfdOutput.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Try
                    ' The StreamWriter overwrites any existing file, and Using closes it even when
                    ' Write throws.
                    Using sw As System.IO.StreamWriter = New System.IO.StreamWriter(sfdOutput.FileName)
                        sw.Write(txtOutput.Text)
                    End Using
                Catch ex As Exception When TypeOf ex Is System.IO.IOException OrElse TypeOf ex Is System.UnauthorizedAccessException
                    ' Only I/O and access errors are reported here; any other exception
                    ' propagates.
                    FdMsgBox.ErrorWarning("Errore di salvataggio del file " & sfdOutput.FileName & vbCrLf & ex.Message, False)
                End Try
            End If
        ElseIf e.Button Is tbbCopy Then
            txtOutput.Copy()
        ElseIf e.Button Is tbbPrint Then
            'stampo l'output
            If prdMain.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' Print raises BeginPrint once, then PrintPage for as long as HasMorePages is
                    ' left True.
                    cmpPrintDocument.Print()
                Catch ex As System.ComponentModel.Win32Exception
                    Dim sMsg As String
                    sMsg = "Errore di stampa sulla stampante "
                    sMsg = sMsg & cmpPrintDocument.PrinterSettings.PrinterName & vbCrLf
                    sMsg = sMsg & ex.Message
                    FdMsgBox.ErrorWarning(sMsg, False)
                End Try
            End If
        End If

    End Sub
#End Region

#Region "PRINT"
    ''' <summary>
    ''' Zero-based index in txtOutput.Text of the first character not yet printed.
    ''' </summary>
    Private lCursorPos As Integer

    Private Sub cmpPrintDocument_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles cmpPrintDocument.BeginPrint
        lCursorPos = 0
    End Sub

    Private Sub cmpPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles cmpPrintDocument.PrintPage
        Dim fntPrintFont As Font = txtOutput.Font
        Dim nPageWidth, nPageHeight As Integer
        Dim nLinesPerPage As Integer
        Dim objPage As System.Drawing.Printing.PageSettings = cmpPrintDocument.DefaultPageSettings
        nPageHeight = objPage.PaperSize.Height - objPage.Margins.Top - objPage.Margins.Bottom
        nPageWidth = objPage.PaperSize.Width - objPage.Margins.Left - objPage.Margins.Right
        Dim nMarginLeft As Integer = objPage.Margins.Left
        Dim nMarginTop As Integer = objPage.Margins.Top

        ' The swap keeps the height and width consistent with the landscape orientation.
        If cmpPrintDocument.DefaultPageSettings.Landscape Then
            Dim nTemp As Integer
            nTemp = nPageHeight
            nPageHeight = nPageWidth
            nPageWidth = nTemp
        End If

        nLinesPerPage = CInt(nPageHeight / fntPrintFont.Height)

        Dim layoutRectangle As New RectangleF(nMarginLeft, nMarginTop, nPageWidth, nPageHeight)
        ' LineLimit draws only whole lines, so the character count measured below matches the text
        ' drawn.
        Dim drawFormat As New StringFormat(StringFormatFlags.LineLimit)

        ' Mid is one-based, hence the +1; an offset of 1500 starts the page at character 1501.
        Dim printString As String = Mid(txtOutput.Text, lCursorPos + 1)
        Dim nCharsFit, nLinesFilled As Integer

        e.Graphics.MeasureString(printString, fntPrintFont, New SizeF(nPageWidth, nPageHeight), drawFormat, nCharsFit, nLinesFilled)
        e.Graphics.DrawString(printString, fntPrintFont, Brushes.Black, layoutRectangle, drawFormat)

        ' With 4000 characters and 1500 fitting per page, the offset goes 1500, 3000, 4000, giving
        ' three pages.
        lCursorPos += nCharsFit

        If lCursorPos < txtOutput.Text.Length Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' Resetting the offset here also lets a later print job start from the top.
            lCursorPos = 0
        End If
    End Sub

#End Region

End Class
End Namespace
