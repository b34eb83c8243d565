Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class MsgBox

    ''' <summary>
    ''' Button captions used when a caller sets none: each is also the button Name and the phrase
    ''' passed to Language.Translate.
    ''' </summary>
    Shared Sub New()
        MsgBox._textButtonOK = "OK"
        MsgBox._textButtonYES = "Sì"
        MsgBox._textButtonNO = "No"
        MsgBox._textButtonABORT = "Interrompi"
    End Sub

    ''' <summary>
    ''' Builds the configuration of one dialog, shows it modal in an FdMessageBoxForm with the
    ''' Shared settings (auto-push, position, right-to-left, top-most) and returns the button the
    ''' user pressed.
    ''' </summary>
    Private Shared Function PrivateMessageBox(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal buttons As ButtonCollection, ByVal image As Image, ByVal messageFont As Font, ByVal buttonFont As Font, ByVal buttonSize As Size, ByVal dialogSize As Size) As DialogResult
        Dim result As DialogResult

        MsgBox._cfg = New Configuration()
        MsgBox._cfg.Buttons = buttons
        MsgBox._cfg.Message = text
        MsgBox._cfg.MessageAlign = ContentAlignment.MiddleLeft
        MsgBox._cfg.Title = title
        MsgBox._cfg.Image = image
        MsgBox._cfg.MessageFont = messageFont
        MsgBox._cfg.ButtonFont = buttonFont
        MsgBox._cfg.ButtonSize = buttonSize
        MsgBox._cfg.DialogSize = dialogSize

        Dim form As New FdMessageBoxForm()
        Try
            form.FdConfiguration = MsgBox._cfg
            If MsgBox._autoPushButtonText <> "" Then
                form.FdAutoPushButtonText = MsgBox._autoPushButtonText
                If MsgBox._autoPushButtonWaitMilliseconds > 0 Then
                    form.FdAutoPushButtonWaitMilliseconds = MsgBox._autoPushButtonWaitMilliseconds
                End If
                form.FdAutoPushButtonShowMessage = MsgBox._autoPushButtonShowMessage
            End If
            form.RightToLeft = MsgBox._rightToLeft
            form.lblMessage.FlatStyle = MsgBox._messageFlatStyle
            If Not MsgBox._startLocation.IsEmpty Then
                form.StartPosition = FormStartPosition.Manual
                form.Location = MsgBox._startLocation
            End If
            ' The form keeps itself top-most only while it loads; the setting applies once shown.
            If MsgBox._topMost Then
                AddHandler form.Shown, Sub(sender As Object, e As EventArgs) form.TopMost = True
            End If

            If owner Is Nothing Then
                result = form.ShowDialog()
            Else
                result = form.ShowDialog(owner)
            End If
        Finally
            ' The buttons belong to the caller's collection: they leave the form before it is
            ' disposed.
            form.pnlButtons.Controls.Clear()
            form.Dispose()
        End Try

        If MsgBox._startLocationResetOnClose Then
            MsgBox._startLocation = Point.Empty
        End If

        Return result
    End Function

End Class
