Imports System.Threading

''' <summary>
''' Waits a given time on a separate thread while the calling (UI) thread keeps handling its
''' messages, so open windows still repaint during the wait.
''' </summary>
Public Class AttesaInThreadSeparato

    Public Shared Sub Wait(ByVal millisecondi As Integer)
        Dim attesa As New Thread(Sub() Thread.Sleep(millisecondi))
        attesa.IsBackground = True
        attesa.Start()
        While Not attesa.Join(50)
            Application.DoEvents()
        End While
    End Sub

End Class
