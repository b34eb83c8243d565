' Renders arrays of strings into equally sized bitmaps using the largest font size at which every
' string fits. It also pads or crops bitmaps and sets a notify icon from an image.
' StringaInPictureConverti makes a scratch Graphics if none exists, asks
' StringaInPicturePuntiMinimi for the size, and then hands that size to StringheInPictureConverti.
' The methods share the static graphic, fontCorretto and sizeF fields, so measuring needs graphic
' to exist first. Rendering leaves graphic drawing on the last bitmap it produced.
Namespace Common
    Public Class ImagesClass

        Private Shared bitmap As Bitmap
        Private Shared bitmapVettore() As Bitmap
        Private Shared graphic As Graphics
        Private Shared sizeF As SizeF
        Private Shared fontCorretto As Font
        Private Shared brush As SolidBrush
        ''' <summary>
        ''' Text and background colours used for every bitmap that StringheInPictureConverti draws.
        ''' </summary>
        Public Shared colorFore As Color = Color.Black
        Public Shared colorBackground As Color = Color.White
        ''' <summary>
        ''' Length below which the truncation loop in StringaInPicturePuntiMinimi shows its error
        ''' message.
        ''' </summary>
        Public Shared provaATogliereUltimoCarattereFinoAdUnMinimoDi As Integer = 30
        Public Shared bitmapLunghezzaMassima As Integer = 1000
        Public Shared bitmapAltezzaMassima As Integer = 400

        Public Shared Function StringaInPictureConverti(ByVal testo() As String, ByVal font As Font, ByVal maxPunti As Integer, ByVal minPunti As Integer, ByVal maxPixelWidth As Integer, ByVal maxPixelHeight As Integer) As Bitmap()
            ' The 10 by 10 bitmap only gives MeasureString a Graphics to work on before any real
            ' bitmap exists.
            If graphic Is Nothing Then
                bitmap = New Bitmap(10, 10)
                graphic = Graphics.FromImage(bitmap)
            End If
            Dim punti As Integer = ImagesClass.StringaInPicturePuntiMinimi(testo, font, maxPunti, minPunti, maxPixelWidth, maxPixelHeight)
            Return ImagesClass.StringheInPictureConverti(testo, font, punti, maxPixelWidth, maxPixelHeight)

        End Function

        Public Shared Function StringheInPictureConverti(ByVal testo() As String, ByVal font As Font, ByVal punti As Integer, ByVal larghezzaImmagine As Integer, ByVal altezzaImmagine As Integer) As Bitmap()
            Dim height As Integer
            Dim y As Integer
            ' ReDim makes a fresh array on each call, so arrays returned earlier keep their
            ' bitmaps. An empty input gives an empty array.
            ReDim bitmapVettore(testo.Length - 1)
            fontCorretto = New Font(font.FontFamily, punti, font.Style)
            For i As Integer = 0 To testo.Length - 1
                bitmapVettore(i) = New Bitmap(larghezzaImmagine, altezzaImmagine)
                If graphic IsNot Nothing Then graphic.Dispose()
                graphic = Graphics.FromImage(bitmapVettore(i))
                height = CInt(graphic.MeasureString(testo(i), fontCorretto).Height)
                ' Centres the text vertically and keeps it left-aligned at x = 0. For example, an
                ' image 400 high and a text 37 high give 181.5, which CInt rounds to even, giving
                ' 182.
                y = CInt((altezzaImmagine - height) / 2)
                graphic.Clear(colorBackground)
                If brush IsNot Nothing Then brush.Dispose()
                brush = New SolidBrush(colorFore)
                graphic.DrawString(testo(i), fontCorretto, brush, 0, y)
            Next
            Return bitmapVettore
        End Function

        Public Shared Function StringaInPicturePuntiMinimi(ByRef testo() As String, ByVal font As Font, ByVal maxPunti As Integer, ByVal minPunti As Integer, ByVal maxPixelWidth As Integer, ByVal maxPixelHeight As Integer) As Integer
            ' Counts down one point at a time, so the first size that fits every string is the
            ' largest. For example, with 20 and 8 it tries 20, 19 and so on down to 8. The loop
            ' does not run when maxPunti is below minPunti.
            For punto As Integer = maxPunti To minPunti Step -1
                If MisuraStringheInPixelSeCiStanno(testo, font, punto, maxPixelWidth, maxPixelHeight, False) Then
                    Return punto
                End If
            Next

            ' When no size fits, each string loses its last character at minPunti until it fits.
            ' The caller's array comes back with shortened strings.
            fontCorretto = New Font(font.FontFamily, minPunti, font.Style)
            For i As Integer = 0 To testo.Length - 1
                While True
                    ' misuro la dimensione con un uso un minimo di ridimensionamento della colonna
                    sizeF = graphic.MeasureString(testo(i), fontCorretto)
                    ' se è contenuta esco dando maggiore evidenza a quel che rimane il testo
                    If (sizeF.Height <= maxPixelHeight And sizeF.Width <= maxPixelWidth) = True Then Exit While
                    ' stringa troppo lunga per la maschera; la taglio e richiamo
                    testo(i) = testo(i).Substring(0, testo(i).Length - 1)
                    If testo(i).Length < ImagesClass.provaATogliereUltimoCarattereFinoAdUnMinimoDi Then
                        MsgBox_Fatto.Stop(Nothing, Traduci("Funzione") & TraApici("StringaInPicturePixelMinimi", "'", "'", True) & CrLfDoppio() & Traduci("Conversione di stringa in testo: oggetto grafico non sufficentemente capiente"), True)
                    End If
                End While
            Next
            Return minPunti
        End Function

        Private Shared Function MisuraStringheInPixelSeCiStanno(ByRef testo() As String, ByVal font As Font, ByVal Punti As Integer, ByVal maxPixelWidth As Integer, ByVal maxPixelHeight As Integer, ByVal togliUltimoCarattere As Boolean) As Boolean
            If fontCorretto IsNot Nothing Then fontCorretto.Dispose()
            fontCorretto = New Font(font.FontFamily, Punti, font.Style)
            For i As Integer = 0 To testo.Length - 1
                ' misuro la dimensione con un uso un minimo di ridimensionamento della colonna
                sizeF = graphic.MeasureString(testo(i), fontCorretto)
                ' Returns False at the first string that is too high or too wide. An empty array
                ' counts as fitting.
                If (sizeF.Height > maxPixelHeight Or sizeF.Width > maxPixelWidth) = True Then
                    Return False
                End If
            Next
            Return True
        End Function

        ''' <summary>
        ''' Crops or pads without scaling. For example, an input of 50 by 30 and an output of 80 by
        ''' 20 copy columns 0 to 49 of rows 0 to 19 and fill columns 50 to 79 with
        ''' coloreZoneMancanti.
        ''' </summary>
        Public Shared Function RidimensionaBitmapx(ByVal input As Bitmap, ByVal larghezza As Integer, ByVal altezza As Integer, ByVal coloreZoneMancanti As System.Drawing.Color) As Bitmap

            ' 10000 acts as no limit for any dimension where the input is at least as large as the
            ' output.
            Dim larghezzaImmagineDaCopiare As Integer = 10000, altezzaImmagineDaCopiare As Integer = 10000
            ' se la bitmap in input è più piccola della bitmap in output allora posso copiare fino ai suoi max pixel
            If input.Width < larghezza Then larghezzaImmagineDaCopiare = input.Width
            If input.Height < altezza Then altezzaImmagineDaCopiare = input.Height
            ' creo la bitmap
            Dim inputRidimensionato As Bitmap = New Bitmap(larghezza, altezza)

            ' qualora io abbia una bitmap in input minore la verso in output

            For x As Integer = 0 To larghezza - 1
                For y As Integer = 0 To altezza - 1
                    If (y >= altezzaImmagineDaCopiare Or x >= larghezzaImmagineDaCopiare) Then
                        inputRidimensionato.SetPixel(x, y, coloreZoneMancanti)
                    Else
                        inputRidimensionato.SetPixel(x, y, input.GetPixel(x, y))
                    End If
                Next
            Next
            Return inputRidimensionato
        End Function

        <System.Runtime.InteropServices.DllImport("user32.dll")> _
        Private Shared Function DestroyIcon(ByVal handle As IntPtr) As Boolean
        End Function

        ''' <summary>
        ''' GetHicon creates an unmanaged handle that Icon.FromHandle does not free. The notify icon
        ''' gets a clone, and DestroyIcon then releases the handle.
        ''' </summary>
        Public Shared Sub SetNotifyIconFromImage(ByVal imageSource As System.Drawing.Image, ByRef notifyIcon As System.Windows.Forms.NotifyIcon)
            Dim bm As New System.Drawing.Bitmap(imageSource)
            Dim handleIconImage As IntPtr = bm.GetHicon()
            bm.Dispose()
            Dim iconImage As System.Drawing.Icon = System.Drawing.Icon.FromHandle(handleIconImage)
            notifyIcon.Icon = CType(iconImage.Clone(), System.Drawing.Icon)
            Call ImagesClass.DestroyIcon(iconImage.Handle)
        End Sub

    End Class

End Namespace
