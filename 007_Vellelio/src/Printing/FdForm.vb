Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Imaging

Namespace Printing
Public MustInherit Class FdForm

#Region "Methods"

    ' ****************************
    ' Stampa la Form in specifico
    ' ****************************

    ' Form from Stampare
    Public Shared Sub PrintForm(ByVal form As Form)

        ' Remembered so focus can go back to whichever form was active before the print.
        Dim previousActiveForm As Form = Form.ActiveForm

        Dim invisibleVisibility As Boolean = False
        ' A hidden form cannot be captured, so it is shown for the capture and hidden again
        ' afterwards.
        If Not form.Visible Then
            invisibleVisibility = True
            form.Visible = True
        End If
        form.Activate()

        ' PrintActiveForm captures whatever window is active. That is why the form has to be
        ' activated first.
        PrintActiveForm()

        If invisibleVisibility Then
            form.Visible = False
        End If
        If previousActiveForm IsNot Nothing Then
            previousActiveForm.Activate()
        End If

    End Sub

    ' Versione "light" di Stampa della Form attiva
    Public Shared Sub PrintActiveForm()

        ' Alt+Print Screen copies the active window to the clipboard as a bitmap. SendWait waits
        ' until the keystroke is processed, so the PrintPage handler can read the image from the
        ' clipboard.
        SendKeys.SendWait("%{PRTSC}")

        Dim printDocument As New PrintDocument

        AddHandler printDocument.PrintPage, AddressOf PrintScreenDocument_PrintPage
        printDocument.DocumentName = "PrintScreen"

        With printDocument.DefaultPageSettings
            .Landscape = True

            ' Integer division halves each margin, so the default 100 hundredths of an inch
            ' becomes 50 and leaves more room for the capture.
            .Margins.Left = .Margins.Left \ 2
            .Margins.Top = .Margins.Top \ 2
            .Margins.Right = .Margins.Right \ 2
            .Margins.Bottom = .Margins.Bottom \ 2
        End With

        Dim printDialog As New PrintDialog
        printDialog.PrinterSettings = printDocument.PrinterSettings
        ' Nothing is printed when the dialog is cancelled. Cleanup below runs either way.
        If printDialog.ShowDialog = DialogResult.OK Then
            printDocument.Print()
        End If

        ' The handler is detached before disposing so the shared method is not left attached to
        ' this document.
        RemoveHandler printDocument.PrintPage, AddressOf PrintScreenDocument_PrintPage
        printDocument.Dispose()
        printDocument = Nothing

        printDialog.Dispose()
        printDialog = Nothing

    End Sub

    Private Shared Sub PrintScreenDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        Dim dataObject As IDataObject = Clipboard.GetDataObject
        Dim imageDocument As Bitmap

        ' If the clipboard holds no bitmap, the page is cancelled rather than printed blank.
        If dataObject.GetDataPresent(DataFormats.Bitmap) Then
            imageDocument = CType(dataObject.GetData(DataFormats.Bitmap), Bitmap)

            Dim rectangleClipped As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, imageDocument.Width, imageDocument.Height)

            ' Se è Più larga ritaglio la larghezza
            If rectangleClipped.Width > e.MarginBounds.Width Then
                ' Scales to fit while keeping the aspect ratio. For example, a 1200x600 image in a
                ' 1000x700 margin area becomes 1000x500; the height check then passes, and
                ' centring shifts it down by (700 - 500) / 2 = 100.
                rectangleClipped.Height = CType(e.MarginBounds.Width * (rectangleClipped.Height / rectangleClipped.Width), Single)
                rectangleClipped.Width = e.MarginBounds.Width
            End If

            ' Se è Più alta ritaglio la altezza
            If rectangleClipped.Height > e.MarginBounds.Height Then
                ' Runs after the width fit, so an image that is still too tall shrinks again,
                ' keeping its ratio.
                rectangleClipped.Width = CType(e.MarginBounds.Height * (rectangleClipped.Width / rectangleClipped.Height), Single)
                rectangleClipped.Height = e.MarginBounds.Height
            End If

            ' Se vi è dello spazio lo centro in orizzontale
            If e.MarginBounds.Width > rectangleClipped.Width Then
                rectangleClipped.X += (e.MarginBounds.Width - rectangleClipped.Width) / 2
            End If

            ' Se vi è dello spazio lo centro in verticale
            If e.MarginBounds.Height > rectangleClipped.Height Then
                rectangleClipped.Y += (e.MarginBounds.Height - rectangleClipped.Height) / 2
            End If

            e.Graphics.DrawImage(imageDocument, rectangleClipped)
            ' The bitmap came from the clipboard for this page only and is released once it has
            ' been drawn.
            imageDocument.Dispose()
        Else
            e.Cancel = True
        End If

        ' The capture always fits on one page.
        e.HasMorePages = False

    End Sub

#End Region

End Class
End Namespace
