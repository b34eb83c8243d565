''' <summary>Answers Mono's file dialogs in the tests, as a user types a name.</summary>
Friend Module FileDialogs

    ''' <summary>
    ''' Answers the next file dialog that opens (Mono's save or open dialog) with a file name and its
    ''' Save or Open button, as a user types it; dispose to stop.
    ''' </summary>
    Function AnswerSaveDialog(ByVal fileName As String) As IDisposable
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "DialogForm")
                If form Is Nothing Then Return
                timer.Stop()
                Dim dialog = form.GetType.GetField("owner", flags).GetValue(form)
                CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = fileName
                CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
            End Sub
        timer.Start()
        Return timer
    End Function

End Module
