<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Besides the stand-ins' helpers of tests/Shared: dialogs answered by a timer as a user would answer them.
''' </summary>
Friend Module UIStandIn

    ''' <summary>
    ''' Runs answer on the first visible form of type T that opens (every 100 ms), once; dispose to stop.
    ''' </summary>
    Function Answer(Of T As Form)(ByVal action As Action(Of T)) As IDisposable
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim form = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible)
                If form Is Nothing Then Return
                timer.Stop()
                action(form)
            End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>Raises a protected On... event method of a control, as a click or key of the user does.</summary>
    Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        Dim info = control.GetType.GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {e.GetType}, Nothing)
        info.Invoke(control, {e})
    End Sub

End Module
