''' <summary>
''' Shows framework message boxes through chains of overloads that fill in defaults and end in the
''' five-argument Message, the only one that calls MessageBox.Show. Every caption starts with
''' "Vellelio Framework ", so an empty title still shows that prefix. Exclamation, Information,
''' ErrorWarning and ErrorProgram discard the DialogResult. The two error helpers can end the whole
''' process once the box is closed.
''' </summary>
Public MustInherit Class FdMsgBox

#Region " Methods "

#Region " Shared "

#Region " Message "

    Public Shared Function Message(ByVal text As String) As Windows.Forms.DialogResult
        Return Message(text, String.Empty)
    End Function
    Public Shared Function Message(ByVal text As String, ByVal title As String) As Windows.Forms.DialogResult
        Return Message(text, title, Windows.Forms.MessageBoxIcon.None)
    End Function
    Public Shared Function Message(ByVal text As String, ByVal icon As Windows.Forms.MessageBoxIcon) As Windows.Forms.DialogResult
        Return Message(text, String.Empty, icon)
    End Function
    Public Shared Function Message(ByVal text As String, ByVal title As String, ByVal icon As Windows.Forms.MessageBoxIcon) As Windows.Forms.DialogResult
        ' When no buttons are given, a single OK button is shown and it is the default.
        Return Message(text, title, Windows.Forms.MessageBoxButtons.OK, icon, Windows.Forms.MessageBoxDefaultButton.Button1)
    End Function
    Public Shared Function Message(ByVal text As String, ByVal title As String, ByVal buttons As Windows.Forms.MessageBoxButtons, ByVal icon As Windows.Forms.MessageBoxIcon, ByVal defaultButton As Windows.Forms.MessageBoxDefaultButton) As Windows.Forms.DialogResult
        ' The title is appended to the fixed prefix: title "Errore" gives the caption "Vellelio
        ' Framework Errore".
        Return Windows.Forms.MessageBox.Show(text, "Vellelio Framework " & title, buttons, icon, defaultButton)
    End Function

#End Region

    Public Shared Sub Exclamation(ByVal text As String)
        Message(text, "Errore", Windows.Forms.MessageBoxIcon.Exclamation)
    End Sub
    Public Shared Sub Information(ByVal text As String)
        Message(text, Windows.Forms.MessageBoxIcon.Information)
    End Sub

#Region " Question "
    Public Shared Function Question(ByVal text As String) As Windows.Forms.DialogResult
        Return Question(text, Windows.Forms.MessageBoxButtons.YesNo)
    End Function
    Public Shared Function Question(ByVal text As String, ByVal defaultButton As Windows.Forms.MessageBoxDefaultButton) As Windows.Forms.DialogResult
        Return Question(text, Windows.Forms.MessageBoxButtons.YesNo, defaultButton)
    End Function
    Public Shared Function Question(ByVal text As String, ByVal buttons As Windows.Forms.MessageBoxButtons) As Windows.Forms.DialogResult
        ' Button2 is the default, so with YesNo, pressing Enter answers No.
        Return Question(text, buttons, Windows.Forms.MessageBoxDefaultButton.Button2)
    End Function
    Public Shared Function Question(ByVal text As String, ByVal buttons As Windows.Forms.MessageBoxButtons, ByVal defaultButton As Windows.Forms.MessageBoxDefaultButton) As Windows.Forms.DialogResult
        ' Questions carry no title, so the caption is just the prefix, and the icon is always
        ' Question.
        Return Message(text, String.Empty, buttons, Windows.Forms.MessageBoxIcon.Question, defaultButton)
    End Function
#End Region

    Public Shared Sub ErrorWarning(ByVal text As String, Optional ByVal abort As Boolean = False)
        Message(text, "Errore", Windows.Forms.MessageBoxIcon.Error)
        ' Environment.Exit(0) ends the process with exit code 0 as soon as the box closes, and no
        ' code after the call runs. ErrorWarning continues by default.
        If abort Then Environment.Exit(0)
    End Sub
    Public Shared Sub ErrorProgram(ByVal text As String, Optional ByVal abort As Boolean = True)
        ' Works like ErrorWarning except for the caption and the default, which here ends the
        ' process.
        Message(text, "Errore di programma", Windows.Forms.MessageBoxIcon.Error)
        If abort Then Environment.Exit(0)
    End Sub

#End Region

#End Region

End Class
