Imports System.IO
Imports Xunit

''' <summary>
''' The custom action run as the host example runs it (Install + Commit, then Uninstall), with the
''' all-users folders of the shell32 stand-in under a temporary folder.
''' </summary>
Public Class InstallerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test gets a fresh temporary folder, which
    ''' Dispose deletes.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "setup-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Field initializers run before the constructor body, so this reads the variable before it is
    ''' redirected; Dispose puts it back, because the variable is process-wide.
    ''' </summary>
    Private ReadOnly profiloPrecedente As String = Environment.GetEnvironmentVariable("ALLUSERSPROFILE")
    Private ReadOnly installazione As String = Path.Combine(cartella, "Vellelio Orologio")
    ''' <summary>
    ''' Both shortcut folders sit under the folder that ALLUSERSPROFILE is set to, which is where
    ''' the custom action is expected to write.
    ''' </summary>
    Private ReadOnly desktop As String = Path.Combine(cartella, "All Users", "Desktop")
    Private ReadOnly programmi As String = Path.Combine(cartella, "All Users", "Start Menu", "Programs")

    Public Sub New()
        Environment.SetEnvironmentVariable("ALLUSERSPROFILE", Path.Combine(cartella, "All Users"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("ALLUSERSPROFILE", profiloPrecedente)
        If Directory.Exists(cartella) Then Directory.Delete(cartella, True)
    End Sub

    ''' <summary>
    ''' Splits each line at its first '=': for example, "TargetPath=/a=b" gives key TargetPath and
    ''' value "/a=b"; lines with no '=' or starting with one are skipped, and a repeated key keeps
    ''' its last value.
    ''' </summary>
    Private Shared Function Leggi(ByVal collegamento As String) As Dictionary(Of String, String)
        Dim valori As New Dictionary(Of String, String)
        For Each riga As String In File.ReadAllLines(collegamento)
            Dim uguale As Integer = riga.IndexOf("="c)
            If uguale > 0 Then valori(riga.Substring(0, uguale)) = riga.Substring(uguale + 1)
        Next
        Return valori
    End Function

    ''' <summary>
    ''' Runs a step of the custom action on a thread of its own: where the action fails it shows a
    ''' message box, which waits for a click; the test fails instead of waiting.
    ''' </summary>
    Private Shared Sub Esegui(ByVal passo As Action)
        ' A background thread stuck on a message box does not keep the test process alive; STA is
        ' the apartment Windows Forms needs to show one.
        Dim esecuzione As New Threading.Thread(Sub() passo()) With {.IsBackground = True}
        esecuzione.SetApartmentState(Threading.ApartmentState.STA)
        esecuzione.Start()
        ' Join returns False once 30 seconds pass, and the test then fails with this message.
        Assert.True(esecuzione.Join(TimeSpan.FromSeconds(30)), "The custom action is waiting on a message box.")
    End Sub

    <Fact>
    Public Sub InstallECommitCreanoICollegamentiDeiDueProgrammiEUninstallLiRimuove()
        Dim sede As String = Path.Combine(installazione, "Bin.Applications")
        Dim negozio As String = Path.Combine(sede, If(Environment.Is64BitOperatingSystem, "Bin.Applications_64Bit", "Bin.Applications_32Bit"))
        Dim exeNegozio As String = If(Environment.Is64BitOperatingSystem, "Vellelio.Orologio.TimbratureServizioSuPC_64Bit.exe", "Vellelio.Orologio.TimbratureServizioSuPC_32Bit.exe")
        Dim parametri() As String = {"/TargetPath=" & installazione, "/Install_iButtonDrivers=0"}
        ' The same Hashtable goes to Installa and Disinstalla, so whatever the install step keeps
        ' in it is there for the uninstall.
        Dim stato As New Hashtable()

        Esegui(Sub() CustomActionHost.Installa(parametri, stato))

        For Each cartellaCollegamenti As String In {desktop, programmi}
            Dim presenze = Leggi(Path.Combine(cartellaCollegamenti, "Vellelio Gestione Presenze.lnk"))
            Assert.Equal(Path.Combine(sede, "Vellelio.Orologio.GestionePresenze.exe"), presenze("TargetPath"))
            Assert.Equal(sede, presenze("WorkingDirectory"))
            Dim timbrature = Leggi(Path.Combine(cartellaCollegamenti, "Vellelio Timbrature.lnk"))
            Assert.Equal(Path.Combine(negozio, exeNegozio), timbrature("TargetPath"))
            Assert.Equal(negozio, timbrature("WorkingDirectory"))
        Next

        Esegui(Sub() CustomActionHost.Disinstalla(parametri, stato))

        ' GetFiles throws on a missing folder, so these checks also require that both folders are
        ' still there after the uninstall.
        Assert.Empty(Directory.GetFiles(desktop, "*.lnk"))
        Assert.Empty(Directory.GetFiles(programmi, "*.lnk"))
    End Sub

    <Fact>
    Public Sub InstallSedeZeroCreaSoloICollegamentiDelNegozio()
        Esegui(Sub() CustomActionHost.Installa({"/TargetPath=" & installazione, "/Install_sede=0"}, New Hashtable()))

        For Each cartellaCollegamenti As String In {desktop, programmi}
            ' The whole list is compared, so any other .lnk in either folder fails the test.
            Assert.Equal({"Vellelio Timbrature.lnk"}, Directory.GetFiles(cartellaCollegamenti, "*.lnk").Select(Function(f) Path.GetFileName(f)).ToArray())
        Next
    End Sub

End Class
