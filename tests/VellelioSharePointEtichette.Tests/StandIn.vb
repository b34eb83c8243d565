Imports System.Windows.Forms

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The hosts .ci/test starts for a run: SelveLia on the SQL Server stand-in (VELLELIO_SQL_*) and the
''' SharePoint stand-in (VELLELIO_SHAREPOINT_*); the user of these tests and its environment, as
''' Env.Initialize leaves them.
''' </summary>
Friend Module EtichetteStandIn

    Public Const Utente As String = "etichette012"
    Public Const Ambiente As String = "Etichette012"

    Private _initialized As Boolean

    ''' <summary>
    ''' The user of these tests logged in as Env.Initialize leaves it: its settings file (the SQL login of the
    ''' stand-in), its environment with the mnemonic of SelveLia for the database use SelveLia.
    ''' </summary>
    Sub Login()
        If _initialized Then Return
        ' A user new to the program: no list layouts saved yet.
        Execute("SelveLia", "DELETE FROM SearchXML WHERE Utente = @0", Utente)
        AddUserEnvironment(Utente, Ambiente, Ambiente & "SelveLia", "SelveLia", "SelveLia", True)
        LoadUser(Utente)
        _initialized = True
    End Sub

    ''' <summary>
    ''' While the program shows a form modally, runs azione once on the form named when it is open and
    ''' visible in its modal loop, then closes it, as a user would after looking at it; the dialogs of the
    ''' types named in declinati are closed when they come up (the user declines them). The operator
    ''' watches from a thread of its own and acts on the forms' thread. A form still open after a minute is
    ''' closed, so that the test fails instead of waiting.
    ''' </summary>
    Sub MentreAperta(ByVal formName As String, ByVal azione As Action(Of Form), ByVal mostra As Action, ParamArray declinati() As String)
        Dim fatto = False
        Dim errore As Exception = Nothing
        Dim fine = Date.Now.AddMinutes(1)
        Dim inCima As Form = Nothing
        Dim chiudi = Sub(f As Form)
                         If Not f.IsDisposed Then f.Close()
                     End Sub
        Using finito As New Threading.ManualResetEvent(False)
            Dim operatore As New Threading.Thread(
                Sub()
                    Do Until finito.WaitOne(200)
                        Dim forms As List(Of Form)
                        Try
                            forms = Application.OpenForms.Cast(Of Form)().ToList()
                        Catch ex As InvalidOperationException
                            Continue Do
                        End Try
                        Dim aperte = forms.Where(Function(x) Not x.IsDisposed AndAlso x.IsHandleCreated AndAlso x.Visible AndAlso x.Modal).ToList()
                        For Each f In aperte
                            If declinati.Contains(f.GetType.Name) OrElse Date.Now > fine Then
                                f.BeginInvoke(chiudi, f)
                            ElseIf f.Name = formName AndAlso Not fatto AndAlso f Is aperte.Last() Then
                                ' Looked at once it has stayed on top for two rounds (its Load and the dialogs that
                                ' opens are over).
                                If f IsNot inCima Then
                                    inCima = f
                                    Continue For
                                End If
                                fatto = True
                                f.BeginInvoke(New MethodInvoker(
                                    Sub()
                                        Try
                                            azione(f)
                                        Catch ex As Exception
                                            errore = ex
                                        End Try
                                        chiudi(f)
                                    End Sub))
                            End If
                        Next
                        If aperte.Count = 0 OrElse aperte.Last() IsNot inCima Then inCima = Nothing
                    Loop
                End Sub) With {.IsBackground = True}
            operatore.Start()
            Try
                mostra()
            Finally
                finito.Set()
                operatore.Join()
            End Try
        End Using
        If errore IsNot Nothing Then Throw New Exception("On " & formName & ": " & errore.Message, errore)
        If Not fatto Then Throw New InvalidOperationException(formName & " was not shown.")
    End Sub

End Module
