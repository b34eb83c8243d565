' Lets the user drag a rectangle over the picture box and copies that part of the screen to the
' Clipboard. MouseDown records the start point, MouseMove draws a reversible dashed frame in
' screen coordinates, and MouseUp erases the frame and grabs the pixels from the desktop DC into a
' bitmap through StretchBlt. When Multiselect is on, each capture is appended to
' m_bmDesktop_vettore. When the user stops, the captures are stacked vertically by CombineImage
' before being copied. Load wires the mouse handlers and empties the array, and Closed removes the
' handlers. After copying, the form can offer to start an external print program if it exists on
' disk.
Imports System.Runtime.InteropServices

Public Class CatturaPorzioneDiSchermoFullImageForm

    ''' <summary>
    ''' Stampa automaticamente la porzione di schermo catturata nel Clipboard
    ''' </summary>
    Public CatturaNelClipboardMessaggio As Boolean = True
    ''' <summary>
    ''' When True, MouseUp keeps each capture in m_bmDesktop_vettore and asks whether to capture
    ''' another rectangle before stacking them; when False, the single capture goes straight to the
    ''' Clipboard.
    ''' </summary>
    Public Multiselect As Boolean = True
    ''' <summary>
    ''' Holds the latest capture and, in multiselect mode, the running combined image.
    ''' </summary>
    Public m_bmDesktop As Bitmap
    ''' <summary>
    ''' Load sets this to an empty array and MouseUp grows it by one per capture, so Load must run
    ''' before MouseUp reads its Length.
    ''' </summary>
    Public m_bmDesktop_vettore() As Bitmap
    Private m_grDesktop As Graphics
    ''' <summary>
    ''' Called with equal source and destination sizes, so the pixels are copied at 1:1 rather than
    ''' stretched.
    ''' </summary>
    Private Declare Function StretchBlt Lib "gdi32" Alias "StretchBlt" (ByVal hDC As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As Integer, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal nSrcWidth As Integer, ByVal nSrcHeight As Integer, ByVal dwRop As Integer) As Integer
    Private Declare Function GetDesktopWindow Lib "user32" Alias "GetDesktopWindow" () As Integer
    Private Declare Function GetDC Lib "user32" Alias "GetDC" (ByVal hwnd As Integer) As Integer
    Private Declare Function ReleaseDC Lib "user32" Alias "ReleaseDC" (ByVal hwnd As Integer, ByVal hdc As Integer) As Integer
    ''' <summary>
    ''' Raster operation that copies the source pixels unchanged into the destination.
    ''' </summary>
    Private Const SRCCOPY = &HCC0020

    <StructLayout(LayoutKind.Sequential)> _
    Private Structure RECT
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer

    End Structure

    ''' <summary>
    ''' Stored in client coordinates of the control that raised MouseDown.
    ''' </summary>
    Private _poitStartSelectionShape As Point
    Private _canDrawSelectionShape As Boolean = False
    ''' <summary>
    ''' Kept in screen coordinates; its width or height is negative when the drag went left or
    ''' upward.
    ''' </summary>
    Private _lastSelectionShapeRect As Rectangle

    Private _captureWindowMode As Boolean = False

    Private Sub Control_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        'Metodo che viene richiamata quando si cattura solo un rettangolo dello schermo selezionato con il mouse
        If _canDrawSelectionShape Then
            Dim ctrl As System.Windows.Forms.Control
            ctrl = DirectCast(sender, System.Windows.Forms.Control)

            'First draw the last selection rectangle to erase it.
            If Not _lastSelectionShapeRect.IsEmpty Then
                ' DrawReversibleFrame inverts the screen pixels, so drawing the same rectangle a
                ' second time restores them and erases the old frame.
                ControlPaint.DrawReversibleFrame(_lastSelectionShapeRect, ctrl.BackColor, FrameStyle.Dashed)
            End If
            Dim dimensioni As Size
            ' A drag toward the top left gives a negative size, e.g. start (100,100) and cursor
            ' (40,130) give (-60,30); RectangleImage later normalises this.
            dimensioni = New Size(e.X - _poitStartSelectionShape.X, e.Y - _poitStartSelectionShape.Y)

            ' The frame is drawn directly on the screen, so the client rectangle is converted to
            ' screen coordinates first.
            Dim selectionShapeRect As Rectangle = ctrl.RectangleToScreen(New Rectangle(_poitStartSelectionShape, dimensioni))
            ControlPaint.DrawReversibleFrame(selectionShapeRect, ctrl.BackColor, FrameStyle.Dashed)

            _lastSelectionShapeRect = selectionShapeRect
        End If

    End Sub
    ''' <summary>
    ''' Starts the selection rectangle where the button went down; MouseMove draws it and MouseUp
    ''' captures it.
    ''' </summary>
    Private Sub Control_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Exit Sub
        _poitStartSelectionShape = New Point(e.X, e.Y)
        ' Cleared so the first MouseMove of a new drag does not invert a frame from an earlier
        ' drag.
        _lastSelectionShapeRect = Rectangle.Empty
        _canDrawSelectionShape = True
    End Sub
    Private Sub Control_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ' Stops MouseMove from drawing before the frame is erased and captured.
        _canDrawSelectionShape = False

        ' Erase the last frame so it is not copied into the capture.
        If Not _lastSelectionShapeRect.IsEmpty Then
            ControlPaint.DrawReversibleFrame(_lastSelectionShapeRect, DirectCast(sender, System.Windows.Forms.Control).BackColor, FrameStyle.Dashed)
        End If

        ' Returns Nothing when no frame was drawn, for example a click without movement, or when
        ' the rectangle has zero width or height.
        m_bmDesktop = RectangleImage()

        If m_bmDesktop Is Nothing Then
            MsgBox_Fatto.Information(Me, Shortcut.Traduci("La porzione di schermo catturata non è utilizzabile come immagine poiché il rettangolo ha dimensioni nulle"))
            Me.Close()
        Else
            If Not m_bmDesktop Is Nothing Then

                If Me.Multiselect Then
                    Dim p As Integer
                    ' ReDim Preserve with the current Length as the upper bound adds exactly one
                    ' slot, e.g. from 0 elements to 1 (index 0).
                    ReDim Preserve m_bmDesktop_vettore(m_bmDesktop_vettore.Length)
                    ' Captures the same screen rectangle again into the new slot, separately from
                    ' m_bmDesktop.
                    m_bmDesktop_vettore(m_bmDesktop_vettore.Length - 1) = RectangleImage()
                    ' The frame is already erased, so the next drag must not erase it again.
                    _lastSelectionShapeRect = Rectangle.Empty

                    ' Answering Yes leaves the form open so another rectangle can be dragged.
                    If MsgBox_Fatto.Question(Me, Shortcut.Traduci("Vuoi catturare un altro rettangolo?")) = Windows.Forms.DialogResult.Yes Then
                        Exit Sub
                    Else

                        If m_bmDesktop_vettore.Length = 1 Then
                            System.Windows.Forms.Clipboard.SetDataObject(m_bmDesktop_vettore(0).Clone)
                        Else
                            ' Each image is folded into the one above it, e.g. captures of 200x50,
                            ' 150x80 and 300x40 give 200x140 and then 300x190, and each
                            ' intermediate result is disposed once it has been merged.
                            For p = 1 To m_bmDesktop_vettore.Length - 1
                                If p = 1 Then
                                    m_bmDesktop = CombineImage(m_bmDesktop_vettore(0), m_bmDesktop_vettore(1))
                                Else
                                    'otherwise combine the previous one with the next image
                                    Dim bmPrecedente As Bitmap = m_bmDesktop
                                    m_bmDesktop = CombineImage(m_bmDesktop, m_bmDesktop_vettore(p))
                                    bmPrecedente.Dispose()
                                End If
                            Next
                            ' A clone is copied, so m_bmDesktop itself is not the object placed on
                            ' the Clipboard.
                            System.Windows.Forms.Clipboard.SetDataObject(m_bmDesktop.Clone)
                        End If
                    End If
                Else
                    System.Windows.Forms.Clipboard.SetDataObject(m_bmDesktop.Clone)
                End If

                If CatturaNelClipboardMessaggio Then

                    Dim strPrg As String = ""

                    ' Releases not listed here leave strPrg empty, so the path below becomes the
                    ' Vellelio folder itself; File.Exists returns False for a folder, so only the
                    ' information message appears.
                    Select Case Vellelio.Configuration.Env.ProductRelease
                        Case Vellelio.Configuration.Env.ProductReleaseEnum.VS2003
                            strPrg = "Vellelio310.MenuUI\Vellelio310.StampaSchermoCatturato.exe"
                        Case Vellelio.Configuration.Env.ProductReleaseEnum.VS2015
                            strPrg = "Vellelio__2015.MenuUI\Vellelio.StampaSchermoCatturato.exe"
                    End Select

                    ' The print program is looked for under the common application data folder, in
                    ' the Vellelio subfolder.
                    Dim strPath As String = System.IO.Path.Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Vellelio")
                    strPath = System.IO.Path.Combine(strPath, strPrg)

                    If Not System.IO.File.Exists(strPath) Then
                        MsgBox_Fatto.Information(Nothing, Shortcut.Traduci("Il rettangolo selezionato è stato copiato negli Appunti"))
                    Else
                        If MsgBox_Fatto.Question(Nothing, Shortcut.Traduci("Il rettangolo selezionato è stato copiato negli Appunti" & Shortcut.CrLfDoppio() & Shortcut.Traduci("Vuoi stamparlo?")), MsgBox_Fatto.QuestionBoxDefaultButton.No) = System.Windows.Forms.DialogResult.Yes Then
                            Dim prg As New System.Diagnostics.Process
                            prg.StartInfo.FileName = strPath
                            ' The program receives the enum member's name as its only argument.
                            prg.StartInfo.Arguments = Common.Base.CatchScreenOperativityEnum.Print.ToString
                            prg.Start()
                            ' Dispose only releases the Process object; the started program keeps
                            ' running.
                            prg.Dispose()
                        End If
                    End If

                End If
                ' Reached after every single or final capture; only the "capture another" path
                ' leaves the form open.
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws Image1 at the top and Image2 below it after a 10-pixel white gap, on a white canvas as
    ''' wide as the wider image. The caller owns the new bitmap, and neither input is disposed here.
    ''' </summary>
    Public Function CombineImage(ByVal Image1 As Bitmap, ByVal Image2 As Bitmap) As Bitmap
        Dim Img As Bitmap
        Dim g As Graphics

        Img = New Bitmap(System.Math.Max(Image1.Width, Image2.Width), Image1.Height + Image2.Height + 10)
        g = Graphics.FromImage(Img)

        g.Clear(Color.White)
        g.DrawImage(Image1, New RectangleF(0, 0, Image1.Width, Image1.Height))
        g.DrawImage(Image2, 0, Image1.Height + 10, Image2.Width, Image2.Height)
        g.Dispose()
        g = Nothing
        Return Img
    End Function

    ''' <summary>
    ''' Copies the screen area under _lastSelectionShapeRect into a new bitmap sized to that area.
    ''' The rectangle is first flipped to positive width and height.
    ''' </summary>
    Private Function RectangleImage() As System.Drawing.Bitmap

        Dim cBMP As Bitmap
        Dim cGraph As Graphics
        Dim cHDC As IntPtr
        Dim deskWndw As Integer
        Dim deskHDC As Integer
        Dim rectCap As RECT
        Dim xRes As New Rectangle
        Dim wRes As Integer
        Dim hRes As Integer

        ' Empty after a click without dragging, so there is nothing to capture.
        If _lastSelectionShapeRect.IsEmpty Then
            RectangleImage = Nothing
            Exit Function
        End If

        deskWndw = GetDesktopWindow()
        deskHDC = GetDC(deskWndw)
        xRes = New Rectangle
        wRes = 0
        hRes = 0

        'convert screen coordinates to client coordinates
        xRes = Me.RectangleToScreen(Me.RectangleToClient(_lastSelectionShapeRect))

        ' Releases the desktop DC before leaving, because it was acquired above.
        If xRes.Width = 0 Or xRes.Height = 0 Then
            ReleaseDC(deskWndw, deskHDC)
            RectangleImage = Nothing
            Exit Function
        End If

        ' With both sides negative, the rectangle is rebuilt from the opposite corner, e.g. X=500,
        ' Y=400, W=-120, H=-60 becomes X=380, Y=340, W=120, H=60; the checks below then find
        ' positive sizes and change nothing.
        If xRes.Width < 0 AndAlso xRes.Height < 0 Then
            xRes = Me.RectangleToScreen(Me.RectangleToClient(New Rectangle(_lastSelectionShapeRect.X + _lastSelectionShapeRect.Width, _lastSelectionShapeRect.Y + _lastSelectionShapeRect.Height, _lastSelectionShapeRect.Width * -1, _lastSelectionShapeRect.Height * -1)))
        End If
        ' Only the width is negative, so X moves left by that width and the width is made
        ' positive.
        If xRes.Width < 0 Then
            xRes = Me.RectangleToScreen(Me.RectangleToClient(New Rectangle(_lastSelectionShapeRect.X + _lastSelectionShapeRect.Width, _lastSelectionShapeRect.Y, _lastSelectionShapeRect.Width * -1, _lastSelectionShapeRect.Height)))
        End If
        ' Only the height is negative, so Y moves up by that height and the height is made
        ' positive.
        If xRes.Height < 0 Then
            xRes = Me.RectangleToScreen(Me.RectangleToClient(New Rectangle(_lastSelectionShapeRect.X, _lastSelectionShapeRect.Y + _lastSelectionShapeRect.Height, _lastSelectionShapeRect.Width, _lastSelectionShapeRect.Height * -1)))
        End If

        'get width
        wRes = xRes.Width

        'get height
        hRes = xRes.Height

        'create the temporary bitmap
        cBMP = New Bitmap(wRes, hRes)

        'get graphics from bitmap
        cGraph = Graphics.FromImage(cBMP)

        'get hDC
        cHDC = cGraph.GetHdc()

        'Stretch the image  
        StretchBlt(cHDC, 0, 0, wRes, hRes, deskHDC, xRes.X, xRes.Y, wRes, hRes, SRCCOPY)

        ' The HDC must be released back to the Graphics before it is disposed and before the
        ' bitmap is used elsewhere.
        cGraph.ReleaseHdc(cHDC)
        cGraph.Dispose()

        'now release the DC handle
        ReleaseDC(deskWndw, deskHDC)

        'and return the bitmap
        RectangleImage = cBMP

    End Function

    Private Sub StampaPorzioneDiSchermoFullImageForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The handlers are attached here and detached in the Closed handler, so capture works only
        ' while the form is loaded.
        AddHandler pcbImmagine.MouseMove, AddressOf Control_MouseMove
        AddHandler pcbImmagine.MouseDown, AddressOf Control_MouseDown
        AddHandler pcbImmagine.MouseUp, AddressOf Control_MouseUp

        ' Centres the label horizontally and centres the label plus button vertically, with the
        ' button placed directly under the label.
        Me.lblIstruzioni.Left = (Me.Width - lblIstruzioni.Width) / 2
        Me.lblIstruzioni.Top = (Me.Height - lblIstruzioni.Height - btnIstruzioni.Height) / 2

        Me.btnIstruzioni.Left = lblIstruzioni.Left
        Me.btnIstruzioni.Top = lblIstruzioni.Bottom

        ' An upper bound of -1 gives a zero-length array, so the first ReDim Preserve in MouseUp
        ' creates index 0.
        ReDim m_bmDesktop_vettore(-1)
    End Sub

    Private Sub StampaPorzioneDiSchermoFullImageForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Removes the same handlers that Load added.
        RemoveHandler pcbImmagine.MouseMove, AddressOf Control_MouseMove
        RemoveHandler pcbImmagine.MouseDown, AddressOf Control_MouseDown
        RemoveHandler pcbImmagine.MouseUp, AddressOf Control_MouseUp

    End Sub

    Private Sub btnIstruzioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIstruzioni.Click
        ' Hides both instructions controls so the picture box underneath them can be used for
        ' dragging.
        Me.btnIstruzioni.Visible = False
        Me.lblIstruzioni.Visible = False
    End Sub

End Class
