Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class MsgBox_Fatto

    ''' <summary>
    ''' Button captions used when a caller sets none: each is also the button Name and the phrase
    ''' passed to Language.Translate.
    ''' </summary>
    Shared Sub New()
        _textButtonOK = "OK"
        _textButtonYES = "Sì"
        _textButtonNO = "No"
        _textButtonABORT = "Interrompi"
    End Sub

    ''' <summary>
    ''' Builds the configuration of one dialog, shows it modal in an FdMessageBoxForm_Fatto with
    ''' the Shared settings (auto-push, position, right-to-left, top-most) and returns the button
    ''' the user pressed.
    ''' </summary>
    Private Shared Function PrivateMessageBox(ByVal owner As IWin32Window, ByVal text As String, ByVal title As String, ByVal buttons As ButtonCollection, ByVal image As Image, ByVal messageFont As Font, ByVal buttonFont As Font, ByVal buttonSize As Size, ByVal dialogSize As Size) As DialogResult
        Dim result As DialogResult

        _cfg = New Configuration()
        _cfg.Buttons = buttons
        _cfg.Message = text
        _cfg.MessageAlign = ContentAlignment.MiddleLeft
        _cfg.Title = title
        _cfg.Image = image
        _cfg.MessageFont = messageFont
        _cfg.ButtonFont = buttonFont
        _cfg.ButtonSize = buttonSize
        _cfg.DialogSize = dialogSize

        Dim form As New FdMessageBoxForm_Fatto()
        Try
            form.FdConfiguration = _cfg
            If _autoPushButtonText <> "" Then
                form.FdAutoPushButtonText = _autoPushButtonText
                If _autoPushButtonWaitMilliseconds > 0 Then
                    form.FdAutoPushButtonWaitMilliseconds = _autoPushButtonWaitMilliseconds
                End If
                form.FdAutoPushButtonShowMessage = _autoPushButtonShowMessage
            End If
            form.RightToLeft = _rightToLeft
            form.lblMessage.FlatStyle = _messageFlatStyle
            If Not _startLocation.IsEmpty Then
                form.StartPosition = FormStartPosition.Manual
                form.Location = _startLocation
            End If
            ' The form keeps itself top-most only while it loads; the setting applies once shown.
            If _topMost Then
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

        If _startLocationResetOnClose Then
            _startLocation = Point.Empty
        End If

        Return result
    End Function

End Class
