Imports System.IO
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' What the tests stand on besides tests/Shared/StandIn.vb: rows of 019's database on the SQL Server
''' stand-in, the iButton reader stand-in (stubs/iButtonReader) on a port folder of this run, and a UI
''' thread for the forms.
''' </summary>
Friend Module OrologioStandIn

    ''' <summary>Scalar under the name these tests call it by: runs one statement on database; gives the first value read.</summary>
    Function Sql(ByVal database As String, ByVal statement As String, ParamArray values() As Object) As Object
        Return Scalar(database, statement, values)
    End Function

    ''' <summary>The rows a query on database gives, its values as parameters @0, @1...</summary>
    Function Rows(ByVal database As String, ByVal statement As String, ParamArray values() As Object) As DataRow()
        Return Query(database, statement, values).Select()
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
