Imports System.Windows.Forms

''' <summary>
''' The program that StartUpTests runs as a child process: it starts as 009 does (its database use,
''' dataset version and licence file name, then Env.Initialize) and answers the dialogs that
''' Env.Initialize opens as a user would, writing on its output each dialog it met.
''' </summary>
Public Module StartUpProgram

    <STAThread>
    Public Function Main(ByVal args As String()) As Integer
        If args.Length <> 2 Then Return 2
        Dim password = args(1)
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick,
            Sub()
                For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray
                    If Not form.Visible Then Continue For
                    Select Case form.GetType.Name
                        Case "SQLLoginForm"
                            System.Console.WriteLine("SQLLoginForm " & form.Controls.Find("txtUtente", True)(0).Text)
                            form.Controls.Find("txtPassword", True)(0).Text = password
                            CType(form.Controls.Find("btnOK", True)(0), Button).PerformClick()
                        Case "SelectExecutionEnvironmentForm"
                            Dim environments = CType(form.Controls.Find("lsvEnvironments", True)(0), ListView)
                            System.Console.WriteLine("SelectExecutionEnvironmentForm " & String.Join(",", environments.Items.Cast(Of ListViewItem).Select(Function(i) i.Text)))
                            environments.Items(0).Selected = True
                            CType(form.Controls.Find("btnOK", True)(0), Button).PerformClick()
                        Case "FdMessageBoxForm", "FdMessageBoxForm_Fatto"
                            System.Console.WriteLine(form.GetType.Name & " " & form.Controls.Find("lblMessage", True)(0).Text.Replace(vbCrLf, " "))
                            form.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button).First.PerformClick()
                    End Select
                    System.Console.Out.Flush()
                Next
            End Sub
        answer.Start()

        Env.ApplicationDatabaseUse = "VellelioOrologio"
        Env.ApplicationDatasetVersion = "01-11-2007"
        Env.LicenzaObbligatoriaNomeFile = args(0)
        Env.Initialize(New String() {})
        System.Console.WriteLine("Initialized")
        Return 0
    End Function

End Module
