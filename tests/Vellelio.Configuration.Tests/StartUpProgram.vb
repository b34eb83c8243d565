Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The program that StartUpTests runs as a child process: it starts as 009 does (its database use,
''' then Env.Initialize) with the licence file name (or "-" for none, as 002 starts), the dataset
''' version and the SQL password given as arguments, and answers the dialogs that Env.Initialize
''' opens as a user would, writing on its output each dialog it met.
''' </summary>
Public Module StartUpProgram

    <STAThread>
    Public Function Main(ByVal args As String()) As Integer
        If args.Length <> 3 Then Return 2
        Dim password = args(2)
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick,
            Sub()
                For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray
                    ' A form that has its result already is closing by itself.
                    If Not form.Visible OrElse form.DialogResult <> DialogResult.None Then Continue For
                    Select Case form.GetType.Name
                        Case "SQLLoginForm"
                            Say("SQLLoginForm " & form.Controls.Find("txtUtente", True)(0).Text)
                            form.Controls.Find("txtPassword", True)(0).Text = password
                            CType(form.Controls.Find("chkSalvaUserPassword", True)(0), CheckBox).Checked = True
                            CType(form.Controls.Find("btnOK", True)(0), Button).PerformClick()
                        Case "SelectExecutionEnvironmentForm"
                            Dim environments = CType(form.Controls.Find("lsvEnvironments", True)(0), ListView)
                            Say("SelectExecutionEnvironmentForm " & String.Join(",", environments.Items.Cast(Of ListViewItem).Select(Function(i) i.Text)))
                            environments.Items(0).Selected = True
                            CType(form.Controls.Find("btnOK", True)(0), Button).PerformClick()
                        Case "FdMessageBoxForm", "FdMessageBoxForm_Fatto"
                            Say(form.GetType.Name & " " & form.Controls.Find("lblMessage", True)(0).Text)
                            form.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button).First.PerformClick()
                        Case "MessageBoxForm"
                            ' Mono's own MessageBox (007 FdMsgBox) draws its text: it is read from the form.
                            Say("MessageBox " & CStr(form.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)))
                            form.Controls.OfType(Of Button).First.PerformClick()
                    End Select
                Next
            End Sub
        answer.Start()

        Env.ApplicationDatabaseUse = "VellelioOrologio"
        Env.ApplicationDatasetVersion = args(1)
        If args(0) <> "-" Then Env.LicenzaObbligatoriaNomeFile = args(0)
        Env.Initialize(New String() {})
        Say("Initialized")
        Return 0
    End Function

    Private Sub Say(ByVal line As String)
        System.Console.WriteLine(line.Replace(vbCrLf, " "))
        System.Console.Out.Flush()
    End Sub

End Module
