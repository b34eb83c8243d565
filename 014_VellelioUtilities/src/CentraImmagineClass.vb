Imports System.Drawing

''' <summary>
''' Shared helper that crops the non-background area of a picture and centres it on a canvas of
''' the requested size filled with a new colour.
''' </summary>
Public Class CentraImmagineClass
       Private Shared immagineReturn(0) As Bitmap
       Private Shared left As Integer, top As Integer, right As Integer, bottom As Integer
       Private Shared larghezzaPiena As Integer, altezzaPiena As Integer
       Private Shared offsetVerticaleOutput As Integer, offsetOrizzonataleOutput As Integer
       Private Shared pixel As Color

       ''' <summary>
       ''' Each call disposes the bitmap returned by the previous call and hands back the same
       ''' shared array, so callers must finish with a result before calling again. Concurrent
       ''' calls share every field.
       ''' </summary>
       Public Shared Function CentraImmagine(ByVal immagineInput As Bitmap, ByVal coloreBackgroundInput As Color, ByVal coloreBackgroundOutput As Color, ByVal larghezzaOutput As Integer, ByVal altezzaOutput As Integer) As Bitmap()
           Dim t1 As Decimal, t11 As Decimal, t2 As Decimal, t5 As Decimal

           t11 = CDec(Now.Ticks)

           'I'll start a first execution loop (from top to bottom)
           top = 0
           ' Rows are x and columns are y here, hence GetPixel(y, x). If every pixel matches the
           ' background, all four bounds stay 0 and only the single pixel at the origin is
           ' copied.
           For x = 0 To immagineInput.Height - 1
               'I'll start a second execution loop (from left to right)
               For y = 0 To immagineInput.Width - 1
                   'I'll check each pixel against the input background color
                   pixel = immagineInput.GetPixel(y, x)
                   ' Only R, G and B are compared, so pixels that differ just in alpha count as
                   ' background.
                   If pixel.R = coloreBackgroundInput.R And pixel.G = coloreBackgroundInput.G And pixel.B = coloreBackgroundInput.B Then

                   Else
                       top = x
                       ' GoTo leaves both loops at the first differing pixel.
                       GoTo found1
                   End If
               Next
           Next
found1:

           'I'll start a third execution loop (from left to right)
           left = 0
           For y = 0 To immagineInput.Width - 1
               'I'll start a fourth execution loop (from top to bottom)
               For x = 0 To immagineInput.Height - 1
                   'I'll check each pixel against the input background color
                   pixel = immagineInput.GetPixel(y, x)
                   If pixel.R = coloreBackgroundInput.R And pixel.G = coloreBackgroundInput.G And pixel.B = coloreBackgroundInput.B Then

                   Else
                       left = y
                       GoTo found2
                   End If
               Next
           Next
found2:


           'I'll start a fifth execution loop (from bottom to top)
           bottom = 0
           For x = (immagineInput.Height - 1) To 0 Step -1
               'I'll start a sixth execution loop (from left to right)
               For y = 0 To immagineInput.Width - 1
                   'I'll check each pixel against the input background color
                   pixel = immagineInput.GetPixel(y, x)
                   If pixel.R = coloreBackgroundInput.R And pixel.G = coloreBackgroundInput.G And pixel.B = coloreBackgroundInput.B Then

                   Else
                       bottom = x
                       GoTo found12
                   End If
               Next
           Next
found12:

           'I'll start a seventh execution loop (from right to left)
           right = 0
           For y = (immagineInput.Width - 1) To 0 Step -1
               'I'll start an eighth execution loop (from top to bottom)
               For x = 0 To immagineInput.Height - 1
                   'I'll check each pixel against the input background color
                   pixel = immagineInput.GetPixel(y, x)
                   If pixel.R = coloreBackgroundInput.R And pixel.G = coloreBackgroundInput.G And pixel.B = coloreBackgroundInput.B Then

                   Else
                       right = y
                       GoTo found22
                   End If
               Next
           Next
found22:

           t1 = CDec(Now.Ticks) - t11

           t5 = CDec(Now.Ticks)
           If Not immagineReturn(0) Is Nothing Then immagineReturn(0).Dispose()
           immagineReturn(0) = New Bitmap(larghezzaOutput, altezzaOutput)
           For x = 0 To larghezzaOutput - 1
               For y = 0 To altezzaOutput - 1
                   immagineReturn(0).SetPixel(x, y, coloreBackgroundOutput)
               Next
           Next
           t2 = CDec(Now.Ticks) - t5

           'Now let's scan the calculated picture area and copy the pixels into the output image
           larghezzaPiena = right - left + 1
           altezzaPiena = bottom - top + 1

           ' The division is rounded to Integer with banker's rounding. For example, (101 - 50) /
           ' 2 = 25.5 becomes 26, and (99 - 50) / 2 = 24.5 becomes 24. The output must be at
           ' least as large as the found area, or SetPixel receives negative coordinates.
           offsetVerticaleOutput = (altezzaOutput - altezzaPiena) / 2
           offsetOrizzonataleOutput = (larghezzaOutput - larghezzaPiena) / 2

           For x = 0 To larghezzaPiena - 1
               For y = 0 To altezzaPiena - 1
                   pixel = immagineInput.GetPixel(x + left, y + top)
                   ' Background pixels inside the area take the output colour, so the whole
                   ' canvas is uniform.
                   If pixel.R = coloreBackgroundInput.R And pixel.G = coloreBackgroundInput.G And pixel.B = coloreBackgroundInput.B Then
                       immagineReturn(0).SetPixel(x + offsetOrizzonataleOutput, y + offsetVerticaleOutput, coloreBackgroundOutput)
                   Else
                       immagineReturn(0).SetPixel(x + offsetOrizzonataleOutput, y + offsetVerticaleOutput, pixel)
                   End If
               Next
           Next

           Return immagineReturn
       End Function
   End Class
