Imports System.Reflection
Imports Vellelio.Data

''' <summary>
''' The program the tests run as a child process, in its working folder:
''' "009" or "011" starts that program's Main and answers its dialogs as a user would, with "No" where
''' offered; "password CONNECTION NEW" types NEW twice in 010's CambioPasswordForm on that database;
''' "kiosk CONNECTION [STARTDATE]" goes on as 011's Main does once its connection file is
''' read (databases, server time; STARTDATE: the server time read at a start days ago) and runs the
''' kiosk window (its tray icon is this program's resource, as it is the kiosk's). It writes on its
''' output each dialog it met and each text the kiosk shows, and where on the screen it draws the direction.
''' </summary>
Public Module StartProgram

    <STAThread>
    Public Function Main(ByVal args As String()) As Integer
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick,
            Sub()
                For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray
                    If Not form.Visible OrElse Not form.GetType.Name.StartsWith("FdMessageBoxForm") Then Continue For
                    Say(form.GetType.Name & " " & form.Controls.Find("lblMessage", True)(0).Text)
                    Dim buttons = form.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button)
                    Dim no = buttons.FirstOrDefault(Function(b) b.Text = "No")
                    If no Is Nothing Then no = buttons.First
                    no.PerformClick()
                Next
            End Sub
        answer.Start()
        Select Case args(0)
            Case "009"
                Return Vellelio.Orologio.GestionePresenze.Main.Main()
            Case "011"
                Return Global.Main.Main()
            Case "password"
                ' 010's password change on the program's database (its login in the string).
                Vellelio.Orologio.Library.Globale.db.InitializeWithConnectionString(args(1))
                Dim cambio As New Vellelio.Orologio.Library.CambioPasswordForm
                AddHandler cambio.Shown, Sub()
                                             cambio.txtNuovaPassword.Text = args(2)
                                             cambio.txtNuovaPassword2.Text = args(2)
                                             cambio.btnConferma.PerformClick()
                                         End Sub
                Application.Run(cambio)
                Return 1
            Case "kiosk"
                Global.Globale.db.InitializeWithConnectionString(args(1))
                Global.Globale.dbRO.InitializeWithConnectionString(args(1))
                Vellelio.Orologio.Library.Globale.db.InitializeWithConnectionString(args(1))
                Vellelio.Orologio.Library.Globale.dbRO.InitializeWithConnectionString(args(1))
                Global.Main.Query = New FdQuery(Global.Globale.db.Database, 30)
                Global.Main.GetOraServer()
                If args.Length > 2 Then Global.Main.OraServer = Date.Parse(args(2), Globalization.CultureInfo.InvariantCulture)
                Dim kiosk As New TimbratureForm
                For Each label As Control In {kiosk.txtData, kiosk.txtNegozio, kiosk.txtSoggetto, kiosk.txtEntrataUscita, kiosk.txtAcquisita, kiosk.txtErrore}
                    AddHandler label.TextChanged, Sub(sender, e) Say(CType(sender, Control).Name & " " & CType(sender, Control).Text)
                Next
                ' Where on the screen the direction is drawn, and in which colour (x y width height argb).
                AddHandler kiosk.txtEntrataUscita.TextChanged,
                    Sub(sender, e)
                        Dim area = kiosk.txtEntrataUscita.RectangleToScreen(kiosk.txtEntrataUscita.ClientRectangle)
                        Say(String.Join(" ", "area", area.X, area.Y, area.Width, area.Height, kiosk.txtEntrataUscita.ForeColor.ToArgb))
                    End Sub
                Application.Run(kiosk)
                Return 0
        End Select
        Return 2
    End Function

    Private Sub Say(ByVal line As String)
        System.Console.WriteLine(line.Replace(vbCrLf, " "))
        System.Console.Out.Flush()
    End Sub

End Module
