' Shows the image already loaded in a picture box and prints it through a parametrized print
' control. Load configures that control and keeps the unscaled image in _currentImage. Every radio
' button change, and the control's before-print event, calls StratchImage. StratchImage either
' draws a rescaled copy of the original to fit the selected printer's paper in the chosen
' orientation, or puts the original back. The picture box is resized to whatever image it shows.
Imports Vellelio.Framework
Imports Vellelio.UI

Partial Public Class StampaPorzioneDiSchermoForm

    Public classeSpecificaPerStampaPorzioneDiSchermoForm As StampaPorzioneDiSchermoFillDatasetClass
    ''' <summary>
    ''' Unscaled source for every rescale, so switching options repeatedly never compounds quality
    ''' loss; it is never disposed here.
    ''' </summary>
    Private _currentImage As Image

    Private Sub StampaPorzioneDiSchermoForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        classeSpecificaPerStampaPorzioneDiSchermoForm = New StampaPorzioneDiSchermoFillDatasetClass
        cntStampeParametrizzateTestataDettaglioControl.FdFormPadre = Me
        cntStampeParametrizzateTestataDettaglioControl.FdSearchControl = Nothing
        cntStampeParametrizzateTestataDettaglioControl.FdInitializationWithoutTotalsAndHeadings(classeSpecificaPerStampaPorzioneDiSchermoForm, False, False, False)
        cntStampeParametrizzateTestataDettaglioControl.chkStampaDitta.Visible = False
        cntStampeParametrizzateTestataDettaglioControl.FdVisualizzatoreInterrompiButtonText = "Chiudi"
        cntStampeParametrizzateTestataDettaglioControl.FdAvvisaSeTestataSenzaDettaglio = True
        ' Captures whatever image the picture box holds at load; if that is Nothing, the
        ' fit-to-page branch fails when it reads _currentImage.Height.
        _currentImage = pcbImmagine.Image
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        FdClose(True)
    End Sub

    Private Sub rdbNormale_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbNormale.CheckedChanged
        StratchImage()
    End Sub

    Private Sub rdbAdattataA4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbAdattataA4.CheckedChanged
        StratchImage()
    End Sub

    Private Sub rdbVerticale_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbVerticale.CheckedChanged
        StratchImage()
    End Sub

    Private Sub rdbOrizzontale_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbOrizzontale.CheckedChanged
        StratchImage()
    End Sub

    Private Sub cntStampeParametrizzateTestataDettaglioControl_FdBeforePrint() Handles cntStampeParametrizzateTestataDettaglioControl.FdBeforePrint
        StratchImage()
        ' Runs after the preview refresh and replaces the key list with a one-element array whose
        ' single entry has default values.
        cntStampeParametrizzateTestataDettaglioControl.FdElencoChiavi = New StampeParametrizzateTestataDettaglioControl.ChiaviSQL(0) {}
    End Sub

    Private Sub StratchImage()
        If rdbAdattataA4.Checked Then
            ' Stirato in base alla dimensione della pagina

            'Determine the dimensions of work area
            Dim printerSettings As New System.Drawing.Printing.PrinterSettings
            ' The paper size comes from the default page settings of the printer chosen in the
            ' spool control, so changing printer changes the scale; PaperSize is measured in
            ' hundredths of an inch.
            printerSettings.PrinterName = cntStampeParametrizzateTestataDettaglioControl.cntSpoolPrintControl.FdPrinterName
            Dim workingAreaWidth, workingAreaHeight As Integer
            If rdbVerticale.Checked Then
                ' Margins are subtracted and landscape swaps the sides: 827 x 1169 paper gives 747
                ' x 1049 upright, or 1069 x 707 landscape.
                workingAreaWidth = printerSettings.DefaultPageSettings.PaperSize.Width - 80
                workingAreaHeight = printerSettings.DefaultPageSettings.PaperSize.Height - 120
            Else
                workingAreaWidth = printerSettings.DefaultPageSettings.PaperSize.Height - 100
                workingAreaHeight = printerSettings.DefaultPageSettings.PaperSize.Width - 120
            End If
            Dim proporzione As Double
            proporzione = CDbl(workingAreaHeight) / CDbl(workingAreaWidth)

            'Decide use of width or height
            Dim newHeight, newWidth As Integer
            ' Compares the image's aspect ratio with the page's. With ratio 1049/747 ≈ 1.404, an
            ' 800 x 600 image is width-limited: width 747, height 747*600/800 = 560.25, stored as
            ' 560.
            If _currentImage.Height > _currentImage.Width * proporzione Then
                newHeight = workingAreaHeight
                newWidth = newHeight * _currentImage.Width / _currentImage.Height
            Else
                newWidth = workingAreaWidth
                newHeight = newWidth * _currentImage.Height / _currentImage.Width
            End If

            Dim nuova As New Bitmap(newWidth, newHeight)
            Dim g As Graphics
            g = Graphics.FromImage(nuova)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(_currentImage, 0, 0, newWidth, newHeight)
            g.Dispose()

            Dim vecchia As Image = pcbImmagine.Image
            pcbImmagine.Image = nuova
            ' Disposes only an earlier scaled bitmap, never the original.
            If vecchia IsNot Nothing AndAlso vecchia IsNot _currentImage Then vecchia.Dispose()
            pcbImmagine.Width = nuova.Width
            pcbImmagine.Height = nuova.Height
        Else
            ' Visualizzazione normale
            If Not _currentImage Is Nothing Then
                ' Restores the original and disposes any scaled copy still being shown.
                Dim vecchia As Image = pcbImmagine.Image
                pcbImmagine.Image = _currentImage
                If vecchia IsNot Nothing AndAlso vecchia IsNot _currentImage Then vecchia.Dispose()
                pcbImmagine.Width = _currentImage.Width
                pcbImmagine.Height = _currentImage.Height
            End If
        End If
    End Sub

End Class
