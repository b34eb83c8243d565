Imports System.Data.SqlClient
Imports System.IO
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' What the tests stand on: the SQL Server stand-in that .ci/test starts (VELLELIO_SQL_DATASOURCE,
''' VELLELIO_SQL_USER, VELLELIO_SQL_PASSWORD) with the databases of 019 and 016, the iButton reader
''' stand-in (stubs/iButtonReader) on a port folder of this run, and a UI thread for the forms.
''' </summary>
Friend Module StandIn

    Function Setting(ByVal name As String) As String
        Dim value = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(value) Then Throw New InvalidOperationException(name & " is not set: run the tests with bash .ci/test, which starts the SQL Server stand-in.")
        Return value
    End Function

    ''' <summary>The OLE DB string the programs use (FdDatabase opens it through SqlClient).</summary>
    Function ConnectionString(ByVal database As String) As String
        Return "Provider=SQLOLEDB.1;Persist Security Info=False;Initial Catalog=" & database & ";Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") &
            ";User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD")
    End Function

    ''' <summary>Runs one statement on database, its values as parameters @0, @1...; gives the first value read.</summary>
    Function Sql(ByVal database As String, ByVal statement As String, ParamArray values() As Object) As Object
        Using connection As New SqlConnection("Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=" & database & ";User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD"))
            connection.Open()
            Using command As New SqlCommand(statement, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@" & i, values(i))
                Next
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>The rows a query on database gives, its values as parameters @0, @1...</summary>
    Function Rows(ByVal database As String, ByVal query As String, ParamArray values() As Object) As DataRow()
        Using connection As New SqlConnection("Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=" & database & ";User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD"))
            Using command As New SqlCommand(query, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@" & i, values(i))
                Next
                Dim table As New DataTable
                Using adapter As New SqlDataAdapter(command)
                    adapter.Fill(table)
                End Using
                Return table.Select()
            End Using
        End Using
    End Function

    ''' <summary>A key no other test or run has used: the tests share the databases.</summary>
    Function NewKey() As Integer
        Thread.Sleep(2)
        Return CInt(DateTime.UtcNow.Ticks \ 10000 Mod 900000000L) + 100000000
    End Function

    ''' <summary>A shop group, a shop in it and a person whose usual shop it is.</summary>
    Sub AddShopAndPerson(ByVal negozio As Integer, ByVal individuo As Integer, ByVal cognome As String)
        Sql("OrologioFULL", "INSERT INTO GruppiDiNegozi (GruppoDiNegozi, Descrizione) VALUES (@0, @1)", "G" & negozio, "Gruppo " & negozio)
        Sql("OrologioFULL", "INSERT INTO Negozi (Negozio, GruppoDiNegozi, Descrizione) VALUES (@0, @1, @2)", negozio, "G" & negozio, "Negozio " & negozio)
        AddPerson(individuo, negozio, cognome)
    End Sub

    Sub AddPerson(ByVal individuo As Integer, ByVal negozio As Integer, ByVal cognome As String)
        Sql("OrologioFULL", "INSERT INTO Individui (Individuo, Nome, Cognome, Cartellino, NegozioAbituale) VALUES (@0, @1, @2, @3, @4)", individuo, "Mario", cognome, "C" & individuo, negozio)
    End Sub

    Sub AddPunch(ByVal individuo As Integer, ByVal negozio As Integer, ByVal dataOra As Date, ByVal entrataUscita As String)
        Sql("OrologioFULL", "INSERT INTO IndividuiTimbrature (Individuo, Tick, DataOra, CodiceLettore, CodiceIButton, Negozio, EntrataUscita, Estratta) VALUES (@0, @1, @2, @3, @4, @5, @6, @7)",
            individuo, CDec(dataOra.Ticks), dataOra, "L", "K", negozio, entrataUscita, New Date(2000, 1, 1))
    End Sub

    Function NewFolder(ByVal prefix As String) As String
        Dim folder = Path.Combine(Path.GetTempPath, prefix & "-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Runs body on a thread of its own (the forms it makes live and are pumped there), in the
    ''' Italian culture of the PCs the programs run on (dates are day first), and throws again what
    ''' it throws.
    ''' </summary>
    Sub OnUiThread(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        ' An exception in an event handler of the forms fails the test too.
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(sender, e) If failure Is Nothing Then failure = ExceptionDispatchInfo.Capture(e.Exception)
        Dim ui As New Thread(Sub()
                                 AddHandler Application.ThreadException, handler
                                 Try
                                     body()
                                 Catch ex As Exception
                                     If failure Is Nothing Then failure = ExceptionDispatchInfo.Capture(ex)
                                 Finally
                                     RemoveHandler Application.ThreadException, handler
                                 End Try
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.CurrentCulture = New Globalization.CultureInfo("it-IT")
        ui.CurrentUICulture = ui.CurrentCulture
        ui.IsBackground = True
        ui.Start()
        ' A dialog nobody answers would hold the run: the test fails instead.
        If Not ui.Join(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("The forms did not finish in 3 minutes (a dialog left open?).")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Pumps the UI thread's messages for a while: a form just shown gets laid out as on screen.</summary>
    Sub Pump(Optional ByVal seconds As Double = 0.5)
        WaitFor(Function() False, seconds)
    End Sub

    ''' <summary>Pumps the UI thread's messages until condition holds or seconds pass; gives condition.</summary>
    Function WaitFor(ByVal condition As Func(Of Boolean), ByVal seconds As Double) As Boolean
        Dim limit = DateTime.UtcNow.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(20)
        Loop While DateTime.UtcNow < limit
        Return condition()
    End Function

End Module

''' <summary>The iButton reader stand-in's port for this test run: the adapter plugged in and keys put on and off.</summary>
Friend Class Reader
    Public Shared ReadOnly Port As String = NewFolder("ibutton")

    Shared Sub New()
        Environment.SetEnvironmentVariable("VELLELIO_IBUTTON_PORT", Port)
    End Sub

    Public Shared Sub Connect(ByVal adapterId As String)
        File.WriteAllText(Path.Combine(Port, "adapter"), adapterId)
    End Sub

    Public Shared Sub Put(ByVal keyId As String)
        File.WriteAllText(Path.Combine(Port, "keys"), keyId & vbLf)
    End Sub

    Public Shared Sub TakeOff()
        File.WriteAllText(Path.Combine(Port, "keys"), "")
    End Sub

    ''' <summary>A 1-Wire ID of the given family (the last byte) made from a number.</summary>
    Public Shared Function Id(ByVal number As Long, ByVal family As String) As String
        Return number.ToString("X14") & family
    End Function
End Class
