Option Explicit On

''' <summary>
''' Classe sharded per lo screenshot da spoolare.
''' </summary>
Public Class SpoolScreenShotSharedClass

  '' Spazio fra le due immagini.
  Public Const SpazioTraImmagini As Integer = 20

  ''' <summary>
  ''' Apre la finestra di cattura per lo spoolaggio dello screenshot
  ''' per il form passato.
  ''' </summary>
  ''' <param name="frm">
  ''' teriface o form che implementa Framework.UI.FdBaseFormInterface
  ''' </param>
  ''' <param name="multiselect">
  ''' Se true (default false) la cattura è multipla con il comando barra spaziatrice
  ''' </param>
  Public Shared Sub Esegui(ByVal frm As Vellelio.UI.FdExtensionBaseForm, Optional ByVal multiselect As System.Boolean = False)
    ' The capture form gets a clone, so it never shares a bitmap with the form's DesktopImage.
    Dim immaginePass As System.Drawing.Bitmap = frm.DesktopImage
    Dim myCaptureImage As New Vellelio.UI.CatturaPorzioneDiSchermoFullImageForm
    myCaptureImage.CatturaNelClipboardMessaggio = False
    myCaptureImage.Multiselect = multiselect
    myCaptureImage.pcbImmagine.Image = CType(immaginePass.Clone, System.Drawing.Bitmap)
    ' The dialog is modal, so the captures are complete when the code below reads them, before the
    ' Dispose.
    myCaptureImage.ShowDialog()
    ' Any failure here, including an empty capture array at index 0, is swallowed. The capture
    ' form is still disposed.
    Dim stampaForm As StampaPorzioneDiSchermoForm = Nothing
    Try
      stampaForm = New StampaPorzioneDiSchermoForm()
      Dim immFinale As System.Drawing.Bitmap

      If multiselect Then
        immFinale = CType(myCaptureImage.m_bmDesktop_vettore(0).Clone, System.Drawing.Bitmap)

        ' Captures are stacked top to bottom in capture order.
        For i As System.Int32 = 1 To myCaptureImage.m_bmDesktop_vettore.Length() - 1
          Dim parte As System.Drawing.Bitmap = CType(myCaptureImage.m_bmDesktop_vettore(i).Clone, System.Drawing.Bitmap)
          Dim precedente As System.Drawing.Bitmap = immFinale
          immFinale = CombinaImmagini(precedente, parte)
          precedente.Dispose()
          parte.Dispose()
        Next
      Else
        ' A single capture is kept in m_bmDesktop: the capture form fills m_bmDesktop_vettore only in
        ' multiselect mode.
        immFinale = CType(myCaptureImage.m_bmDesktop.Clone, System.Drawing.Bitmap)

      End If

      stampaForm.pcbImmagine.Height = immFinale.Height
      stampaForm.pcbImmagine.Width = immFinale.Width
      stampaForm.pcbImmagine.Image = immFinale

      stampaForm.ShowDialog()
      stampaForm.Dispose()
      stampaForm = Nothing

    Catch ex As System.Exception
    Finally
      If stampaForm IsNot Nothing Then stampaForm.Dispose()
    End Try

    myCaptureImage.Dispose()
    myCaptureImage = Nothing
  End Sub

  ''' <summary>
  ''' Ritorna una immagine che contiene due immagini passate, l'una sotto l'altra.
  ''' </summary>
  ''' <param name="immagine1">
  ''' Immagine.
  ''' </param>
  ''' <param name="immagine2">
  ''' Immagine.
  ''' </param>
  ''' <returns>Immagine unione delle due.</returns>
  Public Shared Function CombinaImmagini(ByVal immagine1 As System.Drawing.Bitmap, ByVal immagine2 As System.Drawing.Bitmap) As System.Drawing.Bitmap
    ' For example, 300x200 and 400x100 give 400 wide and 200 + 20 + 100 = 320 high.
    Dim immagineFinale As New System.Drawing.Bitmap(Math.Max(immagine1.Width, immagine2.Width), _
                                                        immagine1.Height + SpazioTraImmagini + immagine2.Height)
    Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(immagineFinale)
    ' The white fill covers the gap and the empty area beside the narrower image.
    Using pennello As New System.Drawing.SolidBrush(System.Drawing.Color.White)
      g.FillRectangle(pennello, _
                      0, 0, immagineFinale.Width, immagineFinale.Height)
    End Using
    g.DrawImage(immagine1, New System.Drawing.RectangleF(0, 0, immagine1.Width, immagine1.Height))
    g.DrawImage(immagine2, 0, immagine1.Height + SpazioTraImmagini, immagine2.Width, immagine2.Height)

    g.Dispose()
    g = Nothing

    Return immagineFinale
  End Function


End Class
