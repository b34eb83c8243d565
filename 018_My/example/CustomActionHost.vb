Imports System.Configuration.Install
Imports System.IO
Imports CustomAction = Vellelio.Orologio.Setup.CustomAction

''' <summary>
''' Does the host's part for the installer custom action, as Windows Installer does: it hands the
''' CustomActionData parameters (/TargetPath=... /Install_iButtonDrivers=... /Install_sede=...
''' /Install_negozio=...) to the installer's Context, then calls Install and Commit, as at the end of
''' the setup, and Uninstall, as at the product's removal. Between the two it lists the shortcuts
''' found in the all-users Desktop and Programs folders, and again after the removal.
''' </summary>
Public Module CustomActionHost

    Public Function Main(ByVal parametri() As String) As Integer
        Dim stato As New Hashtable()

        Console.WriteLine("Install + Commit: " & String.Join(" ", parametri))
        Installa(parametri, stato)
        MostraCollegamenti()

        Console.WriteLine("Uninstall")
        Disinstalla(parametri, stato)
        MostraCollegamenti()
        Return 0
    End Function

    Public Sub Installa(ByVal parametri() As String, ByVal stato As IDictionary)
        Dim azione As CustomAction.Installer = Crea(parametri)
        azione.Install(stato)
        azione.Commit(stato)
    End Sub

    Public Sub Disinstalla(ByVal parametri() As String, ByVal stato As IDictionary)
        Crea(parametri).Uninstall(stato)
    End Sub

    ''' <summary>
    ''' The installer with its Context holding the parameters as .NET's InstallContext reads
    ''' "/name=value" (Mono's keeps the slash in the name and lowercases the value, so they are set
    ''' here).
    ''' </summary>
    Private Function Crea(ByVal parametri() As String) As CustomAction.Installer
        Dim azione As New CustomAction.Installer()
        azione.Context = New InstallContext()
        For Each parametro As String In parametri
            Dim uguale As Integer = parametro.IndexOf("="c)
            If uguale > 1 AndAlso (parametro.StartsWith("/") OrElse parametro.StartsWith("-")) Then
                azione.Context.Parameters(parametro.Substring(1, uguale - 1)) = parametro.Substring(uguale + 1)
            End If
        Next
        Return azione
    End Function

    Private Sub MostraCollegamenti()
        For Each cartella As String In {CustomAction.Installer.GetSpecialFolderA(CustomAction.Installer.mceIDLPaths.COMMON_DESKTOP),
                                        CustomAction.Installer.GetSpecialFolderA(CustomAction.Installer.mceIDLPaths.COMMON_PROGRAMS)}
            Dim collegamenti() As String = Directory.GetFiles(cartella, "*.lnk")
            Console.WriteLine("  " & cartella & ": " & collegamenti.Length & " collegamenti")
            For Each collegamento As String In collegamenti
                Console.WriteLine("    " & Path.GetFileName(collegamento))
                For Each riga As String In File.ReadAllLines(collegamento)
                    Console.WriteLine("      " & riga)
                Next
            Next
        Next
    End Sub

End Module
