Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports Vellelio.Utilities
Imports Xunit

''' <summary>
''' The serial reader hands on each 59-character record until the STOP record, on one end of a
''' socat pty pair (stubs/Rs232 over System.IO.Ports) while the test writes to the other end.
''' </summary>
Public Class SerialReaderTests

    <Fact>
    Public Sub RecordsAreHandedOnUntilTheStopRecord()
        Dim folder = Path.Combine(Path.GetTempPath(), StandIn.NewName("tty014"))
        Directory.CreateDirectory(folder)
        ' Two paths that socat links to the two ends of one pty pair.
        Dim reader = Path.Combine(folder, "lettore"), device = Path.Combine(folder, "dispositivo")
        Dim socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & reader & " pty,raw,echo=0,link=" & device) With {.UseShellExecute = False})
        Try
            Dim clock = Stopwatch.StartNew()
            ' Waits up to 10 seconds for socat to create both links.
            While Not (File.Exists(reader) AndAlso File.Exists(device)) AndAlso clock.ElapsedMilliseconds < 10000
                Thread.Sleep(50)
            End While

            Dim records As New Concurrent.ConcurrentQueue(Of String)
            Dim completed As Boolean = False
            ' The handlers are kept in variables so that the shared events can drop them
            ' afterwards and no handler outlives the test.
            Dim onRecord As LetturaDaSerialeConInterrompi.ElaboraRigaEventHandler = Sub(record) records.Enqueue(record)
            Dim onCompleted As LetturaDaSerialeConInterrompi.ElaborazioneCompletataEventHandler = Sub() completed = True
            AddHandler LetturaDaSerialeConInterrompi.ElaboraRiga, onRecord
            AddHandler LetturaDaSerialeConInterrompi.ElaborazioneCompletata, onCompleted
            Try
                Dim lettura As New LetturaDaSerialeConInterrompi
                ' The reader listens on its end at 9600 baud.
                lettura.Avvia(Nothing, reader, 9600)
                ' Each record: 2 leading characters, 55 of data, CR LF.
                Using port As New FileStream(device, FileMode.Open, FileAccess.Write)
                    For Each dato In {"ARTICOLO 0001", "ARTICOLO 0002", "STOP"}
                        ' For example, "01" plus "ARTICOLO 0001" padded to 55 plus CR LF makes 59
                        ' bytes.
                        Dim bytes = Text.Encoding.ASCII.GetBytes("01" & dato.PadRight(55) & vbCrLf)
                        port.Write(bytes, 0, bytes.Length)
                        port.Flush()
                    Next
                End Using
                clock.Restart()
                ' Pumps the message queue while waiting up to 20 seconds for the completion event.
                While Not completed AndAlso clock.ElapsedMilliseconds < 20000
                    Application.DoEvents()
                    Thread.Sleep(20)
                End While
            Finally
                RemoveHandler LetturaDaSerialeConInterrompi.ElaboraRiga, onRecord
                RemoveHandler LetturaDaSerialeConInterrompi.ElaborazioneCompletata, onCompleted
            End Try

            Assert.True(completed)
            ' Only the 55 data characters of each record are handed on, without the two leading
            ' ones or CR LF, and the STOP record itself is not.
            Assert.Equal({"ARTICOLO 0001".PadRight(55), "ARTICOLO 0002".PadRight(55)}, records.ToArray())
        Finally
            ' Ends socat, and with it the pty pair, whatever the outcome.
            socat.Kill()
        End Try
    End Sub

End Class
