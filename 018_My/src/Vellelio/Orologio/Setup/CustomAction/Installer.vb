' Custom setup actions for the Orologio install. Install may launch the iButton driver MSI that
' matches the OS bitness, Commit creates desktop and Start Menu Programs shortcuts for the "sede"
' and/or "negozio" executable, and Uninstall deletes those shortcuts. Each step reads its options
' from Context.Parameters and falls back to defaults when a key is absent. Shortcut folders come
' from GetSpecialFolderA, which wraps SHGetSpecialFolderPathA, and shortcuts are written through
' the WSH COM shell with IWshShortcut. Exceptions raised inside the Try blocks are shown in a
' message box or ignored rather than rethrown.
Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.IO
Imports IWshRuntimeLibrary
Imports System.Windows

Namespace Vellelio.Orologio.Setup.CustomAction
''' <summary>
''' RunInstaller(True) lets installer tooling discover this class and call its Install, Commit,
''' Rollback and Uninstall overrides.
''' </summary>
<System.ComponentModel.RunInstaller(True)>
Public Class Installer
    Inherits System.Configuration.Install.Installer

#Region "props"

    Private Const FileNameiButtonDriver32bit As String = "install_1_wire_drivers_x86_v405.msi"
    Private Const FileNameiButtonDriver64bit As String = "install_1_wire_drivers_x64_v405.msi"
    Private Const DirectoryOrologio As String = "Vellelio\Vellelio Orologio"
    Private Const DirectoryOrologioPrerequisiti As String = "Prerequisites"

    Private Const DirectoryOrologioNegozio32bit As String = "Bin.Applications_32Bit"
    Private Const DirectoryOrologioNegozio64bit As String = "Bin.Applications_64Bit"
    Private Const DirectoryOrologioSede As String = "Bin.Applications"

    Private Const FileNameExeNegozio32bit As String = "Vellelio.Orologio.TimbratureServizioSuPC_32Bit.exe"
    Private Const FileNameExeNegozio64bit As String = "Vellelio.Orologio.TimbratureServizioSuPC_64Bit.exe"
    Private Const FileNameExeNameSede As String = "Vellelio.Orologio.GestionePresenze.exe"

    Private Const ShortCutNameNegozio As String = "Vellelio Timbrature"
    Private Const ShortCutNameSede As String = "Vellelio Gestione Presenze"
#End Region

#Region "SHGetSpecialFolderA"
    ''' <summary>
    ''' VBByRefStr passes the String as a writable ANSI buffer, so the caller must preallocate it
    ''' (GetSpecialFolderA uses 260 spaces) before the API writes a null-terminated path into it.
    ''' </summary>
    Private Declare Function SHGetSpecialFolderPath Lib "SHELL32.DLL" Alias "SHGetSpecialFolderPathA" (ByVal hWnd As IntPtr, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VBByRefStr)> ByRef lpszPath As String,
                 ByVal nFolder As Integer, ByVal fCreate As Boolean) As Boolean

    ''' <summary>
    ''' CSIDL identifiers for the all-users folders; only COMMON_DESKTOP and COMMON_PROGRAMS are
    ''' used below.
    ''' </summary>
    Enum mceIDLPaths
        COMMON_DESKTOP = &H19
        COMMON_STARTUP = &H18
        COMMON_STARTMENU = &H16
        COMMON_PROGRAMS = &H17
    End Enum
#End Region

    Private components As IContainer

    ''' <summary>
    ''' components is released only when disposing is True; the Finally ensures the base installer
    ''' is disposed even if that throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Install / Commit / RollBack / UnInstall"
    ''' <summary>
    ''' The base Install runs first and outside the Try, so its failures propagate; only the driver
    ''' step below is guarded.
    ''' </summary>
    Public Overloads Overrides Sub Install(stateSaver As System.Collections.IDictionary)

        MyBase.Install(stateSaver)

        Try

            ' Parameters yields Nothing for a missing key, giving "C:\Program
            ' Files\Vellelio\Vellelio Orologio"; an empty string is not replaced.
            Dim DirectoryInstallazione As String = Me.Context.Parameters("TargetPath")
            If DirectoryInstallazione Is Nothing Then
                Dim DirectoryDriveRootProgramFilesx86 As String = "C:\Program Files"
                DirectoryInstallazione = Path.Combine(DirectoryDriveRootProgramFilesx86, DirectoryOrologio)
            End If

            Dim Install_iButtonDrivers As String = Me.Context.Parameters("Install_iButtonDrivers")
            If Install_iButtonDrivers Is Nothing Then
                ' Drivers are launched only when the parameter is exactly "1"; absent means "0".
                Install_iButtonDrivers = "0"
            End If

            'Install_iButtonDrivers
            If Install_iButtonDrivers = "1" Then
                MsgBox("ATTENZIONE!" + vbNewLine + vbNewLine +
                       "Verrà avviata installazione dei driver degli iButton" + vbNewLine + vbNewLine +
                       "E' necessario RIMUOVERE EVENTUALI LETTORI collegati al PC.", vbExclamation)
                Dim FileNameiButtonDriverToInstall As String
                Dim DirectoryPrerequisiti As String = Path.Combine(DirectoryInstallazione, DirectoryOrologioPrerequisiti)

                ' Is64BitOperatingSystem checks the OS, so a 32-bit installer process on 64-bit
                ' Windows still picks the x64 MSI.
                Dim ThisIs64Bit As Boolean = Environment.Is64BitOperatingSystem
                If ThisIs64Bit = False Then
                    FileNameiButtonDriverToInstall = Path.Combine(DirectoryPrerequisiti, FileNameiButtonDriver32bit)
                Else
                    FileNameiButtonDriverToInstall = Path.Combine(DirectoryPrerequisiti, FileNameiButtonDriver64bit)
                End If

                If System.IO.File.Exists(FileNameiButtonDriverToInstall) = True Then
                    ' Process.Start opens the .msi through its shell association and returns
                    ' without waiting, so Install continues while the driver setup runs.
                    System.Diagnostics.Process.Start(FileNameiButtonDriverToInstall)
                Else
                    MsgBox("Impossibile avviare l'installazione dei driver degli iButton." + vbNewLine + vbNewLine +
                           "Il file " + FileNameiButtonDriverToInstall + vbNewLine +
                           "non esiste")
                End If

            End If

        Catch ex As Exception
            MsgBox("Impossibile avviare l'installazione dei driver degli iButton" + vbNewLine + vbNewLine + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shortcuts are created here rather than in Install, so they appear only once the install is
    ''' committed.
    ''' </summary>
    Public Overrides Sub Commit(ByVal savedState As IDictionary)
        MyBase.Commit(savedState)

        Try

            'Ottieni la cartella di installazione
            Dim DirectoryInstallazione As String = Me.Context.Parameters("TargetPath")
            If DirectoryInstallazione Is Nothing Then
                Dim DirectoryDriveRootProgramFilesx86 As String = "C:\Program Files"
                DirectoryInstallazione = Path.Combine(DirectoryDriveRootProgramFilesx86, DirectoryOrologio)
            End If

            'Install_sede
            Dim Install_sede As String = Me.Context.Parameters("Install_sede")
            If Install_sede Is Nothing Then
                ' Both flags default to "1", so with no parameters both shortcut sets are created.
                Install_sede = "1"
            End If

            'Install_negozio
            Dim Install_negozio As String = Me.Context.Parameters("Install_negozio")
            If Install_negozio Is Nothing Then
                Install_negozio = "1"
            End If

            'Ottieni cartelle desktop
            Dim PathName As String
            ' Each folder comes back with a trailing backslash, or as "" when the lookup failed.
            Dim DesktopDir As String = GetSpecialFolderA(mceIDLPaths.COMMON_DESKTOP)
            Dim StartMenuPrograms As String = GetSpecialFolderA(mceIDLPaths.COMMON_PROGRAMS)
            Dim TargetPathExe As String

            'SEDE
            If Install_sede = "1" Then
                PathName = Path.Combine(DirectoryInstallazione, DirectoryOrologioSede)
                TargetPathExe = Path.Combine(PathName, FileNameExeNameSede)

                ' The executable itself serves as icon file with index 0; the Boolean results are
                ' ignored, so a failed shortcut is silent.
                CreateShortCut(ShortCutNameSede, DesktopDir, TargetPathExe, PathName, TargetPathExe, 0)
                CreateShortCut(ShortCutNameSede, StartMenuPrograms, TargetPathExe, PathName, TargetPathExe, 0)
            End If

            'NEGOZIO
            If Install_negozio = "1" Then
                ' DirectoryInstallazione is reassigned here, so the negozio folders nest inside
                ' Bin.Applications: TargetPath C:\X gives
                ' C:\X\Bin.Applications\Bin.Applications_64Bit\Vellelio.Orologio.TimbratureServizioSuPC_64Bit.exe.
                ' The sede block above must run first because it uses the unmodified value.
                DirectoryInstallazione = Path.Combine(DirectoryInstallazione, DirectoryOrologioSede)

                Dim ThisIs64Bit As Boolean = Environment.Is64BitOperatingSystem
                If ThisIs64Bit = False Then
                    PathName = Path.Combine(DirectoryInstallazione, DirectoryOrologioNegozio32bit)
                    TargetPathExe = Path.Combine(PathName, FileNameExeNegozio32bit)
                Else
                    PathName = Path.Combine(DirectoryInstallazione, DirectoryOrologioNegozio64bit)
                    TargetPathExe = Path.Combine(PathName, FileNameExeNegozio64bit)
                End If

                CreateShortCut(ShortCutNameNegozio, DesktopDir, TargetPathExe, PathName, TargetPathExe, 0)
                CreateShortCut(ShortCutNameNegozio, StartMenuPrograms, TargetPathExe, PathName, TargetPathExe, 0)
            End If

        Catch ex As Exception
            MsgBox("Impossibile creare le icone sul desktop." + vbNewLine + vbNewLine + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Nothing extra to undo, because the shortcuts are only made in Commit.
    ''' </summary>
    Public Overrides Sub Rollback(ByVal savedState As IDictionary)
        MyBase.Rollback(savedState)
    End Sub

    ''' <summary>
    ''' All four shortcuts are targeted whatever options were chosen at install; missing links are
    ''' skipped by RemoveShortCut and any exception is swallowed.
    ''' </summary>
    Public Overrides Sub Uninstall(ByVal savedState As IDictionary)
        MyBase.Uninstall(savedState)

        Try

            Dim DesktopDir As String = GetSpecialFolderA(mceIDLPaths.COMMON_DESKTOP)
            Dim StartMenuPrograms As String = GetSpecialFolderA(mceIDLPaths.COMMON_PROGRAMS)

            RemoveShortCut(ShortCutNameSede, DesktopDir)
            RemoveShortCut(ShortCutNameSede, StartMenuPrograms)

            RemoveShortCut(ShortCutNameNegozio, DesktopDir)
            RemoveShortCut(ShortCutNameNegozio, StartMenuPrograms)

        Catch ex As Exception
        End Try

    End Sub
#End Region

#Region "Shortcut"
    ''' <summary>
    ''' Instantiates the shell COM class from its CLSID and casts it to WshShell; the .lnk path is
    ''' built by plain concatenation, so creationDir's own separator is kept. Any exception yields
    ''' False.
    ''' </summary>
    Private Shared Function CreateShortCut(shortcutName As String, creationDir As String, targetFullpath As String, workingDir As String, iconFile As String, iconNumber As Integer) As Boolean
        Try
            ' Create a shell
            Dim Guid As System.Guid = New Guid("72C24DD5-D70A-438B-8A42-98424B88AFB8")
            Dim t As Type = Type.GetTypeFromCLSID(Guid)
            Dim Shell As WshShell = CType(Activator.CreateInstance(t), WshShell)
            ' Setup a new Shortcut
            Dim Shortcut As IWshShortcut = CType(Shell.CreateShortcut(creationDir & "\" & shortcutName & ".lnk"), IWshShortcut)
            ' Target executable
            Shortcut.TargetPath = targetFullpath
            ' WSH window style 1 opens the program in a normal window.
            Shortcut.WindowStyle = 1
            Shortcut.Description = shortcutName
            Shortcut.WorkingDirectory = workingDir
            ' WSH expects "file, index", e.g.
            ' "C:\X\Bin.Applications\Vellelio.Orologio.GestionePresenze.exe, 0".
            Shortcut.IconLocation = iconFile & ", " & iconNumber
            ' Nothing is written to disk until Save; the property assignments above only configure
            ' the object.
            Shortcut.Save()

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Path.Combine accepts shortcutPath with or without the trailing backslash that
    ''' GetSpecialFolderA appends; returns True when the link was deleted or absent, False on an
    ''' exception.
    ''' </summary>
    Private Shared Function RemoveShortCut(shortcutName As String, shortcutPath As String) As Boolean
        Try
            Dim LinkFileName As String = Path.Combine(shortcutPath, shortcutName + ".lnk")
            If File.Exists(LinkFileName) = True Then
                File.Delete(LinkFileName)
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The API's Boolean result is not checked; success is inferred from the buffer contents
    ''' instead.
    ''' </summary>
    Public Shared Function GetSpecialFolderA(eSpecialFolder As mceIDLPaths) As String
        Dim BufferFolder As String, hWnd As New IntPtr(0)
        'Restituisce un nome di cartella di Windows (eSpecialFolder) sotto forma di una stringa
        BufferFolder = Space(260)
        Try
            SHGetSpecialFolderPath(hWnd, BufferFolder, eSpecialFolder, False)
            ' The path is cut at the first Chr(0) and a backslash is appended:
            ' "C:\Users\Public\Desktop" followed by Chr(0) and padding becomes
            ' "C:\Users\Public\Desktop\". If the buffer holds no Chr(0), InStr returns 0, Left$
            ' receives -1 and raises, landing in the Catch.
            If Trim(BufferFolder) <> Chr(0) Then BufferFolder = Left$(BufferFolder, InStr(BufferFolder, Chr(0)) - 1) & "\"
            GetSpecialFolderA = BufferFolder
        Catch ex As Exception
            ' The full exception text is shown, and "" is returned to the caller.
            System.Windows.Forms.MessageBox.Show(ex.ToString())
            GetSpecialFolderA = ""
        End Try
    End Function
#End Region

End Class
End Namespace
