Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Windows.Forms
Imports Vellelio.UI
Imports Xunit

''' <summary>
''' FdTastieraBloccaSbloccaClass blocks keyboard and mouse (BlockInput, through the Win32 stand-in:
''' the X keyboard and pointer grabbed) until it unblocks them. Another X client of the same display sees
''' the block: it can't grab the keyboard while the input is blocked.
''' </summary>
Public Class TastieraTests

    <DllImport("libX11.so.6")>
    Private Shared Function XOpenDisplay(ByVal name As IntPtr) As IntPtr
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XDefaultRootWindow(ByVal display As IntPtr) As IntPtr
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XGrabKeyboard(ByVal display As IntPtr, ByVal window As IntPtr, ByVal ownerEvents As Integer, ByVal pointerMode As Integer, ByVal keyboardMode As Integer, ByVal time As IntPtr) As Integer
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XUngrabKeyboard(ByVal display As IntPtr, ByVal time As IntPtr) As Integer
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XSync(ByVal display As IntPtr, ByVal discard As Integer) As Integer
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XCloseDisplay(ByVal display As IntPtr) As Integer
    End Function

    ''' <summary>Whether another X client gets the keyboard now (GrabSuccess), released at once (synced: the
    ''' server handles the clients' requests in no fixed order).</summary>
    Private Shared Function KeyboardFree() As Boolean
        Dim display = XOpenDisplay(IntPtr.Zero)
        Try
            Dim free = XGrabKeyboard(display, XDefaultRootWindow(display), 0, 1, 1, IntPtr.Zero) = 0
            If free Then
                XUngrabKeyboard(display, IntPtr.Zero)
                XSync(display, 0)
            End If
            Return free
        Finally
            XCloseDisplay(display)
        End Try
    End Function

    <Fact>
    Public Sub BlockedInputStaysBlockedUntilUnblocked()
        Assert.True(KeyboardFree())

        FdTastieraBloccaSbloccaClass.Blocca()
        Try
            Assert.True(FdTastieraBloccaSbloccaClass.Bloccata)
            Assert.False(KeyboardFree())
        Finally
            FdTastieraBloccaSbloccaClass.Sblocca()
        End Try
        Assert.False(FdTastieraBloccaSbloccaClass.Bloccata)
        Assert.True(KeyboardFree())

        ' For a time: blocked while it lasts, free when it returns.
        Dim duringTheBlock As Boolean = True
        Dim watcher As New Thread(Sub()
                                      Thread.Sleep(300)
                                      duringTheBlock = KeyboardFree()
                                  End Sub)
        watcher.Start()
        FdTastieraBloccaSbloccaClass.BloccaPerMillisecondi(1000)
        watcher.Join()
        Assert.False(duringTheBlock)
        Assert.True(KeyboardFree())

        ' Over 10 seconds: a warning, and no block.
        Dim warning As String = Nothing
        Dim answers As New Dictionary(Of String, Action(Of Form)) From {
            {"FdMessageBoxForm_Fatto",
             Sub(form)
                 warning = Dialogs.Find(Of Label)(form, "lblMessage").Text
                 form.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button).First.PerformClick()
             End Sub}}
        Using dialogs As New Dialogs(answers)
            FdTastieraBloccaSbloccaClass.BloccaPerMillisecondi(10001)
        End Using
        Assert.Contains("10 secondi", warning)
        Assert.True(KeyboardFree())
    End Sub

End Class
