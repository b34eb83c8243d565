Imports System.Drawing
Imports System.IO
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' The EAN-128 barcode image (012 prints it on its labels) and the DES helper
''' Encryption64 (008 and 010 decrypt with it).
''' </summary>
Public Class BarcodeAndEncryptionTests

    <Fact>
    Public Sub AnEan128ImageHoldsTheSymbolsOfTheTextWithTheirChecksum()
        ' FNC1, then application identifier 01 and a GTIN: an even run of digits goes in code set C.
        Dim text = "~0108001234567890"
        Dim image = EAN_UCC_128Class.GeneraImmagineBarcode(text, 1, 40)

        Dim expected = {104, 102, 99, 1, 8, 0, 12, 34, 56, 78, 90}
        Dim checksum = expected(0)
        For i = 1 To expected.Length - 1
            checksum += expected(i) * i
        Next
        Assert.Equal(expected.Concat({checksum Mod 103, 106}).ToArray(), EAN_UCC_128Class.vettoreValori)

        Using bitmap As New Bitmap(New MemoryStream(image))
            Dim modules = EAN_UCC_128Class.GeneraStringaBinaria(text)
            Assert.Equal(modules.Length + 19, bitmap.Width)
            Assert.Equal(40, bitmap.Height)
            ' One pixel a module after the 10-pixel margin: black for 1, white for 0.
            Dim drawn = String.Concat(Enumerable.Range(0, modules.Length).Select(Function(x) If(bitmap.GetPixel(10 + x, 20).GetBrightness() < 0.5, "1", "0")))
            Assert.Equal(modules, drawn)
            ' Start B, FNC1 and stop as the Code 128 tables write them.
            Assert.StartsWith("11010010000" & "11110101110", drawn)
            Assert.EndsWith("1100011101011", drawn)
        End Using
    End Sub

    <Fact>
    Public Sub Encryption64RoundTripsATextWithItsKey()
        Dim text = "Password di prova: àèìòù 123"
        Dim encrypted = Encryption64.Encrypt(text, "Chiave01")
        Assert.NotEqual(text, encrypted)
        Assert.Equal(text, Encryption64.Decrypt(encrypted, "Chiave01"))
        Assert.NotEqual(text, Encryption64.Decrypt(encrypted, "Chiave02"))
    End Sub

End Class
